Imports W23ACEntity
Imports W23ACBLL
Imports WebControlCS
Imports System.Data.SqlClient
Imports WebWinFormsUI.Docking
Imports WebControlCS.UtilHelper
Imports AxOWC11
Imports NORROTIA.SystemWebUI
Imports Brasatia.Web.WebUtil23AC
Imports BrasatiaException
Imports System.Xml.XPath

Partial Public Class frm_Form5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the form's date pickers, check boxes and option buttons from rows of the ckx data set,
    ''' then drops the data set. The chkFlag5 CheckedChanged handler drives the pass. Each Load
    ''' helper looks in the table named by getValueByName("tblNB") for rows whose key matches the
    ''' Tag of the control's label or group box, and uses only the first match. Column f20 sets the
    ''' control's state and column f8 is copied into a control's Tag. ckx is the only shared state:
    ''' every helper returns at once while it is Nothing, and the handler clears it when done, so
    ''' the fill runs only the first time the event fires with data present.
    ''' </summary>
    Private ckx As DataSet

    ''' <summary>
    ''' Runs on every CheckedChanged of chkFlag5, but does work only while ckx still holds data.
    ''' Each call below does its own lookup, so the calls are independent and a control with no
    ''' matching row keeps its current state.
    ''' </summary>
    Private Sub LoadSavedValues() Handles chkFlag5.CheckedChanged
        ' The data set and the named table must both exist, and the table must have at least one
        ' row. Otherwise no control is touched, but ckx is still cleared at the end.
        If ckx IsNot Nothing Then
            If ckx.Tables(getValueByName("tblNB")) IsNot Nothing Then
                If ckx.Tables(getValueByName("tblNB")).Rows.Count > 0 Then
                    LoadDateValue(Me.lblDate1, Me.dtpDate1)
                    LoadDateValue(Me.lblDate2, Me.dtpDate2)
                    LoadDateValue(Me.lblDate3, Me.dtpDate3)
                    LoadDateValue(Me.lblDate4, Me.dtpDate4)
                    LoadDateValue(Me.lblDate5, Me.dtpDate5)
                    cls(Me.lblValue1, Me.nudValue1)
                    cls(Me.lblValue2, Me.nudValue2)
                    cls(Me.lblValue3, Me.nudValue3)
                    cls(Me.lblValue4, Me.nudValue4)
                    cls(Me.lblValue5, Me.nudValue5)
                    cls(Me.lblValue6, Me.nudValue6)
                    cls(Me.lblValue7, Me.nudValue7)
                    cls(Me.lblValue8, Me.nudValue8)
                    cls(Me.lblOption, Me.rdbOption1, Me.rdbOption2, Me.rdbOption3, Me.rdbOption4, Me.rdbOption5)
                    LoadRadioValue(Me.lblChoice1, Me.rdbChoice1A, Me.rdbChoice1B)
                    LoadRadioValue(Me.lblChoice2, Me.rdbChoice2A, Me.rdbChoice2B)
                    LoadRadioValue(Me.lblChoice3, Me.rdbChoice3A, Me.rdbChoice3B)
                    LoadRadioValue(Me.lblChoice4, Me.rdbChoice4A, Me.rdbChoice4B)
                    clt(Me.lblChoice5, Me.rdbChoice5A, Me.rdbChoice5B, Me.rdbChoice5C)
                    ' Each check box passes the code the save stores in FlagC1 for it, so each box
                    ' reads its own row of its group box.
                    LoadCheckValue(Me.grpFlags1, Me.chkFlag1, A.k.sj(340141))
                    LoadCheckValue(Me.grpFlags1, Me.chkFlag2, A.k.sj(340150))
                    LoadCheckValue(Me.grpFlags1, Me.chkFlag3, A.k.sj(340159))
                    LoadCheckValue(Me.grpFlags1, Me.chkFlag4, A.k.sj(340168))
                    ' Setting chkFlag5 here can raise this same handler while ckx is still set.
                    ' The nested pass repeats the whole fill and clears ckx. The Load calls left
                    ' in the outer pass then find ckx Nothing and return at once.
                    LoadCheckValue(Me.grpFlags1, Me.chkFlag5, A.k.sj(340177))
                    LoadCheckValue(Me.grpFlags1, Me.chkFlag6, A.k.sj(340186))
                    LoadCheckValue(Me.grpFlags2, Me.chkFlag7, A.k.sj(340195))
                    LoadCheckValue(Me.grpFlags2, Me.chkFlag8, A.k.sj(340202))
                    clv(Me.lblExtra1, Me.nudExtra1)
                    clu(Me.lblExtra2, Me.nudExtra2)
                    clt(Me.lblExtra3, Me.txtExtra3)
                    cls(Me.lblText01, Me.txtText01)
                    cls(Me.lblText02, Me.txtText02)
                    cls(Me.lblText03, Me.txtText03)
                    cls(Me.lblText04, Me.txtText04)
                    cls(Me.lblText05, Me.txtText05)
                    cls(Me.lblText06, Me.txtText06)
                    cls(Me.lblText07, Me.txtText07)
                    cls(Me.lblText08, Me.txtText08)
                    cls(Me.lblText09, Me.txtText09)
                    cls(Me.lblText10, Me.txtText10)
                    cls(Me.lblText11, Me.txtText11)
                    cls(Me.lblText12, Me.txtText12)
                    cls(Me.lblText13, Me.txtText13)
                    cls(Me.lblText14, Me.txtText14)
                    cls(Me.lblText15, Me.txtText15)
                    cls(Me.lblText16, Me.txtText16)
                    cls(Me.lblText17, Me.txtText17)
                    cls(Me.lblText18, Me.txtText18)
                    cls(Me.lblText19, Me.txtText19)
                    cls(Me.lblText20, Me.txtText20)
                    cls(Me.lblText21, Me.txtText21)
                    cls(Me.lblText22, Me.txtText22)
                    cls(Me.lblText23, Me.txtText23)
                    cls(Me.lblText24, Me.txtText24)
                    cls(Me.lblText25, Me.txtText25)
                    cls(Me.lblText26, Me.txtText26)
                    cls(Me.grpFlags2, Me.txtFlags2Note1, A.k.sj(340209))
                    cls(Me.grpFlags2, Me.txtFlags2Note2, A.k.sj(340236))
                    cls(Me.grpFlags1, Me.txtFlags1Note1, A.k.sj(340275))
                    cls(Me.grpFlags1, Me.txtFlags1Note2, A.k.sj(340296))
                    cls(Me.grpFlags1, Me.txtFlags1Note3, A.k.sj(340319))
                    cls(Me.grpFlags1, Me.txtFlags1Note4, A.k.sj(340346))
                    cls(Me.grpFlags1, Me.txtFlags1Note5, A.k.sj(340367))
                    cls(Me.grpFlags1, Me.txtFlags1Note6, A.k.sj(340388))
                    cls(Me.lblText27, Me.txtText27)
                    cls(Me.lblText28, Me.txtText28)
                    cls(Me.lblText29, Me.txtText29)
                    cls(Me.lblText30, Me.txtText30)
                    cls(Me.lblText31, Me.txtText31)
                    cls(Me.lblText32, Me.txtText32)
                    cls(Me.lblText33, Me.txtText33)
                    cls(Me.lblText34, Me.txtText34)
                    cls(Me.lblText35, Me.txtText35)
                    cls(Me.lblText36, Me.txtText36)
                    cls(Me.lblText37, Me.txtText37)
                    cls(Me.lblText38, Me.txtText38)
                    cls(Me.lblText39, Me.txtText39)
                    cls(Me.lblText40, Me.txtText40)
                    cls(Me.lblText41, Me.txtText41)
                    cls(Me.lblText42, Me.txtText42)
                    cls(Me.lblText43, Me.txtText43)
                    cls(Me.lblText44, Me.txtText44)
                    cls(Me.lblText45, Me.txtText45)
                    cls(Me.lblText46, Me.txtText46)
                    cls(Me.lblText47, Me.txtText47)
                    cls(Me.lblText48, Me.txtText48)
                    cls(Me.lblText49, Me.txtText49)
                    cls(Me.lblText50, Me.txtText50)
                    cls(Me.lblText51, Me.txtText51)
                    cls(Me.lblText52, Me.txtText52)
                    cls(Me.lblText53, Me.txtText53)
                    cls(Me.lblText54, Me.txtText54)
                    cls(Me.lblText55, Me.txtText55)
                    cls(Me.lblText56, Me.txtText56)
                    cls(Me.lblText57, Me.txtText57)
                    cls(Me.lblText58, Me.txtText58)
                    cls(Me.lblText59, Me.txtText59)
                End If
            End If
        End If
        ' Cleared whether or not any row was found, so later changes to chkFlag5 fail the first
        ' guard and do nothing.
        ckx = Nothing
    End Sub

    ''' <summary>
    ''' Sets one DateTimePicker from the first row whose key equals the label's Tag. The guards
    ''' repeat the caller's checks so the helper can also be called on its own.
    ''' </summary>
    Private Sub LoadDateValue(ByVal lbl As System.Windows.Forms.Label, ByVal dtp As System.Windows.Forms.DateTimePicker)
        If ckx Is Nothing Then
            Return
        End If
        If ckx.Tables(getValueByName("tblNB")) Is Nothing Then
            Return
        End If
        ' The apostrophe appended after the tag closes the quoted value that the filter prefix
        ' leaves open. A tag containing an apostrophe would change the expression.
        Dim rows() As DataRow = ckx.Tables(getValueByName("tblNB")).Select(getValueByName("tblNB_Du_lieu") & lbl.Tag & "'")
        If rows.Length <= 0 Then
            Return
        End If
        ' Column f20 holds either the flag 1 or a date. For 1 the picker is only ticked and keeps
        ' its current Value. Any other content is read as a date and the picker is left unticked.
        If ("" & rows(0).Item(getValueByName("f20"))) = "1" Then
            dtp.Checked = True
            dtp.Tag = "" & rows(0).Item(getValueByName("f8"))
        Else
            ' The value from f20 passes through getDataOrParamDP and is then cast to Date. A
            ' result that cannot convert makes this cast throw.
            dtp.Value = CType(UtilHelper.getDataOrParamDP(rows(0).Item(getValueByName("f20"))), Date)
            dtp.Tag = "" & rows(0).Item(getValueByName("f8"))
            dtp.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Sets a check box from the first row that matches both the group box's Tag and the given key.
    ''' An f20 of 1 ticks it and 2 clears it.
    ''' </summary>
    Private Sub LoadCheckValue(ByVal grp As System.Windows.Forms.GroupBox, ByVal chk As System.Windows.Forms.CheckBox, ByVal key As String)
        If ckx Is Nothing Then
            Return
        End If
        If ckx.Tables(getValueByName("tblNB")) Is Nothing Then
            Return
        End If
        Dim rows() As DataRow = ckx.Tables(getValueByName("tblNB")).Select(getValueByName("tblNB_Du_lieu") & grp.Tag & getValueByName("tblNB_Du_lieu_and") & key & "'")
        If rows.Length <= 0 Then
            Return
        End If
        ' Any other f20 value, for example 0, leaves the box's state as it was. The Tag is still
        ' overwritten below.
        If ("" & rows(0).Item(getValueByName("f20"))) = "1" Then
            chk.Checked = True
        ElseIf ("" & rows(0).Item(getValueByName("f20"))) = "2" Then
            chk.Checked = False
        End If

        ' Runs for every matched row, even when the state was not changed.
        chk.Tag = "" & rows(0).Item(getValueByName("f8"))
    End Sub

    ''' <summary>
    ''' Same lookup and state rule as the group box overload, with the key taken from a label's Tag
    ''' instead.
    ''' </summary>
    Private Sub LoadCheckValue(ByVal lbl As System.Windows.Forms.Label, ByVal chk As System.Windows.Forms.CheckBox, ByVal key As String)
        If ckx Is Nothing Then
            Return
        End If
        If ckx.Tables(getValueByName("tblNB")) Is Nothing Then
            Return
        End If
        Dim rows() As DataRow = ckx.Tables(getValueByName("tblNB")).Select(getValueByName("tblNB_Du_lieu") & lbl.Tag & getValueByName("tblNB_Du_lieu_and") & key & "'")
        If rows.Length <= 0 Then
            Return
        End If
        If ("" & rows(0).Item(getValueByName("f20"))) = "1" Then
            chk.Checked = True
        ElseIf ("" & rows(0).Item(getValueByName("f20"))) = "2" Then
            chk.Checked = False
        End If

        chk.Tag = "" & rows(0).Item(getValueByName("f8"))
    End Sub

    ''' <summary>
    ''' Chooses between a pair of option buttons from the first row matching the label's Tag. An f20
    ''' of 1 checks the first button and 2 checks the second.
    ''' </summary>
    Private Sub LoadRadioValue(ByVal lbl As System.Windows.Forms.Label, ByVal rdbFirst As System.Windows.Forms.RadioButton, ByVal rdbSecond As System.Windows.Forms.RadioButton)
        If ckx Is Nothing Then
            Return
        End If
        If ckx.Tables(getValueByName("tblNB")) Is Nothing Then
            Return
        End If
        Dim rows() As DataRow = ckx.Tables(getValueByName("tblNB")).Select(getValueByName("tblNB_Du_lieu") & lbl.Tag & "'")
        If rows.Length <= 0 Then
            Return
        End If
        ' Checking one RadioButton in a container clears its siblings, so only the selected button
        ' is set here. Any other f20 value leaves the current selection unchanged.
        If ("" & rows(0).Item(getValueByName("f20"))) = "1" Then
            rdbFirst.Checked = True
        ElseIf ("" & rows(0).Item(getValueByName("f20"))) = "2" Then
            rdbSecond.Checked = True
        End If

        ' Only the first button receives the f8 value, whichever button was checked, so code
        ' reading the pair's f8 value must look at rdbFirst.
        rdbFirst.Tag = "" & rows(0).Item(getValueByName("f8"))
    End Sub

End Class
