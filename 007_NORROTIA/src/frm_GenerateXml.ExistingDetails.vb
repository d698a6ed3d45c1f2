Imports WebControlCS

Partial Public Class frm_GenerateXml
    Inherits System.Windows.Forms.Form

    'indicates taht the form is opened for showing an existing file details
    Dim jlu As W23ACBLL.GeneralInfo_BLL
    ''' <summary>
    ''' Fills the report form's controls from a saved report dataset or, when no saved report is
    ''' loaded, from defaults built around a financial year. It also writes director and auditor
    ''' signing dates and auditor SRNs from three grids through the shared jlu object.
    ''' Load_ExistingDetails drives the loading: each Load_ helper finds the "Report" row whose
    ''' DescriptionId equals the label's Tag, shows its Value in the paired control and keeps the
    ''' row's Id in that control's Tag. jmb is dropped after one load, so the helpers do nothing
    ''' afterwards. The save routines reuse jlu's single Data_SignigDate and data_AudSRN objects row
    ''' by row, and the CheckedChanged handlers enable, disable or clear fields that depend on a
    ''' yes/no choice.
    ''' </summary>
    Dim jlx As DataSet
    ''' <summary>
    ''' Year that opens the financial year (1 April jly to 31 March jly+1), also stored as FlagN1 on
    ''' every signing date and SRN saved here.
    ''' </summary>
    Dim jly As Integer
    ''' <summary>
    ''' Chooses between loading the saved report (True) and applying defaults (False); only
    ''' Load_ExistingDetails sets it.
    ''' </summary>
    Dim jma As Boolean
    ''' <summary>
    ''' Saved report whose "Report" table holds one row per field with DescriptionId, Value and Id
    ''' columns; set to Nothing once loaded.
    ''' </summary>
    Private jmb As DataSet
    ''' <summary>
    ''' Only the presence of its "DirectorMaster" table is checked, to decide jma.
    ''' </summary>
    Private jmc As DataSet

    Private Sub Load_ExistingDetails()
        ' jma becomes True whenever jmc has a DirectorMaster table, whatever its row count; if jmc
        ' or that table is missing, jma keeps its previous value.
        If Not jmc Is Nothing Then
            If Not jmc.Tables("DirectorMaster") Is Nothing Then

                If jmc.Tables("DirectorMaster").Rows.Count = 1 Then
                    jma = True
                Else
                    jma = True
                End If
            End If
        End If

        If jma = True Then
            If Not jmb Is Nothing Then
                If Not jmb.Tables("Report") Is Nothing Then
                    ' An empty Report table loads nothing, so controls keep their designer values
                    ' and defaults are not applied either.
                    If jmb.Tables("Report").Rows.Count > 0 Then
                        Load_Date(lblperiod_from, dtp_PeriodCoveredFrom)
                        Load_Date(lblperiod_to, dtp_PeriodCoveredTo)
                        Load_Date(lblexist, dtp_exist)
                        Load_Date(lblboard_form, dtpboard_form)
                        Load_Date(lblDirDate, dtp_DirDate)
                        Load_Date(lbldate_egmDate, dtpdate_egmDate)
                        Load_Date(lblpreviousparentyear, dtp_previousparentyear)
                        Load_Date(lblming_fromdate, dtpMeetingDate)
                        Load_Date(lbltermination_date, dtptermination_date)
                        Load_Date(lblLastFinancialYearEnding, dtp_LastFinancialYearEnding)
                        Load_Date(lblpreviousfinancialyear, dtp_previousfinancialyear)
                        Load_Date(lblauditorSignDate, dtp_auditorSignDate)

                        Load_Text(lblCompanyname, txtCompanyName)
                        Load_Text(lblCIN, txtCin)
                        Load_Text(lblCompanyBrandName, txtCompanyBrandName)
                        Load_Text(lblPan_No, txtPanNo)
                        Load_Text(lblWebsiteURL, txtWebsiteURL)
                        Load_Combo(lblCsName, cmb_csName)
                        Load_Text(lblsrn, txtsrn)
                        Load_Text(lblCompanyWebsite, txtCompanyWebsite)
                        Load_Text(lblAudRno, txtAudRNo)
                        Load_Text(lblzCompanyEmail, txtCompanyEmail)
                        Load_Text(lblQualification, txtQualification)
                        Load_Text(lblDocType, txtDocType)
                        Load_DirectorCombo(lblDirectorName, cmb_DirectorName)
                        jmf(lblDesignation, cmb_Designation)
                        ' Radios load after the dates and texts, so a radio whose state changes
                        ' here runs its CheckedChanged handler, e.g. rdo_listedYes unchecks
                        ' dtpdate_egmDate and rdo_SameAuditor empties txtsrn and txtCompanyWebsite
                        ' loaded above.
                        Load_Radio(lbllisted, rdo_listedNo, rdo_listedYes)
                        Load_Radio(lblboard, rdo_boardNo, rdo_boardYEs)
                        Load_Radio(lblsignng_SameAuditor, rdo_OrgAudAddress, rdo_SameAuditor)
                        Load_Radio(lblAudCont2, rdo_ContinueExisting, rdo_NewAppointment)
                        Load_Radio(lblbalance_paidup, radbalance_paidupYes, radbalance_paidupno)
                        Load_Radio(lbl_srn_Auditor, rdo_have_srn_yes, rdo_have_srn_no)
                        Load_Radio(lblpagination, Rdo_PaginationYes, Rdo_PaginationNo)
                        Load_Radio(lblMCASignStatus, rdo_MCA_signed_Yes, Rdo_PaginationNo)
                        Load_Radio(lbl_Audremarks, Radio_remarks_yes, Radio_remarks_no)
                    End If
                End If
            End If
            ' With jmb gone every Load_ helper returns without effect, so the saved values are
            ' applied only once.
            jmb = Nothing
        Else
            ' No saved report: fill date defaults for the year in jly and blank the identity
            ' fields.
            However_Inside1()
        End If

    End Sub


    'indicates taht the form is opened for showing an existing file details
    Private Sub Load_Combo(ByVal lbl As Label, ByRef cmb As WebControl.WebCombo)
        Dim drRows As DataRow()
        If Not jmb Is Nothing Then
            If Not jmb.Tables("Report") Is Nothing Then
                ' A label whose Tag is X yields the filter DescriptionId='X'; only the first match
                ' is used, and no match leaves the combo unchanged.
                drRows = jmb.Tables("Report").Select("DescriptionId='" & lbl.Tag & "'")
                If drRows.Length > 0 Then
                    ' The stored code is shown only after translation by GetComboText, so an
                    ' unmapped code leaves the combo Text empty.
                    cmb.Text = GetComboText(UtilHelper.GetStringValue(drRows(0)("Value"), ""))
                    cmb.Tag = drRows(0)("Id")
                End If
            End If
        End If
    End Sub
    'indicates taht the form is opened for showing an existing file details
    Private Sub Load_DirectorCombo(ByVal lbl As Label, ByRef cmb As WebControl.WebCombo)
        Dim drRows As DataRow()
        If Not jmb Is Nothing Then
            If Not jmb.Tables("Report") Is Nothing Then
                drRows = jmb.Tables("Report").Select("DescriptionId='" & lbl.Tag & "'")
                If drRows.Length > 0 Then
                    ' The name comes from jlx rather than jmb, so jlx must already be assigned; a
                    ' null AssociatedDirMasterId becomes 0 in the filter.
                    If Not jlx.Tables("DirectorMaster") Is Nothing Then
                        If jlx.Tables("DirectorMaster").Rows.Count > 0 Then
                            Dim drDirector As DataRow() = jlx.Tables("DirectorMaster").Select("DirectorMasterId=" & UtilHelper.GetStringValue(drRows(0)("AssociatedDirMasterId"), "0"))
                            If drDirector.Length > 0 Then
                                cmb.Text = jmd(UtilHelper.GetStringValue(drDirector(0)("first_name"), ""), UtilHelper.GetStringValue(drDirector(0)("Mid_name"), ""), UtilHelper.GetStringValue(drDirector(0)("last_name"), ""))
                            End If
                        End If
                    End If
                    ' The Id is kept even when no director matched, in which case cmb.Text stays
                    ' as it was.
                    cmb.Tag = drRows(0)("Id")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Translates exactly three stored codes to their display codes; every other value, empty
    ''' included, returns "".
    ''' </summary>
    Private Function GetComboText(ByVal strValue As String) As String
        Dim strGender As String = ""
        If strValue = "XBRL1015" Then
            strGender = "XBRL1014"
        ElseIf strValue = "XBRL1346" Then
            strGender = "XBRL1345"
        ElseIf strValue = "XBRL1347" Then
            strGender = "XBRL1348"
        End If
        Return strGender
    End Function
    'indicates taht the form is opened for showing an existing file details
    Private Sub Load_Date(ByVal lbl As Label, ByVal dtp As DateTimePicker)
        Dim drRows As DataRow()

        If Not jmb Is Nothing Then
            If Not jmb.Tables("Report") Is Nothing Then
                drRows = jmb.Tables("Report").Select("DescriptionId='" & lbl.Tag & "'")
                If drRows.Length > 0 Then
                    ' The literal "false" means the date was left unset: the picker is unchecked
                    ' and its previous Value stays.
                    If drRows(0)("Value") = "false" Then
                        dtp.Checked = False
                        dtp.Tag = drRows(0)("Id")
                    Else
                        ' Any other value is a number that UtilHelper.NumberToDate turns into the
                        ' picker's date.
                        dtp.Value = UtilHelper.NumberToDate(drRows(0)("Value"))
                        dtp.Tag = drRows(0)("Id")
                        dtp.Checked = True
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub Load_Text(ByVal lbl As Label, ByVal txt As TextBox)
        Dim drRows As DataRow()

        If Not jmb Is Nothing Then
            If Not jmb.Tables("Report") Is Nothing Then
                drRows = jmb.Tables("Report").Select("DescriptionId='" & lbl.Tag & "'")
                If drRows.Length > 0 Then
                    ' The stored Value goes straight into Text with no conversion.
                    txt.Text = drRows(0)("Value")
                    txt.Tag = drRows(0)("Id")
                End If
            End If
        End If
    End Sub
    Private Sub Load_Radio(ByVal lbl As Label, ByVal rdoFirst As RadioButton, ByVal rdoSecond As RadioButton)
        Dim drRows As DataRow()
        If Not jmb Is Nothing Then
            If Not jmb.Tables("Report") Is Nothing Then
                drRows = jmb.Tables("Report").Select("DescriptionId='" & lbl.Tag & "'")
                If drRows.Length > 0 Then
                    ' Compared as numbers: "1" checks the first button, "0" or a null Value the
                    ' second, and any other number leaves both as they were.
                    If UtilHelper.GetStringValue(drRows(0)("Value"), "0") = 1 Then
                        rdoFirst.Checked = True
                    ElseIf UtilHelper.GetStringValue(drRows(0)("Value"), "0") = 0 Then
                        rdoSecond.Checked = True
                    End If
                    ' Only the first button of the pair carries the row Id.
                    rdoFirst.Tag = drRows(0)("Id")
                End If
            End If
        End If
    End Sub
    Private Sub However_Inside1()
        ' With jly = 2023 the period runs 1 Apr 2023 to 31 Mar 2024, and the EGM and meeting dates
        ' both default to 31 Mar 2024.
        Dim mdrStartDate As Date = New Date(jly, 4, 1)

        Dim mdrEndDate As Date = New Date(jly + 1, 3, 31)
        Dim mdrDate As Date = New Date(jly + 1, 3, 31)

        dtp_PeriodCoveredFrom.Checked = True
        dtp_PeriodCoveredFrom.Checked = True
        dtpdate_egmDate.Checked = True
        dtpMeetingDate.Checked = True

        dtp_PeriodCoveredFrom.Value = mdrStartDate.Date
        dtp_PeriodCoveredTo.Value = mdrEndDate.Date
        ' For jly = 2023 these give 1 Mar 2023 and 29 Feb 2024, since AddMonths clamps 31 March
        ' back to the last day of February.
        dtp_LastFinancialYearEnding.Value = mdrStartDate.Date.AddMonths(-1)
        dtp_previousfinancialyear.Value = mdrEndDate.Date.AddMonths(-1)

        ' Only these identity fields are blanked; other text boxes and combos keep their contents.
        txtCompanyName.Text = ""
        txtCin.Text = ""
        txtCompanyBrandName.Text = ""
        txtPanNo.Text = ""
        txtWebsiteURL.Text = ""
        cmb_csName.Text = ""
        txtsrn.Text = ""
        txtCompanyWebsite.Text = ""

        dtp_previousparentyear.Checked = True
        dtp_previousparentyear.Value = jmf(dtp_PeriodCoveredTo.Value.AddMonths(-1))
        dtpdate_egmDate.Value = mdrDate.Date
        dtpMeetingDate.Value = mdrDate.Date

    End Sub
    Private Sub mm_Save_DirSignDate()
        'Dir
        Dim i As Integer = 0
        ' Cell 1 is the selection checkbox, cell 3 the date, cell 4 the director master Id and
        ' cell 5 the saved row Id (0 for a new row).
        For i = 0 To Grd_DirDate.Rows.Count - 1 Step +1
            'First Time
            If (Grd_DirDate.Rows(i).Cells(1).Value = True) Then
                ' Selected rows are saved as director dates (Type 1) tagged with the year jly.
                jlu.Data_SignigDate.FlagN1 = jly
                jlu.Data_SignigDate.Id = UtilHelper.GetStringValue(Grd_DirDate.Rows(i).Cells(5).Value, "0")
                jlu.Data_SignigDate.DirectorMasterID = UtilHelper.GetStringValue(Grd_DirDate.Rows(i).Cells(4).Value, "0")
                jlu.Data_SignigDate.SigningDate = UtilHelper.DateToNumber(Grd_DirDate.Rows(i).Cells(3).Value)
                jlu.Data_SignigDate.Type = 1
                jlu.AddSigningDate()
            Else
                ' Unselected rows with a saved Id are resent with FlagN1 0; only Id and FlagN1 are
                ' reset, so the other Data_SignigDate properties keep whatever an earlier row set,
                ' and unselected rows without an Id are skipped.
                If (UtilHelper.GetStringValue(Grd_DirDate.Rows(i).Cells(5).Value, "0") > 0) Then
                    jlu.Data_SignigDate.Id = UtilHelper.GetStringValue(Grd_DirDate.Rows(i).Cells(5).Value, "0")
                    jlu.Data_SignigDate.FlagN1 = 0
                    jlu.AddSigningDate()
                End If
            End If
        Next
    End Sub
    Private Sub mm_Save_AudSignDate()
        'Auditor
        Dim i1 As Integer = 0
        ' Same cell layout and flow as the director loop; only the grid and the Type value differ.
        For i1 = 0 To grd_Auditor.Rows.Count - 1 Step +1
            'First Time
            If (grd_Auditor.Rows(i1).Cells(1).Value = True) Then
                jlu.Data_SignigDate.FlagN1 = jly
                jlu.Data_SignigDate.Id = UtilHelper.GetStringValue(grd_Auditor.Rows(i1).Cells(5).Value, "0")
                jlu.Data_SignigDate.DirectorMasterID = UtilHelper.GetStringValue(grd_Auditor.Rows(i1).Cells(4).Value, "0")
                jlu.Data_SignigDate.SigningDate = UtilHelper.DateToNumber(grd_Auditor.Rows(i1).Cells(3).Value)
                jlu.Data_SignigDate.Type = 31484
                jlu.AddSigningDate()
            Else
                If (UtilHelper.GetStringValue(grd_Auditor.Rows(i1).Cells(5).Value, "0") > 0) Then
                    jlu.Data_SignigDate.Id = UtilHelper.GetStringValue(grd_Auditor.Rows(i1).Cells(5).Value, "0")
                    jlu.Data_SignigDate.FlagN1 = 0
                    jlu.AddSigningDate()
                End If
            End If
        Next
    End Sub
    Private Sub Do_Work_Save_InstSRN()

        Dim i As Integer = 0
        ' Every row is saved regardless of selection: cell 4 holds the saved Id, cell 1 the
        ' auditor master Id and cell 3 the SRN.
        For i = 0 To Grd_InstSRN.Rows.Count - 1 Step +1
            jlu.data_AudSRN.Id = UtilHelper.GetStringValue(Grd_InstSRN.Rows(i).Cells(4).Value, "0")
            jlu.data_AudSRN.AuditorMasId = UtilHelper.GetStringValue(Grd_InstSRN.Rows(i).Cells(1).Value, "0")
            jlu.data_AudSRN.SRN = UtilHelper.GetStringValue(Grd_InstSRN.Rows(i).Cells(3).Value, "")
            jlu.data_AudSRN.FlagN1 = jly
            jlu.AddAudSRN()
        Next
    End Sub
    'Permittable Key
    Private Sub txtCompanyBrandName_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCompanyBrandName.KeyPress
        ' Both branches apply the same rule: only characters 65–122 pass, e.g. 'A' (65) and 'z'
        ' (122) are accepted while '9' (57) is swallowed, along with control keys other than
        ' Backspace; the range also admits the six symbols between 'Z' and 'a'.
        If txtCompanyBrandName.Text.Trim.Length = 0 Then
            If Asc(e.KeyChar) > 64 And Asc(e.KeyChar) < 123 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        Else
            If Asc(e.KeyChar) > 64 And Asc(e.KeyChar) < 123 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
        ' Space (32) already falls outside the range, so this just restates that it is blocked.
        If Asc(e.KeyChar) = 32 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
    End Sub
    Private Sub rdo_listedYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_listedYes.CheckedChanged
        If rdo_listedYes.Checked = True Then
            ' Choosing Yes unchecks the EGM date so it must be picked again, and re-enables the
            ' picker.
            dtpdate_egmDate.Checked = False
            dtpdate_egmDate.Enabled = True
        End If
    End Sub
    Private Sub rdo_listedNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_listedNo.CheckedChanged
        If rdo_listedNo.Checked = True Then
            ' Choosing No only disables the picker; its checked state and value stay as they were.
            dtpdate_egmDate.Enabled = False
        End If
    End Sub

    Private Sub rdo_boardYEs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_boardYEs.CheckedChanged
        If rdo_boardYEs.Checked = True Then
            ' Choosing Yes unchecks the termination date and re-enables the picker.
            dtptermination_date.Checked = False
            dtptermination_date.Enabled = True
        End If
    End Sub

    Private Sub rdo_boardNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_boardNo.CheckedChanged
        If rdo_boardNo.Checked = True Then
            ' Choosing No only disables the picker; its checked state and value stay as they were.
            dtptermination_date.Enabled = False

        End If
    End Sub
    Private Sub rdo_SameAuditor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_SameAuditor.CheckedChanged
        If rdo_SameAuditor.Checked = True Then
            ' The same-auditor choice empties both fields before disabling them, so their earlier
            ' values are lost.
            txtsrn.Text = ""
            txtCompanyWebsite.Text = ""
            txtsrn.Enabled = False
            txtCompanyWebsite.Enabled = False
        End If
    End Sub
    Private Sub rdo_OrgAudAddress_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_OrgAudAddress.CheckedChanged
        If rdo_OrgAudAddress.Checked = True Then
            ' Fields come back enabled but empty if rdo_SameAuditor had cleared them.
            txtsrn.Enabled = True
            txtCompanyWebsite.Enabled = True
        End If
    End Sub
    Private Sub rdo_have_srn_yes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_have_srn_yes.CheckedChanged
        If rdo_have_srn_yes.Checked = True Then
            ' Choosing Yes only re-enables the box; any text it had was already cleared by the No
            ' choice.
            txtAudRNo.Enabled = True
        End If
    End Sub
    Private Sub rdo_have_srn_no_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_have_srn_no.CheckedChanged
        If rdo_have_srn_no.Checked = True Then
            ' Without an SRN the registration number is emptied and locked.
            txtAudRNo.Text = ""
            txtAudRNo.Enabled = False
        End If
    End Sub
End Class
