Imports W23ACBLL
Imports BrasatiaException
Imports WebControlCS
Imports System.Windows.Forms

Partial Public Class frm_Form2
    Inherits System.Windows.Forms.Form

#Region "Properties"
    ''' <summary>
    ''' Form type, copied onto every staged record as FrmType.
    ''' </summary>
    Private mFormType As String
    ''' <summary>
    ''' Filing year. It is passed to Insert and is also the ID of every record staged through the
    ''' TextBox and DateTimePicker overload of MakeForm2.
    ''' </summary>
    Private mFormYear As Integer

    ''' <summary>
    ''' Wait window shown during a save. It also supplies cm_User for the insert and ProgName for
    ''' both message boxes, so those are read before it is disposed.
    ''' </summary>
    Private mFormWait As frm_wait
    Private bll As Form2_BLL
    ''' <summary>
    ''' Error holder created fresh on each save and handed to Insert. On a negative result its
    ''' DatabaseError text is what the user sees.
    ''' </summary>
    Private etData As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Result of Insert: the saved record's ID, passed on to MoveForm; 0 means nothing was saved.
    ''' </summary>
    Private intRslt As Integer
    Private arlNewSht As ArrayList
    Private arlElmName As ArrayList

    ''' <summary>
    ''' Copied unchanged onto every Data_Form2_2 record.
    ''' </summary>
    Private FlagN1 As Integer

#End Region

#Region "Functions and Procedures"

#Region "SAVE DATA"
    ' Runs from the Save button (btnForm2Save); typing into a box does not save.
    Private Sub ClickSaveButton()
        ' The window is shown and DoEvents is called so it paints before the blocking staging and
        ' insert work starts.
        mFormWait = New frm_wait
        mFormWait.Show()
        Application.DoEvents()
        ' A new business object is built for each save, filled by the staging calls below, and
        ' released once the result is handled.
        bll = New Form2_BLL
        etData = BrasatiaException.BrasatiaException.getNewObject
        '//Form 1
        '1 - 10
        AddForm2()
        '//Data Input 2
        AddForm2_2()
        '//Data Input 3
        AddForm2_3()
        '//Data Input 4
        AddForm2_4()
        '//Data Input 5
        AddForm2_5()
        '//Data Input 6
        AddForm2_6()
        '//Data Input 7
        AddForm2_7()
        '//Data Input 8
        AddForm2_8()
        '//Data Input 9
        AddForm2_9()
        '//Data Input 10
        AddForm2_10()

        '//Data Input 1
        intRslt = bll.Insert(mFormWait.cm_User, etData, mFormYear, arlNewSht, arlElmName)
        ' Only a saved record's ID leads to attachments, MoveForm and the information message.
        If intRslt > 0 Then
            '// Process is Successful
            AddFileAttach()
            ' Attachments and MoveForm run while the wait window is still open, so it stays
            ' visible through them.
            Me.MoveForm(intRslt)
            mFormWait.Close()
            Application.DoEvents()

            '1048 = "Data Already Save."
            MessageBox.Show(er.getEr(1048), mFormWait.ProgName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' The window is closed before the error box appears, so the message is not hidden
            ' behind it.
            mFormWait.Close()
            Application.DoEvents()

            MessageBox.Show(etData.DatabaseError, mFormWait.ProgName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        bll = Nothing
        ' Runs on both paths, after the Close in whichever branch was taken.
        mFormWait.Dispose()
        Application.DoEvents()
    End Sub
    Private Sub AddForm2()
        ' For each date picker, the record's ID comes from the picker's Tag and its ElementName
        ' from the label's Tag.
        MakeForm2(lblDate1, dtpDate1)
        MakeForm2(lblDate2, dtpDate2)
        MakeForm2(lblDate3, dtpDate3)
        MakeForm2(lblOption, optOption)

        ' All twelve check boxes share lblCheck, so their records share one ElementName and differ
        ' only by the ID from each box's Tag. The empty flag is written to FlagC1.
        MakeForm2(lblCheck, chkItem1, "")
        MakeForm2(lblCheck, chkItem2, "")
        MakeForm2(lblCheck, chkItem3, "")
        MakeForm2(lblCheck, chkItem4, "")
        MakeForm2(lblCheck, chkItem5, "")
        MakeForm2(lblCheck, chkItem6, "")
        MakeForm2(lblCheck, chkItem7, "")
        MakeForm2(lblCheck, chkItem8, "")
        MakeForm2(lblCheck, chkItem9, "")
        MakeForm2(lblCheck, chkItem10, "")
        MakeForm2(lblCheck, chkItem11, "")
        MakeForm2(lblCheck, chkItem12, "")

        MakeForm2(lblDetail1, ctlDetail1)
        MakeForm2(lblDetail2, ctlDetail2)
        ' The combo goes through MakeForm2Text, so its displayed text is stored rather than an
        ' item value.
        MakeForm2Text(lblCombo, cmbCombo)

        MakeForm2(lblText1, txtText1)
        MakeForm2(lblText2, txtText2)
        MakeForm2(lblText3, txtText3)
        MakeForm2(lblText4, txtText4)

        ' Each group label serves several boxes. For example, all four GroupA records carry
        ' lblGroupA's Tag as ElementName, with IDs from txtGroupA1 to txtGroupA4.
        MakeForm2(lblGroupA, txtGroupA1, "")
        MakeForm2(lblGroupA, txtGroupA2, "")
        MakeForm2(lblGroupA, txtGroupA3, "")
        MakeForm2(lblGroupA, txtGroupA4, "")

        MakeForm2(lblGroupB, txtGroupB1, "")
        MakeForm2(lblGroupB, txtGroupB2, "")
        MakeForm2(lblGroupB, txtGroupB3, "")
        MakeForm2(lblGroupB, txtGroupB4, "")

        MakeForm2(lblGroupC, txtGroupC1, "")
        MakeForm2(lblGroupC, txtGroupC2, "")
        MakeForm2(lblGroupC, txtGroupC3, "")
        MakeForm2(lblGroupC, txtGroupC4, "")

        MakeForm2(lblGroupD, txtGroupD1, "")
        MakeForm2(lblGroupD, txtGroupD2, "")
        MakeForm2(lblGroupD, txtGroupD3, "")
        MakeForm2(lblGroupD, txtGroupD4, "")

        MakeForm2(lblGroupE, txtGroupE1, "")
        MakeForm2(lblGroupE, txtGroupE2, "")
        MakeForm2(lblGroupE, txtGroupE3, "")
        MakeForm2(lblGroupE, txtGroupE4, "")

        MakeForm2(lblGroupF, txtGroupF1, "")
        MakeForm2(lblGroupF, txtGroupF2, "")
        MakeForm2(lblGroupF, txtGroupF3, "")
        MakeForm2(lblGroupF, txtGroupF4, "")

        MakeForm2(lblText5, txtText5)
        MakeForm2(lblText6, txtText6)

        MakeForm2(lblGroupG, txtGroupG1, "")
        MakeForm2(lblGroupG, txtGroupG2, "")
        MakeForm2(lblGroupG, txtGroupG3, "")
        MakeForm2(lblGroupG, txtGroupG4, "")

        MakeForm2(lblGroupH, txtGroupH1, "")
        MakeForm2(lblGroupH, txtGroupH2, "")
        MakeForm2(lblGroupH, txtGroupH3, "")

        MakeForm2(lblGroupI, txtGroupI1, "")

        MakeForm2(lblGroupJ, txtGroupJ1, "")
        MakeForm2(lblGroupJ, txtGroupJ2, "")
        MakeForm2(lblGroupJ, txtGroupJ3, "")

        MakeForm2(lblText7, txtText7)
        ' txtText7's text and dtpDate3's date go into one Data_Form2_2 record with ID mFormYear.
        ' dtpDate3 was already staged on its own in the main list.
        MakeForm2(txtText7, dtpDate3)

    End Sub

    ''' <summary>
    ''' Fills the second list: the text box text goes to DataInput1, the date to DataInput2, and ID
    ''' is the form year rather than a control Tag.
    ''' </summary>
    Private Sub MakeForm2(ByVal TextBox As System.Windows.Forms.TextBox, ByVal DatePick As System.Windows.Forms.DateTimePicker)
        bll.Data_Form2_2.ID = mFormYear
        bll.Data_Form2_2.DataInput1 = TextBox.Text
        If DatePick.Checked Then
            bll.Data_Form2_2.DataInput2 = CStr(UtilHelper.DateToNumber(DatePick.Value))
        Else
            ' An unchecked picker gives an empty DataInput2 rather than a date number.
            bll.Data_Form2_2.DataInput2 = ""
        End If
        bll.Data_Form2_2.FrmType = mFormType
        bll.Data_Form2_2.FlagN1 = FlagN1
        bll.AddForm2_2_List()
    End Sub

    ''' <summary>
    ''' The date is converted by UtilHelper.DateToNumber and stored as a string. DataInput is only
    ''' assigned when the picker is checked.
    ''' </summary>
    Private Sub MakeForm2(ByVal Label As System.Windows.Forms.Label, ByVal DatePick As System.Windows.Forms.DateTimePicker)
        bll.Data_Form2.ID = CInt(CommonFunc.NzValue(DatePick.Tag, ""))
        If DatePick.Checked Then
            bll.Data_Form2.DataInput = CStr(UtilHelper.DateToNumber(DatePick.Value))
        End If
        bll.Data_Form2.ElementName = Label.Tag
        bll.Data_Form2.FrmType = mFormType
        bll.AddForm2List()
    End Sub

    ''' <summary>
    ''' A selected button stores cn.YES and an unselected one cn.NO, so every option gives a record
    ''' either way.
    ''' </summary>
    Private Sub MakeForm2(ByVal Label As System.Windows.Forms.Label, ByVal OptBtn As System.Windows.Forms.RadioButton)
        bll.Data_Form2.ID = CInt(CommonFunc.NzValue(OptBtn.Tag, ""))
        If OptBtn.Checked = True Then
            bll.Data_Form2.DataInput = cn.YES
        Else
            bll.Data_Form2.DataInput = cn.NO
        End If
        bll.Data_Form2.ElementName = Label.Tag
        bll.Data_Form2.FrmType = mFormType
        bll.AddForm2List()
    End Sub

    ''' <summary>
    ''' Same YES/NO mapping as the option button, plus FlagC1 from the caller.
    ''' </summary>
    Private Sub MakeForm2(ByVal Label As System.Windows.Forms.Label, ByVal CheckBox As System.Windows.Forms.CheckBox, ByVal flagC1 As String)
        bll.Data_Form2.ID = CInt(CommonFunc.NzValue(CheckBox.Tag, ""))
        If CheckBox.Checked = True Then
            bll.Data_Form2.DataInput = cn.YES
        Else
            bll.Data_Form2.DataInput = cn.NO
        End If
        bll.Data_Form2.FlagC1 = flagC1
        bll.Data_Form2.ElementName = Label.Tag
        bll.Data_Form2.FrmType = mFormType
        bll.AddForm2List()
    End Sub

    Private Sub MakeForm2(ByVal Label As System.Windows.Forms.Label, ByVal TextBox As WebControl.WebCombo)
        bll.Data_Form2.ID = CInt(CommonFunc.NzValue(TextBox.Tag, ""))
        Try
            ' Any exception from the ItemData lookup is swallowed. The record is still added with
            ' whatever DataInput already holds.
            bll.Data_Form2.DataInput = TextBox.ItemData(TextBox.SelectedIndex)
        Catch ex As Exception

        End Try
        bll.Data_Form2.ElementName = Label.Tag
        bll.Data_Form2.FrmType = mFormType
        bll.AddForm2List()
    End Sub

    Private Sub MakeForm2Text(ByVal Label As System.Windows.Forms.Label, ByVal Combo As WebControl.WebCombo)
        bll.Data_Form2.ID = CInt(CommonFunc.NzValue(Combo.Tag, ""))
        Try
            ' Any exception from reading Text is swallowed, and the record is added regardless.
            bll.Data_Form2.DataInput = Combo.Text
        Catch ex As Exception

        End Try
        bll.Data_Form2.ElementName = Label.Tag
        bll.Data_Form2.FrmType = mFormType
        bll.AddForm2List()
    End Sub

    ''' <summary>
    ''' FlagC1 is not set here, so the shared Data_Form2 record keeps whatever value the previous
    ''' call left in it.
    ''' </summary>
    Private Sub MakeForm2(ByVal Label As System.Windows.Forms.Label, ByVal TextBox As System.Windows.Forms.TextBox)
        bll.Data_Form2.ID = CInt(CommonFunc.NzValue(TextBox.Tag, ""))
        bll.Data_Form2.DataInput = TextBox.Text
        bll.Data_Form2.ElementName = Label.Tag
        bll.Data_Form2.FrmType = mFormType
        bll.AddForm2List()
    End Sub

    ''' <summary>
    ''' Same as the plain text overload, except FlagC1 is set from the caller. Here it is always
    ''' given an empty string.
    ''' </summary>
    Private Sub MakeForm2(ByVal Label As System.Windows.Forms.Label, ByVal TextBox As System.Windows.Forms.TextBox, ByVal flagC1 As String)
        bll.Data_Form2.ID = CInt(CommonFunc.NzValue(TextBox.Tag, ""))
        bll.Data_Form2.DataInput = TextBox.Text
        bll.Data_Form2.FlagC1 = flagC1
        bll.Data_Form2.ElementName = Label.Tag
        bll.Data_Form2.FrmType = mFormType
        bll.AddForm2List()
    End Sub

#End Region

#End Region

End Class
