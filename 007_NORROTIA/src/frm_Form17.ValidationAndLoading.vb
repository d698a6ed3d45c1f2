Option Strict Off
Option Explicit On

Imports WebControlCS
Imports WebControl

Imports WinHTMLEditorControl
Imports BaseControl


Imports System.Text.RegularExpressions
Partial Public Class frm_Form17
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Business-layer object created for each fetch in GetData_Form17 and set back to Nothing right
    ''' after the call.
    ''' </summary>
    Dim _Form17_BLL As W23ACBLL.Form17_BLL
    ''' <summary>
    ''' Passed with PublicVar.sFas_Id and _iTax_Year as the keys of the GetData_Form17 fetch.
    ''' </summary>
    Dim _sFas As String
    ''' <summary>
    ''' Holds the fetched dataset from GetData_Form17 until LoadForm17 finishes, which then clears
    ''' it.
    ''' </summary>
    Dim _Data As DataSet
    ''' <summary>
    ''' Set once saved answers have been loaded into the controls; later date changes then keep
    ''' the user's edits.
    ''' </summary>
    Dim _bSavedLoaded As Boolean
    Dim _iTax_Year As Integer
    ''' <summary>
    ''' ValidateForm17 overwrites these with UtilHelper.DateToNumber results: _iFrom_Date from the
    ''' submission picker and _iTo_Date from the assessment picker. They keep the last values set by
    ''' a validation run.
    ''' </summary>
    Dim _iFrom_Date As Integer
    Dim _iTo_Date As Integer
    ''' <summary>
    ''' A match on a capacity field's trimmed text rejects that field in ValidateForm17. Empty text
    ''' is never tested against it.
    ''' </summary>
    Dim rxReplacement As Regex
    ''' <summary>
    ''' Checks the tabs in a fixed order and stops at the first failure. On a failure it selects
    ''' that field's tab, shows the system message for the check's code, and focuses the field. Only
    ''' reaching Return 1 yields True. Every other exit yields False, the Boolean default: Return 0,
    ''' Exit Function, or reaching the end after a message.
    ''' </summary>
    Private Function ValidateForm17() As Boolean
        ' With Option Strict Off, Checked = 0 is true when the button is unchecked. So this fires
        ' only when neither POA option is chosen.
        If radPOALegalPerson.Checked = 0 And radPOAIndividuals.Checked = 0 Then
            'check 1069C22 point 1: You must select who valid Legal person
            TabControl1.SelectTab(0)
            MessageBox.Show(GetSystemMessage("1069C22"), PublicVar.sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            radPOALegalPerson.Focus()
        Else
            ' txtPOAIndustry1 is required only when radPOALegalPerson is checked; the individuals
            ' option skips this check.
            If radPOALegalPerson.Checked Then
                'check 1069C28: Attorney's industry code cannot be left blank
                If txtPOAIndustry1.Text.Trim.Length = 0 Then
                    TabControl1.SelectTab(0)
                    MessageBox.Show(GetSystemMessage("1069C28"), PublicVar.sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtPOAIndustry1.Focus()
                    Return 0
                End If
            End If
            ' The ElseIf chain reports only the first failing item on tab 1, in the order shown.
            ' The two option checks have no Return, so they run to the end of the function and
            ' yield False.
            If rdoPOBIndividuals.Checked() = 0 And rdoPOBLegalPerson.Checked = 0 Then
                'check 1069C29 point 2: You must select who valid Legal person
                TabControl1.SelectTab(1)
                MessageBox.Show(GetSystemMessage("1069C29"), PublicVar.sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                rdoPOBIndividuals.Focus()
            ElseIf rdoAutho1Individuals.Checked = 0 And rdoAutho1LegalPerson.Checked = 0 Then
                'check 1069C29 point 3: You must select who valid Legal person
                TabControl1.SelectTab(1)
                MessageBox.Show(GetSystemMessage("1069C29A"), PublicVar.sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                rdoAutho1Individuals.Focus()
            ElseIf txtPOBIndividuals.Text.Trim.Length = 0 Then
                'check 1069C48 point 2: Importer cannot be left blank
                TabControl1.SelectTab(1)
                MessageBox.Show(GetSystemMessage("1069C48"), PublicVar.sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtPOBIndividuals.Focus()
            ElseIf cboPOBIndustry3.Text.Trim = "" Then
                'check 1069C49 point 2: Must select industry code
                TabControl1.SelectTab(1)
                MessageBox.Show(GetSystemMessage("1069C49"), PublicVar.sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                cboPOBIndustry3.Focus()
                Return 0
            ElseIf txtAutho1IndustryA3.Text.Trim.Length = 0 Then
                'check 1069C50 point 2: Nationality cannot be left blank
                TabControl1.SelectTab(1)
                MessageBox.Show(GetSystemMessage("1069C50"), PublicVar.sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtAutho1IndustryA3.Focus()
                Return 0
            Else
                ' The assessment date is optional. When its picker is checked, a date before
                ' dtpFromDate's date fails with 1069C51, while an equal date passes. Only the
                ' .Date parts are compared, so time of day never matters.
                If cbodeAssessme1.Checked() Then
                    If CDate(cbodeAssessme1.Value.Date) < CDate(dtpFromDate.Value.Date) Then
                        TabControl1.SelectTab(2)
                        MessageBox.Show(GetSystemMessage("1069C51"), PublicVar.sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        cbodeAssessme1.Focus()
                        Return 0
                    End If
                End If
                ' The submission date is mandatory. It must not fall below the assessment date
                ' when that picker is checked, and below dtpFromDate otherwise. For example, with
                ' assessment unchecked and submission one day before the from date, DIR1057 is
                ' shown.
                If cbodeSubmissionD0.Checked = 0 Then
                    'Submission Date cannot be left blank
                    TabControl1.SelectTab(3)
                    MessageBox.Show(GetSystemMessage("DIR1056"), PublicVar.sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cbodeSubmissionD0.Focus()
                    Return 0
                Else
                    If cbodeAssessme1.Checked() Then
                        If CDate(cbodeSubmissionD0.Value.Date) < CDate(cbodeAssessme1.Value.Date) Then
                            'Submission Date cannot be less than assessment period
                            TabControl1.SelectTab(3)
                            MessageBox.Show(GetSystemMessage("DIR1057"), PublicVar.sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            cbodeSubmissionD0.Focus()
                            Return 0
                        End If
                    ElseIf CDate(cbodeSubmissionD0.Value.Date) < CDate(dtpFromDate.Value.Date) Then
                        'Submission Date cannot be less than assessment period
                        TabControl1.SelectTab(3)
                        MessageBox.Show(GetSystemMessage("DIR1057"), PublicVar.sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        cbodeSubmissionD0.Focus()
                        Return 0
                    End If
                End If
                ' Declaration name, confirmation and capacity are checked in this order, each with
                ' its own message, all on tab 3.
                If txtDeclarationName1.Text.Trim.Length = 0 Then
                    '    check 1069C52: Importer cannot be left blank
                    TabControl1.SelectTab(3)
                    MessageBox.Show(GetSystemMessage("1069C52"), PublicVar.sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtDeclarationName1.Focus()
                    Return 0
                ElseIf ckconfirm.Checked() = 0 Then
                    ' check 1068C53 point 1: You must confirm information is correct
                    TabControl1.SelectTab(3)
                    MessageBox.Show(GetSystemMessage("1069C53"), PublicVar.sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ckconfirm.Focus()
                    Return 0
                ElseIf cboPositionCapacityBmit.Text.Trim = "" Then
                    ' Must select capacity
                    TabControl1.SelectTab(3)
                    MessageBox.Show(GetSystemMessage("1069C54"), PublicVar.sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cboPositionCapacityBmit.Focus()
                    Return 0
                Else
                    ' Both signature-date texts are optional. An empty field skips the check, and
                    ' a non-empty one is rejected when Validate_Char_Day_Month_Year returns 0.
                    If txtAuthorizedRepresentati1.Text.Trim.Length > 0 Then
                        ' Submission   the date of the tax authorized representati1ve of the signature is legal
                        If Validate_Char_Day_Month_Year(txtAuthorizedRepresentati1.Text.Trim) = 0 Then
                            TabControl1.SelectTab(3)
                            MessageBox.Show(GetSystemMessage("DIR1058"), PublicVar.sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            txtAuthorizedRepresentati1.Focus()
                            Return 0
                        End If
                    End If
                    If txtTaxOfficerPartyName1.Text.Trim.Length > 0 Then
                        ' Submission tax officer signatures  of the legal date
                        If Validate_Char_Day_Month_Year(txtTaxOfficerPartyName1.Text.Trim) = 0 Then
                            TabControl1.SelectTab(3)
                            MessageBox.Show(GetSystemMessage("DIR1058"), PublicVar.sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            txtTaxOfficerPartyName1.Focus()
                            Return 0
                        End If
                    End If
                    ' VB's And evaluates both sides, but the length test means a blank field is
                    ' never rejected. On a match the field is cleared before focus returns, and
                    ' the function ends with False because this branch has no Return.
                    If rxReplacement.IsMatch(txtAppointPositionCapacity.Text.Trim) = True And txtAppointPositionCapacity.Text.Trim.Length > 0 Then
                        ' Nationality of the representative of invalid english
                        TabControl1.SelectTab(3)
                        MessageBox.Show(GetSystemMessage("DIR1052"), GetTitleMsg("DIR1052"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtAppointPositionCapacity.Text = ""
                        txtAppointPositionCapacity.Focus()
                    ElseIf rxReplacement.IsMatch(txtAppointPositionCapacity1.Text.Trim) = True And txtAppointPositionCapacity1.Text.Trim.Length > 0 Then
                        ' Nationality of Tax Agents invalid English
                        TabControl1.SelectTab(3)
                        MessageBox.Show(GetSystemMessage("DIR1052"), GetTitleMsg("DIR1052"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtAppointPositionCapacity1.Text = ""
                        txtAppointPositionCapacity1.Focus()
                    Else
                        ' The submission picker must be checked by now, since an unchecked one
                        ' already failed with DIR1056, so _iFrom_Date is always refreshed here.
                        ' _iTo_Date changes only when the assessment picker is checked.
                        If cbodeSubmissionD0.Checked Then
                            _iFrom_Date = Convert.ToInt32(UtilHelper.DateToNumber(cbodeSubmissionD0.Value))
                        End If
                        If cbodeAssessme1.Checked Then
                            _iTo_Date = Convert.ToInt32(UtilHelper.DateToNumber(cbodeAssessme1.Value))
                        End If
                        If cbodeAssessme1.Checked Then
                            ' Compares the numeric forms: a submission number below the assessment
                            ' number fails with DIR1053. The submission picker is then unchecked,
                            ' so the next validation stops earlier at DIR1056 until a date is
                            ' picked again.
                            If _iFrom_Date < _iTo_Date Then 'Submission date cannot be less than the assessment date.
                                TabControl1.SelectTab(3)
                                MessageBox.Show(GetSystemMessage("DIR1053"), PublicVar.sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                cbodeSubmissionD0.Checked = False
                                cbodeSubmissionD0.Focus()
                                Exit Function
                            End If
                        End If
                        ' The department is checked on tab 5. When it is filled, the extra checks
                        ' below apply only if the industry combo's text equals the text of system
                        ' message DIR1045.
                        If cboDepartmentcode1.Text.Trim = "" Then
                            TabControl1.SelectTab(5)
                            MessageBox.Show(GetSystemMessage("1069C19"), PublicVar.sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            cboDepartmentcode1.Focus()
                            Exit Function
                        ElseIf cboPOBIndustry3.Text = GetSystemMessage("DIR1045") Then
                            ' These two checks leave the current tab as it is. The TIN must be
                            ' exactly 14 characters after trimming, so 13 or 15 fail with DIR1054.
                            ' txtLegalPerson is then passed to Validate_Char_Day_Month_Year
                            ' whether or not it is empty.
                            If txtTin1.Text.Trim.Length <> 14 Then
                                MessageBox.Show(GetSystemMessage("DIR1054"), PublicVar.sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                txtTin1.Focus()
                                Exit Function
                            ElseIf Validate_Char_Day_Month_Year(txtLegalPerson.Text.Trim) = 0 Then
                                MessageBox.Show(GetSystemMessage("DIR1055"), PublicVar.sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                txtLegalPerson.Focus()
                                Exit Function
                            End If
                        End If
                        Return 1
                    End If
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Runs on btnReset.Click. Each date picker gets today's date and is unchecked, the combos go
    ''' to their first item, and the listed text boxes are emptied.
    ''' </summary>
    Private Sub ColumnReset_Form() Handles btnReset.Click
        ' Changing dtpFromDate.Value raises ValueChanged, which runs GetData_Form17 when the date
        ' actually differs; it fetches only while no saved answers have been loaded. The same holds
        ' for cbodeAssessme1 and LoadForm17.
        dtpFromDate.Value = System.DateTime.Now.Date
        dtpFromDate.Checked = 0
        cbodeAssessme1.Value = System.DateTime.Now.Date
        cbodeAssessme1.Checked = 0
        cbodeSubmissionD0.Value = System.DateTime.Now.Date
        cbodeSubmissionD0.Checked = 0
        ckconfirm.Value = System.DateTime.Now.Date
        ckconfirm.Checked = 0
        ' SelectedIndex = 0 needs each combo to hold at least one item; on an empty list the
        ' assignment throws ArgumentOutOfRangeException.
        cboPOBIndustry3.SelectedIndex = 0
        cboPositionCapacityBmit.SelectedIndex = 0
        rdoAutho1Individuals.Checked = 0
        txtPOBIndividuals.Text = ""
        txtAutho1IndustryA3.Text = ""
        txtPartyType1.Text = ""
        txtOtherName1.Text = ""
        txtDeclarationName1.Text = ""
        txtAppointPositionCapacity.Text = ""
        txtAppointAddEFillerName1.Text = ""
        cboDepartmentcode1.SelectedIndex = 0
        txtTin1.Text = ""
        txtAutho1IndividualsR3.Text = ""
        txtAutho1OtherNames3.Text = ""
        txtLegalPerson.Text = ""

    End Sub
    ''' <summary>
    ''' Fetches the saved answers through Form17_BLL into _Data and loads them at once. It runs
    ''' whenever dtpFromDate's value changes, but does nothing once saved answers have been loaded.
    ''' </summary>
    Private Sub GetData_Form17() Handles dtpFromDate.ValueChanged
        If _bSavedLoaded Then Exit Sub
        _Form17_BLL = New W23ACBLL.Form17_BLL()
        _Data = _Form17_BLL.GetData_Form17(PublicVar.sFas_Id, _sFas, _iTax_Year)
        _Form17_BLL = Nothing
        LoadForm17()
    End Sub
    ''' <summary>
    ''' Copies each saved answer into its control, passing a label together with the control or
    ''' controls to fill. In the loaders shown, the label's Tag picks the saved row. This method
    ''' also handles cbodeAssessme1.ValueChanged.
    ''' </summary>
    Private Sub LoadForm17() Handles cbodeAssessme1.ValueChanged
        ' (_Data Is Nothing) = 0 is true when _Data holds a dataset. The three nested tests skip
        ' loading when there is no data, no Form17 table, or no rows.
        If _Data Is Nothing = 0 Then
            If _Data.Tables(Table_Form17) Is Nothing = 0 Then
                If _Data.Tables(Table_Form17).Rows.Count > 0 Then
                    _bSavedLoaded = True
                    ' Loading a picker sets its Value. When the value changes, the ValueChanged
                    ' handlers of dtpFromDate and cbodeAssessme1 run GetData_Form17 or LoadForm17
                    ' during this sequence.
                    LoadDtpDate(Me.lblFromDate, Me.dtpFromDate)
                    LoadDtpDate(Me.lblAssessme1, Me.cbodeAssessme1)
                    LoadDtpDate(Me.lblSubmissionD0, Me.cbodeSubmissionD0)
                    LoadDtpDate(Me.lblConfirm, Me.ckconfirm)
                    LoadOption(Me.lblPOA, Me.radPOALegalPerson, Me.radPOAIndividuals)
                    LoadOption(Me.lblPOB, Me.rdoPOBIndividuals, Me.rdoPOBLegalPerson)
                    LoadOption(Me.lblAutho1, Me.rdoAutho1Individuals, Me.rdoAutho1LegalPerson)
                    LoadDate(Me.lblPOBIndustry3, Me.cboPOBIndustry3)
                    LoadPosCap(Me.lblPositionCapacityBmit, Me.cboPositionCapacityBmit)
                    LoadDepartment(Me.lblDepartmentcode1, Me.cboDepartmentcode1)
                    LoadTextInt(Me.lblPOAIndustry1, Me.txtPOAIndustry1)
                    LoadTextInt(Me.lblPOBIndividuals, Me.txtPOBIndividuals)
                    LoadTextInt(Me.lblAutho1IndustryA3, Me.txtAutho1IndustryA3)
                    LoadTextInt(Me.lblPartyType1, Me.txtPartyType1)
                    LoadTextInt(Me.lblOtherName1, Me.txtOtherName1)
                    LoadTextInt(Me.lblDeclarationName1, Me.txtDeclarationName1)
                    LoadTextInt(Me.lblAppointPositionCapacity, Me.txtAppointPositionCapacity)
                    LoadTextInt(Me.lblAuthorizedRepresentati1, Me.txtAuthorizedRepresentati1)
                    LoadTextInt(Me.lblAppointPositionCapacity1, Me.txtAppointPositionCapacity1)
                    LoadTextInt(Me.lblTaxOfficerPartyName1, Me.txtTaxOfficerPartyName1)
                    LoadTextInt(Me.lblTin1, Me.txtTin1)
                    LoadTextInt(Me.lblAutho1IndividualsR3, Me.txtAutho1IndividualsR3)
                    LoadTextInt(Me.lblAutho1OtherNames3, Me.txtAutho1OtherNames3)
                    LoadTextInt(Me.lblLegalPerson, Me.txtLegalPerson)
                End If
            End If
        End If
        ' _Data is cleared whether or not anything loaded. Until GetData_Form17 fetches again,
        ' every loader and any later LoadForm17 call does nothing.
        _Data = Nothing
    End Sub
    ''' <summary>
    ''' Finds the row keyed by the label's Tag, turns its ColumnDP8C value into an Integer code, and
    ''' shows GetLookupText's text for that code. ColumnDP5C goes into the combo's Tag. With no
    ''' matching row the combo is left unchanged.
    ''' </summary>
    Private Sub LoadCombo(ByVal LblObj As Label, ByVal objCbo As WebCombo)
        If _Data Is Nothing = 0 Then
            If _Data.Tables(Table_Form17) Is Nothing = 0 Then
                Dim rowTT As DataRow()
                ' The filter joins ColumnDP1C, the label's Tag and ColumnDP4C. Only the first
                ' matching row is used, so further rows for the same Tag are ignored.
                rowTT = _Data.Tables(Table_Form17).Select(ColumnDP1C & LblObj.Tag & ColumnDP4C)
                If rowTT.Length > 0 Then
                    objCbo.Text = GetLookupText(CInt(CheckNull(rowTT(0)(ColumnDP8C), NullDefault)))
                    objCbo.Tag = CheckNull(rowTT(0)(ColumnDP5C), NullDefault)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Works like LoadCombo, except that the code is turned into text by GetLookupTextEx.
    ''' </summary>
    Private Sub LoadComboAlt(ByVal LblObj As Label, ByVal objCbo As WebCombo)
        If _Data Is Nothing = 0 Then
            If _Data.Tables(Table_Form17) Is Nothing = 0 Then
                Dim rowTT As DataRow()
                rowTT = _Data.Tables(Table_Form17).Select(ColumnDP1C & LblObj.Tag & ColumnDP4C)
                If rowTT.Length > 0 Then
                    objCbo.Text = GetLookupTextEx(CInt(CheckNull(rowTT(0)(ColumnDP8C), NullDefault)))
                    objCbo.Tag = CheckNull(rowTT(0)(ColumnDP5C), NullDefault)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills a date picker from the row keyed by the label's Tag. A stored 0 unchecks the picker
    ''' and keeps its old Value. Any other number goes through UtilHelper.NumberToDate and checks
    ''' the picker.
    ''' </summary>
    Private Sub LoadDtpDate(ByVal LblObj As Label, ByVal objDtp As DateTimePicker)
        If _Data Is Nothing = 0 Then


            If _Data.Tables(Table_Form17) Is Nothing = 0 Then
                Dim rowTT As DataRow()
                rowTT = _Data.Tables(Table_Form17).Select(ColumnDP1C & LblObj.Tag & ColumnDP4C)
                If rowTT.Length > 0 Then
                    If CheckNull(rowTT(0)(ColumnDP8C), NullDefault) = 0 Then
                        objDtp.Checked = False
                        objDtp.Tag = CheckNull(rowTT(0)(ColumnDP5C), NullDefault)

                    Else
                        ' Value is set before Checked becomes True, and the Tag gets the row's
                        ' ColumnDP5C value in both branches.
                        objDtp.Value = CDate(UtilHelper.NumberToDate(rowTT(0)(ColumnDP8C)))
                        objDtp.Tag = CheckNull(rowTT(0)(ColumnDP5C), NullDefault)
                        objDtp.Checked = True
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets one of two radio buttons from the stored code: 1 checks objOpt1, 2 checks objOpt2, and
    ''' any other value leaves both as they were.
    ''' </summary>
    Private Sub LoadOption(ByVal LblObj As Label, ByVal objOpt1 As RadioButton, ByVal objOpt2 As RadioButton)
        If _Data Is Nothing = 0 Then
            If _Data.Tables(Table_Form17) Is Nothing = 0 Then
                Dim rowTT As DataRow()
                rowTT = _Data.Tables(Table_Form17).Select(ColumnDP1C & LblObj.Tag & ColumnDP4C)
                If rowTT.Length > 0 Then
                    If CheckNull(rowTT(0)(ColumnDP8C), NullDefault) = 1 Then
                        objOpt1.Checked = True
                    ElseIf CheckNull(rowTT(0)(ColumnDP8C), NullDefault) = 2 Then
                        objOpt2.Checked = True
                    End If
                    ' The row's ColumnDP5C value is kept only in objOpt1's Tag, whichever button
                    ' was checked.
                    objOpt1.Tag = CheckNull(rowTT(0)(ColumnDP5C), NullDefault)
                End If
            End If
        End If
    End Sub
End Class
