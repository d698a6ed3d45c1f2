Imports WebControlCS


Partial Public Class frm_Form1A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Form type copied into every entry's FrmType, so entries from this screen can be told apart
    ''' from other form types in the business layer.
    ''' </summary>
    Dim FormType As String
    ''' <summary>
    ''' Business-layer object holding the staging records (Data_Form1A, Data_Form1A_tbl2,
    ''' Data_Form1A_Promoter, Data_Form1A_ProDir). Every helper below fills one staging record and
    ''' then calls the matching Add method, so it must be created before any of them runs.
    ''' </summary>
    Dim objForm1A_BLL As W23ACBLL.Form1A_BLL
    ''' <summary>
    ''' Receives numbers from director rows that are not checked but carry a positive value in their
    ''' third column; Directors calls Add on it, so it must be created before that handler fires.
    ''' </summary>
    Dim arrForm1A As ArrayList
    ''' <summary>
    ''' Financial year stamped on every entry: as FYear on field entries, as FlagN1 on the table-2
    ''' entry and as FlagN2 on director links.
    ''' </summary>
    Dim finYear As Integer


    ''' <summary>
    ''' Runs whenever the cmbField41 selection changes and walks every field on the form in a fixed
    ''' order, adding one entry per call. Which helper a field goes through decides how its value is
    ''' encoded, so moving a control to a different overload changes the stored data.
    ''' </summary>
    Private Sub FillForm1AData() Handles cmbField41.SelectedIndexChanged
        ControlWithOtherControl(lblField01, dtpField01)
        ControlWithOtherControl(lblField02, rdoField02Yes, rdoField02No)
        ControlWithOtherControl(lblField03, inpField03)
        ' Goes to the four-argument charge-status overload; only the first radio's Tag is used
        ' there, and the status text comes from the form's own radio fields.
        ControlWithOtherControl2(lblChargeInMCA, drpChargeInMCA_Activeinall, drpChargeInMCA_Partiallysatisfied, drpChargeInMCA_Memorandumofsatisfactiononly)
        ' Three radios with a label resolve to the stock-exchange overload, which stores
        ' descriptive text rather than a number.
        ControlWithOtherControl3(lblGSMExemption, rdoGSMExemption_Notified, rdoGSMExemption_NotNotified, rdoGSMExemption_NoInformation)
        ControlWithOtherControl2(lblField06, cmbField06)
        ControlWithOtherControl2(lblField07, cmbField07)
        ' Uses the ItemData1 column of the combo instead of ItemData.
        ControlWithOtherControl1(lblField08, cmbField08)
        ControlWithOtherControl(lblField09, inpField09)
        ControlWithOtherControl(lblField10, txtField10)
        ControlWithOtherControl(lblField11, txtField11)
        ControlWithOtherControl(lblField12, rdoField12)
        ControlWithOtherControl(lblField13, rdoField13)
        ControlWithOtherControl(lblField14, rdoField14)
        ControlWithOtherControl(lblField15, rdoField15)
        ' If rdoField16A is checked the value is 1, if rdoField16B is checked it is 0, and if
        ' neither is checked it is 2.
        ControlWithOtherControl1(lblField16, rdoField16A, rdoField16B)
        ' The three text boxes of one row share the label's element name; the trailing 1, 2 or 3
        ' goes into FlagN5 and marks which column (A, B, C) the text came from.
        ControlWithOtherControl(lblField17, txtField17A, 1)
        ControlWithOtherControl(lblField17, txtField17B, 2)
        ControlWithOtherControl(lblField17, txtField17C, 3)
        ControlWithOtherControl(lblField18, txtField18A, 1)
        ControlWithOtherControl(lblField18, txtField18B, 2)
        ControlWithOtherControl(lblField18, txtField18C, 3)
        ControlWithOtherControl(lblField19, txtField19A, 1)
        ControlWithOtherControl(lblField19, txtField19B, 2)
        ControlWithOtherControl(lblField19, txtField19C, 3)
        ControlWithOtherControl(lblField20, txtField20A, 1)
        ControlWithOtherControl(lblField20, txtField20B, 2)
        ControlWithOtherControl(lblField20, txtField20C, 3)
        ControlWithOtherControl(lblField21, txtField21A, 1)
        ControlWithOtherControl(lblField21, txtField21B, 2)
        ControlWithOtherControl(lblField21, txtField21C, 3)
        ControlWithOtherControl(lblField22, txtField22A, 1)
        ControlWithOtherControl(lblField22, txtField22B, 2)
        ControlWithOtherControl(lblField22, txtField22C, 3)
        ControlWithOtherControl(lblField23, rdoField23)
        ControlWithOtherControl2(lblField24, cmbField24)
        ControlWithOtherControl(lblField25, rdoField25)
        ControlWithOtherControl(lblField26, rdoField26)
        ' Stores the text "YES" or "NO" instead of 1 or 0.
        ControlWithOtherControl2(lblField27, rdoField27Yes, rdoField27No)
        ControlWithOtherControl(lblField28, txtField28)
        ControlWithOtherControl(lblField29, txtField29)
        ControlWithOtherControl(lblField30, txtField30)
        ControlWithOtherControl(lblField31, txtField31)
        ControlWithOtherControl(lblField32, txtField32)
        ControlWithOtherControl(lblField33, txtField33)
        ControlWithOtherControl(lblField34, rdoField34)
        ControlWithOtherControl(lblField35, rdoField35)
        ControlWithOtherControl(lblField36, rdoField36)
        ControlWithOtherControl(lblField37, rdoField37)
        ControlWithOtherControl(lblField38, rdoField38)
        ControlWithOtherControl(lblField39, rdoField39)
        ControlWithOtherControl(lblField40, rdoField40)
        ' cmbField41 is the control whose change triggers this routine; its text is stored
        ' together with its item data.
        ControlWithOtherControl2(lblField41, cmbField41)
        ' Only call that fills the table-2 record: it pairs the text of txtField17A and txtField33
        ' with the date in dtpField01.
        ControlWithOtherControl(txtField17A, txtField33, dtpField01)
        ControlWithOtherControl(lblField42, inpField42)
    End Sub



    '   TextBox With TextBox and Date
    Private Sub ControlWithOtherControl(ByVal t As TextBox, ByVal t1 As TextBox, ByVal tb As DateTimePicker)
        ' Keyed by MasterID rather than by a control Tag, unlike the field entries.
        objForm1A_BLL.Data_Form1A_tbl2.ID = MasterID
        objForm1A_BLL.Data_Form1A_tbl2.DataInput1 = t.Text
        objForm1A_BLL.Data_Form1A_tbl2.DataInput2 = t1.Text
        ' Checked means the picker holds a date; it is stored as a number through
        ' UtilHelper.DateToNumber.
        If tb.Checked Then
            objForm1A_BLL.Data_Form1A_tbl2.DataInput3 = (UtilHelper.DateToNumber(tb.Value))
        Else
            ' An unchecked picker stores an empty string, so "no date" stays distinct from any
            ' converted date.
            objForm1A_BLL.Data_Form1A_tbl2.DataInput3 = ""
        End If
        ' The financial year goes into FlagN1 here, not into an FYear property.
        objForm1A_BLL.Data_Form1A_tbl2.FrmType = FormType
        objForm1A_BLL.Data_Form1A_tbl2.FlagN1 = finYear
        'tbl2
        objForm1A_BLL.AddForm1A_2_List()
    End Sub

    'Label with Date
    Private Sub ControlWithOtherControl(ByVal t As Label, ByVal tb As DateTimePicker)
        '  ID,DataInput,FYear,FrmType,ElementName
        objForm1A_BLL.Data_Form1A.ID = UtilHelper.NumberValue(tb.Tag)
        ' The picker's Tag supplies the entry ID and the label's Tag supplies the element name;
        ' the same pairing holds in every field helper below.
        If tb.Checked Then
            objForm1A_BLL.Data_Form1A.DataInput = (UtilHelper.DateToNumber(tb.Value))

        End If
        objForm1A_BLL.Data_Form1A.FYear = finYear
        objForm1A_BLL.Data_Form1A.ElementName = t.Tag
        objForm1A_BLL.Data_Form1A.FrmType = FormType
        objForm1A_BLL.AddForm1AList()

    End Sub

    'Label with Radio
    Private Sub ControlWithOtherControl(ByVal t As Label, ByVal tb As RadioButton)
        '  ID,DataInput,FYear,FrmType,ElementName
        objForm1A_BLL.Data_Form1A.ID = UtilHelper.NumberValue(tb.Tag)
        ' A single radio maps to 1 when checked and 0 otherwise, so every entry gets a value.
        If tb.Checked Then
            objForm1A_BLL.Data_Form1A.DataInput = 1
        Else
            objForm1A_BLL.Data_Form1A.DataInput = 0
        End If
        objForm1A_BLL.Data_Form1A.FYear = finYear
        objForm1A_BLL.Data_Form1A.ElementName = t.Tag
        objForm1A_BLL.Data_Form1A.FrmType = FormType
        objForm1A_BLL.AddForm1AList()

    End Sub

    'Label with two Radio
    Private Sub ControlWithOtherControl(ByVal t As Label, ByVal tb As RadioButton, ByVal tb1 As RadioButton)
        '  ID,DataInput,FYear,FrmType,ElementName
        objForm1A_BLL.Data_Form1A.ID = UtilHelper.NumberValue(tb.Tag)
        ' Two radios map to 1 for the first and 0 for the second; DataInput is assigned only when
        ' one of them is checked.
        If tb.Checked Then
            objForm1A_BLL.Data_Form1A.DataInput = 1
        ElseIf tb1.Checked Then
            objForm1A_BLL.Data_Form1A.DataInput = 0
        End If
        objForm1A_BLL.Data_Form1A.FYear = finYear
        objForm1A_BLL.Data_Form1A.ElementName = t.Tag
        objForm1A_BLL.Data_Form1A.FrmType = FormType
        objForm1A_BLL.AddForm1AList()

    End Sub

    'Label with two Radio and default value
    Private Sub ControlWithOtherControl1(ByVal t As Label, ByVal tb As RadioButton, ByVal tb1 As RadioButton)
        '  ID,DataInput,FYear,FrmType,ElementName
        objForm1A_BLL.Data_Form1A.ID = UtilHelper.NumberValue(tb.Tag)
        ' Same mapping as the two-radio helper, plus 2 when neither radio is checked, so an
        ' unanswered question is still recorded.
        If tb.Checked Then
            objForm1A_BLL.Data_Form1A.DataInput = 1
        ElseIf tb1.Checked Then
            objForm1A_BLL.Data_Form1A.DataInput = 0
        Else
            objForm1A_BLL.Data_Form1A.DataInput = 2
        End If
        objForm1A_BLL.Data_Form1A.FYear = finYear
        objForm1A_BLL.Data_Form1A.ElementName = t.Tag
        objForm1A_BLL.Data_Form1A.FrmType = FormType
        objForm1A_BLL.AddForm1AList()

    End Sub

    'Label with two Radio as YES / NO
    Private Sub ControlWithOtherControl2(ByVal t As Label, ByVal tb As RadioButton, ByVal tb1 As RadioButton)
        '  ID,DataInput,FYear,FrmType,ElementName
        objForm1A_BLL.Data_Form1A.ID = UtilHelper.NumberValue(tb.Tag)
        ' Yes/no pair stored as the text "YES" or "NO" instead of 1 or 0.
        If tb.Checked Then
            objForm1A_BLL.Data_Form1A.DataInput = "YES"
        ElseIf tb1.Checked Then
            objForm1A_BLL.Data_Form1A.DataInput = "NO"
        End If
        objForm1A_BLL.Data_Form1A.FYear = finYear
        objForm1A_BLL.Data_Form1A.ElementName = t.Tag
        objForm1A_BLL.Data_Form1A.FrmType = FormType
        objForm1A_BLL.AddForm1AList()

    End Sub

    'Label with three Radio and default value
    Private Sub ControlWithOtherControl1(ByVal t As Label, ByVal tb As RadioButton, ByVal tb1 As RadioButton, ByVal tb2 As RadioButton)
        '  ID,DataInput,FYear,FrmType,ElementName
        objForm1A_BLL.Data_Form1A.ID = UtilHelper.NumberValue(tb.Tag)
        ' Three radios map to 1, 0 and 2 in argument order, and 3 when none is checked.
        If tb.Checked Then
            objForm1A_BLL.Data_Form1A.DataInput = 1
        ElseIf tb1.Checked Then
            objForm1A_BLL.Data_Form1A.DataInput = 0
        ElseIf tb2.Checked Then
            objForm1A_BLL.Data_Form1A.DataInput = 2
        Else
            objForm1A_BLL.Data_Form1A.DataInput = 3
        End If
        objForm1A_BLL.Data_Form1A.FYear = finYear
        objForm1A_BLL.Data_Form1A.ElementName = t.Tag
        objForm1A_BLL.Data_Form1A.FrmType = FormType
        objForm1A_BLL.AddForm1AList()

    End Sub

    'Charge status in MCA
    Private Sub ControlWithOtherControl2(ByVal t As Label, ByVal tb As RadioButton, ByVal tb1 As RadioButton, ByVal tb2 As RadioButton)
        '  ID,DataInput,FYear,FrmType,ElementName
        objForm1A_BLL.Data_Form1A.ID = UtilHelper.NumberValue(tb.Tag)
        ' The status is read from the form's charge radios directly, including
        ' drpChargeInMCA_Fullysatisfied, which is not passed in; tb1 and tb2 are not read, and tb
        ' only supplies the ID. With no radio checked the value is 0.
        If drpChargeInMCA_Activeinall.Checked Then
            objForm1A_BLL.Data_Form1A.DataInput = "Active in all"
        ElseIf drpChargeInMCA_Partiallysatisfied.Checked Then
            objForm1A_BLL.Data_Form1A.DataInput = "Partially satisfied"
        ElseIf drpChargeInMCA_Memorandumofsatisfactiononly.Checked Then
            objForm1A_BLL.Data_Form1A.DataInput = "Memorandum of satisfaction only"
        ElseIf drpChargeInMCA_Fullysatisfied.Checked Then
            objForm1A_BLL.Data_Form1A.DataInput = "Fully Satisfied"
        Else
            objForm1A_BLL.Data_Form1A.DataInput = 0
        End If
        objForm1A_BLL.Data_Form1A.FYear = finYear
        objForm1A_BLL.Data_Form1A.ElementName = t.Tag
        objForm1A_BLL.Data_Form1A.FrmType = FormType
        objForm1A_BLL.AddForm1AList()

    End Sub

    'Label with two Radio and default value
    Private Sub ControlWithOtherControl3(ByVal t As Label, ByVal tb As RadioButton, ByVal tb1 As RadioButton)
        '  ID,DataInput,FYear,FrmType,ElementName
        objForm1A_BLL.Data_Form1A.ID = UtilHelper.NumberValue(tb.Tag)
        ' Mapping is 1, 0, or 2 when neither is checked; it matches the default-value helper above
        ' under a different name.
        If tb.Checked Then
            objForm1A_BLL.Data_Form1A.DataInput = 1
        ElseIf tb1.Checked Then
            objForm1A_BLL.Data_Form1A.DataInput = 0
        Else
            objForm1A_BLL.Data_Form1A.DataInput = 2
        End If
        objForm1A_BLL.Data_Form1A.FYear = finYear
        objForm1A_BLL.Data_Form1A.ElementName = t.Tag
        objForm1A_BLL.Data_Form1A.FrmType = FormType
        objForm1A_BLL.AddForm1AList()

    End Sub

    'Stock exchange notification
    Private Sub ControlWithOtherControl3(ByVal t As Label, ByVal tb As RadioButton, ByVal tb1 As RadioButton, ByVal tb2 As RadioButton)
        '  ID,DataInput,FYear,FrmType,ElementName
        objForm1A_BLL.Data_Form1A.ID = UtilHelper.NumberValue(tb.Tag)
        ' Each radio stores a fixed descriptive sentence instead of a code, so the text itself
        ' reaches the business layer.
        If tb.Checked Then
            objForm1A_BLL.Data_Form1A.DataInput = "Stock Exchange has been notified of exemption from graded surveillance measures"
        ElseIf tb1.Checked Then
            objForm1A_BLL.Data_Form1A.DataInput = "SE not notified exemption from GSM(Funtion OFF)"
        ElseIf tb2.Checked Then
            objForm1A_BLL.Data_Form1A.DataInput = "No information available"
        End If
        objForm1A_BLL.Data_Form1A.FYear = finYear
        objForm1A_BLL.Data_Form1A.ElementName = t.Tag
        objForm1A_BLL.Data_Form1A.FrmType = FormType
        objForm1A_BLL.AddForm1AList()

    End Sub

    'Combo item Data
    Private Sub ControlWithOtherControl(ByVal t As Label, ByVal obValue As WebControl.WebCombo)
        ' Combo entries take their ID from the combo's Tag, in the same way as the other controls.
        objForm1A_BLL.Data_Form1A.ID = UtilHelper.NumberValue(obValue.Tag)

        ' Any exception while reading the selected item data is swallowed, and the entry is still
        ' added below.
        Try
            objForm1A_BLL.Data_Form1A.DataInput = obValue.ItemData(obValue.SelectedIndex)
        Catch ex As Exception
        End Try

        objForm1A_BLL.Data_Form1A.FYear = finYear
        objForm1A_BLL.Data_Form1A.ElementName = t.Tag
        objForm1A_BLL.Data_Form1A.FrmType = FormType
        objForm1A_BLL.AddForm1AList()
    End Sub

    'Combo item Data1
    Private Sub ControlWithOtherControl1(ByVal t As Label, ByVal obValue As WebControl.WebCombo)
        '  ID,DataInput,FYear,FrmType,ElementName
        objForm1A_BLL.Data_Form1A.ID = UtilHelper.NumberValue(obValue.Tag)

        ' Reads the ItemData1 column for the selected index; errors are swallowed as in the
        ' ItemData version.
        Try
            objForm1A_BLL.Data_Form1A.DataInput = obValue.ItemData1(obValue.SelectedIndex)

        Catch ex As Exception
        End Try
        objForm1A_BLL.Data_Form1A.FYear = finYear
        objForm1A_BLL.Data_Form1A.ElementName = t.Tag
        objForm1A_BLL.Data_Form1A.FrmType = FormType
        objForm1A_BLL.AddForm1AList()
    End Sub

    'Combo text as Data and item Data as FlagC1
    Private Sub ControlWithOtherControl2(ByVal t As Label, ByVal wObCombo As WebControl.WebCombo)
        ' Stores two values: the visible combo text as DataInput and the selected item data as
        ' FlagC1.
        objForm1A_BLL.Data_Form1A.ID = UtilHelper.NumberValue(wObCombo.Tag)

        ' Both assignments share one Try, so if the text assignment throws, FlagC1 is not set
        ' either; the entry is still added.
        Try
            objForm1A_BLL.Data_Form1A.DataInput = wObCombo.Text
            objForm1A_BLL.Data_Form1A.FlagC1 = wObCombo.ItemData(wObCombo.SelectedIndex)
        Catch ex As Exception
        End Try
        objForm1A_BLL.Data_Form1A.ElementName = t.Tag
        objForm1A_BLL.Data_Form1A.FrmType = FormType
        objForm1A_BLL.Data_Form1A.FYear = finYear
        objForm1A_BLL.AddForm1AList()

    End Sub

    ''' <summary>
    ''' Plain text entry: the text box content is passed as typed, and an empty box gives an empty
    ''' string.
    ''' </summary>
    Private Sub ControlWithOtherControl(ByVal t As Label, ByVal tb As TextBox)
        objForm1A_BLL.Data_Form1A.ID = UtilHelper.NumberValue(tb.Tag)
        objForm1A_BLL.Data_Form1A.DataInput = tb.Text
        objForm1A_BLL.Data_Form1A.ElementName = t.Tag
        objForm1A_BLL.Data_Form1A.FrmType = FormType
        objForm1A_BLL.Data_Form1A.FYear = finYear
        objForm1A_BLL.AddForm1AList()
    End Sub
    ''' <summary>
    ''' Overload for multi-column rows; i tells the columns apart under one element name.
    ''' </summary>
    Private Sub ControlWithOtherControl(ByVal t As Label, ByVal tb As TextBox, ByVal i As Integer)
        objForm1A_BLL.Data_Form1A.ID = UtilHelper.NumberValue(tb.Tag)
        objForm1A_BLL.Data_Form1A.DataInput = tb.Text
        ' Val(i) returns i as a number, e.g. 2 gives 2, which marks the B column.
        objForm1A_BLL.Data_Form1A.FlagN5 = Val(i)
        objForm1A_BLL.Data_Form1A.ElementName = t.Tag
        objForm1A_BLL.Data_Form1A.FrmType = FormType
        objForm1A_BLL.Data_Form1A.FYear = finYear
        objForm1A_BLL.AddForm1AList()
    End Sub

    ''' <summary>
    ''' Runs when rdoField34 changes and adds one promoter entry per row of dgPrommember.
    ''' </summary>
    Private Sub Promoter() Handles rdoField34.CheckedChanged
        Dim i As Integer
        For i = 0 To dgPrommember.Items.Count - 1
            objForm1A_BLL.Data_Form1A.FYear = finYear
            ' Columns 0 to 4 of each row fill ID, Category, DIN_PAN, NameOfPromoter and FlagC1 in
            ' that order; the ID text is converted implicitly, so a non-numeric first column
            ' raises an error here.
            objForm1A_BLL.Data_Form1A_Promoter.ID = dgPrommember.Items.Item(i).SubItems(0).Text
            objForm1A_BLL.Data_Form1A_Promoter.Category = dgPrommember.Items.Item(i).SubItems(1).Text
            objForm1A_BLL.Data_Form1A_Promoter.DIN_PAN = dgPrommember.Items.Item(i).SubItems(2).Text
            objForm1A_BLL.Data_Form1A_Promoter.NameOfPromoter = dgPrommember.Items.Item(i).SubItems(3).Text
            objForm1A_BLL.Data_Form1A_Promoter.FlagC1 = dgPrommember.Items.Item(i).SubItems(4).Text
            objForm1A_BLL.AddForm1A_Promoter_List()

        Next
    End Sub

    ''' <summary>
    ''' Runs on the Directors button and splits dgDirMaster rows by their check state.
    ''' </summary>
    Private Sub Directors() Handles btnDirectors.Click
        Dim i As Integer
        For i = 0 To dgDirMaster.Items.Count - 1
            ' Checked rows become director links: the row's own ID, MasterID as the owner, the
            ' director master ID from column 1 and the financial year.
            If dgDirMaster.Items(i).Checked Then
                ' UtilHelper.NumberValue converts the column text to a number for the ID and for
                ' DirMasterID.
                objForm1A_BLL.Data_Form1A_ProDir.ID = UtilHelper.NumberValue(dgDirMaster.Items.Item(i).SubItems(0).Text)
                objForm1A_BLL.Data_Form1A_ProDir.FlagN1 = MasterID
                objForm1A_BLL.Data_Form1A_ProDir.DirMasterID = UtilHelper.NumberValue(dgDirMaster.Items.Item(i).SubItems(1).Text)
                objForm1A_BLL.Data_Form1A_ProDir.FlagN2 = finYear
                objForm1A_BLL.AddForm1A_ProDir_List()
            ElseIf UtilHelper.NumberValue(dgDirMaster.Items.Item(i).SubItems(2).Text) > 0 Then
                Dim r As Integer = arrForm1A.Add(UtilHelper.NumberValue(dgDirMaster.Items.Item(i).SubItems(3).Text))
            End If
        Next
    End Sub

End Class
