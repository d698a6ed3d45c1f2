Imports BrasatiaException
Imports W23ACEntity.BusinessEntity
Imports W23ACBLL
Imports W23ACBLL.GlobalDBInfo
Imports Brasatia.Web.WebUtil23AC

Partial Public Class frm_Form23
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prepares one annual filing, identified by the Form23 ID passed to Sendoption, which also
    ''' fills the statutory-auditor, designation and clear-all combos before the grids are used.
    ''' Rows in the auditor's report grid and the agreement grid are added and edited only through
    ''' modal dialogs. Each dialog receives the row's stored ID (0 for a new row), its list index, a
    ''' new-instance flag and the Form23 ID. After a row is added to the auditor's report grid, or
    ''' when the refresh button is clicked, AuditorObjectionControlManupulation rescans every row to
    ''' enable or reset the auditor-report options and set blnAuditorObjectionYN and
    ''' blnAccountAuditEmphasisYN. Deleting a row that already has a stored ID records that ID in a
    ''' list, and Save runs SaveForm only after ValidateForm succeeds.
    ''' </summary>
    Friend WithEvents lblAuditorsReport1 As System.Windows.Forms.Label
    Friend WithEvents lblAuditorsReport2 As System.Windows.Forms.Label
    Friend WithEvents grpAuditorsReportAdequateDisclosureRemarksId As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These two radio buttons are both unchecked by AuditorObjectionControlManupulation whenever
    ''' no grid row carries the appropriate-disclosures text.
    ''' </summary>
    Friend WithEvents rdoStatementOfAccountAuditForSmallCompaniesYes As WebControl.WebRadioButton
    Friend WithEvents rdoStatementOfAccountAuditForSmallCompaniesNo As WebControl.WebRadioButton
    Friend WithEvents lblAuditorsReport3 As System.Windows.Forms.Label
    Friend WithEvents lblAuditorsReport4 As System.Windows.Forms.Label
    Friend WithEvents lblAuditorsReport5 As System.Windows.Forms.Label
    Friend WithEvents lblAuditorsReport6 As System.Windows.Forms.Label
    Friend WithEvents lblAuditorsReport7 As System.Windows.Forms.Label
    Friend WithEvents Details_Of_Auditors_Report_NumGrid1 As System.Windows.Forms.ListView
    Friend WithEvents colAuditorsReport1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAuditorsReport2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAuditorsReport3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAuditorsReport4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAuditorsReport5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAuditorsReport6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAuditorsReport7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAuditorsReport8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAuditorsReport9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAuditorsReport10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnAuditorsReportid As System.Windows.Forms.Button
    Friend WithEvents lblAuditorsReport8 As System.Windows.Forms.Label
    Friend WithEvents lblAuditorsReport9 As System.Windows.Forms.Label
    Friend WithEvents lblAuditorsReport10 As System.Windows.Forms.Label
    Friend WithEvents txtAuditorsReportRemarks As WebControl.WebTextBox
    ''' <summary>
    ''' Each display item in this combo has a matching ItemData key at the same index, filled by
    ''' FillDetailsOfAuditorsReportList.
    ''' </summary>
    Friend WithEvents cmbAuditorsReportClearAll As WebControl.WebCombo
    Friend WithEvents lblAuditorsReport11 As System.Windows.Forms.Label
    Friend WithEvents btnAuditorsReportClear As System.Windows.Forms.Button

    'sending Company conditions list
    Public Sub Sendoption(ByVal FrmType As String, ByVal Form23_ID As Integer)
        Dim sFormType As Object, iFinYear As Object, aarrUDINNew As ArrayList
        FlashHide(Me)
        ' Form type, financial year and Form23 ID are kept in form-level fields, so the dialogs
        ' opened later receive the same Form23 ID.
        sFormType = FrmType
        iFinYear = GBL_FYNumeric()
        iForm23ID = Form23_ID
        ' The form type and year every saved row carries.
        aso = sFormType
        asp = iFinYear

        ' New lists are created on every call, so IDs marked for deletion in an earlier session
        ' are not carried into this one.
        aarrDeletedIDs = New ArrayList
        aarrUDINNew = New ArrayList
        FillDetailsOfAuditorsReportList()
        FillStatutoryAuditorInformation()
        ' This must run before any lookup through the Integer overload of
        ' FillReportToAuditorsObjections, because it loads the dstDesignation data set that the
        ' lookup reads.
        FillDetailsAboutRelatedPartyList()
        FillResolutionInformationOptions()
        FillDetailsOfResolutionList()
        FillDetailsOfAgreementList()
        ' A filing opened from the chooser comes back into the form, and the next save updates it.
        If Form23_ID > 0 Then LoadForm23(Form23_ID)

    End Sub

    ''' <summary>
    ''' This method used to populate statutory details of auditor 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FillStatutoryAuditorInformation()
        Dim dtstStatutoryAuditor As Object
        ' Auditor rows are fetched for the current GBL_FormNumber, and the data set is kept in
        ' dtstStatutoryAuditor after the method ends.
        Dim objXMLData66BLL As New XMLData66_BLL
        dtstStatutoryAuditor = objXMLData66BLL.GetData(GBL_FormNumber)
        objXMLData66BLL = Nothing
        If (Not dtstStatutoryAuditor Is Nothing) Then
            ' The combo is cleared only when a data set came back, so a Nothing result leaves any
            ' earlier items in place.
            cmbName.Items.Clear()
            cmbName.ItemData.Clear()
            If (Not dtstStatutoryAuditor.Tables("tbl_XMLData66") Is Nothing) Then
                If (dtstStatutoryAuditor.Tables("tbl_XMLData66").Rows.Count > 0) Then
                    Dim DRow As DataRow
                    For Each DRow In dtstStatutoryAuditor.Tables("tbl_XMLData66").Rows
                        ' Items and ItemData are added in pairs, so the auditor at index i of
                        ' Items has its designation ID at index i of ItemData; null name parts
                        ' become empty strings before they are joined.
                        cmbName.Items.Add(StatutoryAuditorName(CStr(ReplaceNull(DRow.Item("Auditor"), "")), CStr(ReplaceNull(DRow.Item("Auditor_firm"), "")), CStr(ReplaceNull(DRow.Item("Auditor_lastname"), ""))))
                        ' A null designation_id is stored as "0" instead of being skipped, which
                        ' keeps the two lists the same length.
                        cmbName.ItemData.Add(ReplaceNull(DRow.Item("designation_id"), "0"))
                    Next
                    ' The first auditor is selected only when at least one row exists, which keeps
                    ' SelectedIndex 0 within range.
                    cmbName.SelectedIndex = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This function will give the full name of the person.
    ''' </summary>
    ''' <param name="FirstName"></param>
    ''' <param name="MiddleName"></param>
    ''' <param name="LastName"></param>
    ''' <returns>combined full name of the perrson </returns>
    ''' <remarks></remarks>
    Private Function StatutoryAuditorName(ByVal FirstName As String, ByVal MiddleName As String, ByVal LastName As String) As String
        ' Each non-blank part is trimmed and followed by one space, and the final Trim drops the
        ' trailing space. For example, (" John ", "", "Smith") gives "John Smith", and three blank
        ' parts give "".
        Dim Name As String = ""
        If (Not FirstName.Trim = "") Then
            Name = FirstName.Trim & " "
        End If
        If (Not MiddleName.Trim = "") Then
            Name = Name & MiddleName.Trim & " "
        End If
        If (Not LastName.Trim = "") Then
            Name = Name & LastName.Trim & " "
        End If
        Return Name.Trim
    End Function

    ''' <summary>
    ''' This method used to fill Designation Master 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FillDetailsAboutRelatedPartyList()
        ' Designation rows are kept in dstDesignation, which is later read by
        ' FillReportToAuditorsObjections(Integer).
        objDesignationMaster = New DesignationMaster
        dstDesignation = objDesignationMaster.GetDesignationData()
        objDesignationMaster = Nothing
        ' Unlike the auditor combo, this combo is cleared even when no data set is returned.
        cmbDesignationM.Items.Clear()
        cmbDesignationM.ItemData.Clear()
        If (Not dstDesignation Is Nothing) Then
            If (Not dstDesignation.Tables(W23ACDALC.DatabaseSetup.TranMasTable) Is Nothing) Then
                Dim DRow As DataRow
                For Each DRow In dstDesignation.Tables(W23ACDALC.DatabaseSetup.TranMasTable).Rows
                    ' The designation and its id are added without null replacement,
                    ' again as index-aligned pairs.
                    cmbDesignationM.Items.Add(DRow.Item("Designation"))
                    cmbDesignationM.ItemData.Add(DRow.Item("Id"))
                Next
            End If
        End If
        ' The first designation is selected whether or not any rows were added.
        cmbDesignationM.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' This method used to fill the clear all combo
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FillDetailsOfAuditorsReportList()
        cmbAuditorsReportClearAll.Items.Clear()
        cmbAuditorsReportClearAll.ItemData.Clear()
        ' A blank entry with a blank key sits at index 0 and stands for "no choice".
        Dim id As Integer = cmbAuditorsReportClearAll.Items.Add("")
        cmbAuditorsReportClearAll.ItemData.Add("")
        ' The first three options use short upper-case keys in ItemData. The next two use their
        ' own display text as the key, and the last uses "INVENTORIES".
        Dim CB1 As Integer = CInt(cmbAuditorsReportClearAll.Items.Add("Clear all mismanagement of the Company."))
        Dim ID1 As Integer = CInt(cmbAuditorsReportClearAll.ItemData.Add("MISMANAGEMENT"))
        Dim CB2 As Integer = CInt(cmbAuditorsReportClearAll.Items.Add("Clear all unrecorded books"))
        Dim ID2 As Integer = CInt(cmbAuditorsReportClearAll.ItemData.Add("UNRECORDED BOOKS"))
        cmbAuditorsReportClearAll.Items.Add("Clear all related project work")
        cmbAuditorsReportClearAll.ItemData.Add("RELATED PROJECT WORK")
        Dim CB4 As Integer = CInt(cmbAuditorsReportClearAll.Items.Add("Clear all work in progress"))
        Dim ID4 As Integer = CInt(cmbAuditorsReportClearAll.ItemData.Add("Clear all work in progress"))
        cmbAuditorsReportClearAll.Items.Add("Clear all Integrated circuit layout-design")
        Dim ID5 As Integer = CInt(cmbAuditorsReportClearAll.ItemData.Add("Clear all Integrated circuit layout-design"))
        Dim CB6 As Integer = CInt(cmbAuditorsReportClearAll.Items.Add("Clear all inventories"))
        Dim ID6 As Integer = CInt(cmbAuditorsReportClearAll.ItemData.Add("INVENTORIES"))
    End Sub

    ''' <summary>
    ''' Thei method used to get report value name of combo value
    ''' </summary>
    ''' <remarks></remarks>
    Private Function FillReportToAuditorsObjections(ByVal removeName As String) As String
        ' Maps an ItemData key from the clear-all combo back to its display text, which is the
        ' reverse of the pairs added in FillDetailsOfAuditorsReportList. For example, "UNRECORDED
        ' BOOKS" gives "Clear all unrecorded books", and any unknown key, including the blank one,
        ' gives "".
        Dim ReportValue As String = ""
        If removeName = "MISMANAGEMENT" Then
            ReportValue = "Clear all mismanagement of the Company."
        ElseIf removeName = "UNRECORDED BOOKS" Then
            ReportValue = "Clear all unrecorded books"
        ElseIf removeName = "RELATED PROJECT WORK" Then
            ReportValue = "Clear all related project work"
        ElseIf removeName = "Clear all work in progress" Then
            ReportValue = "Clear all work in progress"
        ElseIf removeName = "Clear all Integrated circuit layout-design" Then
            ReportValue = "Clear all Integrated circuit layout-design"
        ElseIf removeName = "INVENTORIES" Then
            ReportValue = "Clear all inventories"
        End If
        Return ReportValue
    End Function

    ''' <summary>
    ''' Returns the short_description whose designation_id equals componentId, using the filter
    ''' "designation_id=" plus the number (for example "designation_id=5"). It returns "" when the
    ''' data set, the table or a matching row is missing, and uses the first match when several rows
    ''' match.
    ''' </summary>
    Private Function FillReportToAuditorsObjections(ByVal componentId As Integer) As String
        Dim RemoveName As String = ""
        If Not dstDesignation Is Nothing Then
            If Not dstDesignation.Tables("tbl_designation_master1") Is Nothing Then
                Dim dr As DataRow() = dstDesignation.Tables("tbl_designation_master1").Select("designation_id=" & componentId)
                If (dr.Length > 0) Then
                    RemoveName = SafeString(dr(0)("short_description"))
                End If
            End If
        End If
        Return RemoveName
    End Function

    ''' <summary>
    ''' Macro click event for Auditors_Report_NumGrid1 add button
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Auditors_Report_NumGrid1_AddButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd13.Click
        Dim blnNewInstance As Boolean
        ' Add is refused when blnAuditorsReportid is set and the grid is still empty. It is also
        ' refused when either add flag is set and the grid already holds exactly one row. In both
        ' cases focus returns to the grid.
        If blnAuditorsReportid And Auditors_Report_NumGrid1.Items.Count = 0 Then
            Dim MsgString As DialogResult = MessageBox.Show("You can select only one option.", MSG_GBL_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Dim blnReturn As Boolean = Auditors_Report_NumGrid1.Focus()
            Exit Sub
        ElseIf ((btnAuditorsReportAdd Or btnAuditorsReportAddNew) And Auditors_Report_NumGrid1.Items.Count = 1) Then
            MessageBox.Show("You can select only one option at a time.", MSG_GBL_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Dim returnValue As Boolean = Auditors_Report_NumGrid1.Focus()
            Exit Sub
        End If

        ' A new row is opened with ID 0 and index equal to the current row count, so the dialog
        ' treats it as the next row at the end of the grid.
        Dim frm As New frm_Form23_DetailsOfResolution
        blnNewInstance = True
        frm.Sendoption("Remove auditor's objections", 0, Auditors_Report_NumGrid1.Items.Count, blnNewInstance, iForm23ID, btnAuditorsReportAdd, btnAuditorsReportAddNew, blnAuditorsReportid)
        Dim dr As DialogResult = frm.ShowDialog()
        frm.Dispose()
        frm = Nothing
        ' The option controls are recomputed after the dialog closes, whatever DialogResult it
        ' returned.
        AuditorObjectionControlManupulation()
    End Sub

    Private Sub Auditors_Report_NumGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Auditors_Report_NumGrid1.KeyDown
        ' Enter opens the selected row for editing, and Ctrl+Delete removes it; the two checks are
        ' independent of each other.
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            Auditors_Report_NumGrid1_EditButtonClick()
        End If
        If e.KeyCode = Keys.Delete And e.Control Then
            Auditors_Report_NumGrid1_DeleteAllRows()
        End If
    End Sub

    ''' <summary>
    ''' Macro delete manipulation method for Auditors_Report_NumGrid1
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Auditors_Report_NumGrid1_DeleteAllRows()
        ' Only the first selected item is removed, even when several rows are selected.
        If Auditors_Report_NumGrid1.SelectedItems.Count > 0 Then
            If MessageBox.Show("Are you sure delete all rows ?", MSG_GBL_TITLE, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' Subitem 0 holds the row's stored ID. A blank or "0" ID means the row was never
                ' saved, so only positive IDs are added to aarrDeletedIDs before the row leaves
                ' the grid.
                If ReplaceNull(Auditors_Report_NumGrid1.SelectedItems(0).SubItems(0).Text, "0") > 0 Then
                    aarrDeletedIDs.Add(Auditors_Report_NumGrid1.SelectedItems(0).SubItems(0).Text)
                End If
                Auditors_Report_NumGrid1.SelectedItems(0).Remove()
            End If
        Else
            Dim MsgString As DialogResult = MessageBox.Show("You have not selected any row.", MSG_GBL_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Macro double click event for Auditors_Report_NumGrid1
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Auditors_Report_NumGrid1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Auditors_Report_NumGrid1.MouseDoubleClick
        Auditors_Report_NumGrid1_EditButtonClick()
    End Sub

    ''' <summary>
    ''' Macro edit button manupulation method for Auditors_Report_NumGrid1
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Auditors_Report_NumGrid1_EditButtonClick()
        Dim blnNewInstance As Boolean
        ' With no selection this does nothing and shows no message.
        If Auditors_Report_NumGrid1.SelectedItems.Count > 0 Then
            Dim frm As New frm_Form23_DetailsOfResolution
            blnNewInstance = False
            ' Val turns the ID text into a number, so non-numeric text becomes 0. The row's actual
            ' index is passed so the dialog works on that row rather than appending a new one.
            frm.Sendoption("Remove auditor's objections", CInt(Val(Auditors_Report_NumGrid1.SelectedItems(0).SubItems(0).Text)), Auditors_Report_NumGrid1.SelectedItems(0).Index, blnNewInstance, iForm23ID, btnAuditorsReportAdd, btnAuditorsReportAddNew, blnAuditorsReportid)
            Dim dr As DialogResult = frm.ShowDialog()
            ' Unlike Add, editing does not rerun AuditorObjectionControlManupulation; the refresh
            ' button (btnResolutionRefresh) runs it.
            frm.Dispose()
            frm = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Control manupulation method for the auditor objection and disclosure options
    ''' based on the rows of Auditors_Report_NumGrid1
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AuditorObjectionControlManupulation() Handles btnResolutionRefresh.Click
        Dim blnAuditorObjectionYN As Boolean, blnAccountAuditEmphasisYN As Boolean
        Dim boolDirectorInformation As Boolean = False
        Dim boolBeneficiariesReturn As Boolean = False

        ' Column 4 is matched against the mismanagement question and column 9 against the
        ' disclosures question. Text is trimmed and upper-cased first, so " whether there is
        ' mismanagement " also counts. An empty grid leaves both flags False.
        For i As Integer = 0 To Auditors_Report_NumGrid1.Items.Count - 1
            If Auditors_Report_NumGrid1.Items(i).SubItems(4).Text.Trim.ToUpper() = "WHETHER THERE IS MISMANAGEMENT" Then
                boolDirectorInformation = True
            End If
            If Auditors_Report_NumGrid1.Items(i).SubItems(9).Text.Trim.ToUpper() = "WHETHER APPROPRIATE DISCLOSURES" Then
                boolBeneficiariesReturn = True
            End If
        Next
        If boolDirectorInformation Then
            ' At least one mismanagement row enables the qualified option, selects "yes" for
            ' disclosure and sets blnAuditorObjectionYN.
            rdoAuditorsReportHmisqualifiedId.Enabled = True
            rdoAuditorsReportyesDiscloseId.Checked = True
            blnAuditorObjectionYN = True
        Else
            ' With no mismanagement row, both disclosure answers, the clear-all choice (index 0 is
            ' the blank entry) and the remarks text are reset, so no stale answer survives.
            rdoAuditorsReportnoDiscloseId.Checked = False
            rdoAuditorsReportyesDiscloseId.Checked = False
            cboAuditorsReportClearAllid.SelectedIndex = 0
            txtFinancialStatementAdequateDisclosureId.Text = ""
            rdoAuditorsReportHmisqualifiedId.Enabled = False
            blnAuditorObjectionYN = False
        End If


        If boolBeneficiariesReturn Then
            grpAuditorsReportAdequateDisclosureRemarksId.Enabled = True
            btnAuditorsReportid.Enabled = True
            ' When btnAuditorsReportAdd is set, the date is locked to the auditor-report date and
            ' cannot be changed. Otherwise it is left unchecked and editable.
            If btnAuditorsReportAdd Then
                btnAuditorsReportDateid1.Checked = True
                btnAuditorsReportDateid1.Enabled = False
                btnAuditorsReportDateid1.Value = dtpAuditorsReportDateId.Value 'date as auditor report reference date
                btnAuditorsReportDateid1.Checked = True
            Else
                btnAuditorsReportDateid1.Checked = False
                btnAuditorsReportDateid1.Enabled = True
            End If

            blnAccountAuditEmphasisYN = True

        Else

            ' With no disclosures row, the small-company answers are cleared, the remarks group is
            ' disabled and the date is reset to the current time and unchecked.
            rdoStatementOfAccountAuditForSmallCompaniesYes.Checked = False
            rdoStatementOfAccountAuditForSmallCompaniesNo.Checked = False
            grpAuditorsReportAdequateDisclosureRemarksId.Enabled = False
            btnAuditorsReportid.Enabled = False
            btnAuditorsReportDateid1.Value = Date.Now
            btnAuditorsReportDateid1.Checked = False
            btnAuditorsReportDateid1.Enabled = True

            blnAccountAuditEmphasisYN = False
        End If
    End Sub

    ''' <summary>
    ''' Macro click event for Details_Of_Agreement_NumGrid1 add button
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Details_Of_Agreement_NumGrid1_AddButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd14.Click
        Dim blnNewAgreementInstance As Boolean
        Dim MsgString As DialogResult
        ' A new agreement is refused while the agreement grid has no rows.
        If Details_Of_Agreement_NumGrid1.Items.Count = 0 Then
            MsgString = MessageBox.Show("You do not have any related party hence you can not add any agreement.", MSG_GBL_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Dim retur As Boolean = Details_Of_Agreement_NumGrid1.Focus()
            Exit Sub
        End If

        ' As with the auditor grid, a new row gets ID 0 and index equal to the row count. No
        ' controls are recomputed afterwards.
        Dim frm As New frm_Form23_DetailsOfAgreement
        blnNewAgreementInstance = True
        frm.Sendoption("Details of material related party agreements", 0, Details_Of_Agreement_NumGrid1.Items.Count, blnNewAgreementInstance, iForm23ID)
        Dim dr As DialogResult = frm.ShowDialog()
    End Sub

    Private Sub Details_Of_Agreement_NumGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Details_Of_Agreement_NumGrid1.KeyDown
        Dim arrTableDeletedRows As ArrayList
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            Details_Of_Agreement_NumGrid1_EditButtonClick()
        End If
        If e.KeyCode = Keys.Delete And e.Control Then
            If MessageBox.Show("Are you sure you want to delete all rows from table?", MSG_GBL_TITLE, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' The deleted-ID list is recreated on each confirmed Ctrl+Delete, so IDs gathered
                ' by an earlier delete are replaced.
                arrTableDeletedRows = New ArrayList
                ' Selected items are visited from last to first, so removing one does not shift
                ' the positions still to be visited. Only rows with a positive stored ID are
                ' recorded.
                For i As Integer = Details_Of_Agreement_NumGrid1.SelectedItems.Count - 1 To 0 Step -1
                    If CDbl(Details_Of_Agreement_NumGrid1.SelectedItems(i).SubItems(0).Text) > 0 Then
                        arrTableDeletedRows.Add(Details_Of_Agreement_NumGrid1.SelectedItems(i).SubItems(0).Text)
                    End If
                    Details_Of_Agreement_NumGrid1.SelectedItems(i).Remove()
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Macro double click event for Details_Of_Agreement_NumGrid1
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Details_Of_Agreement_NumGrid1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Details_Of_Agreement_NumGrid1.MouseDoubleClick
        Details_Of_Agreement_NumGrid1_EditButtonClick()
    End Sub

    ''' <summary>
    ''' Macro edit button manupulation method for Details_Of_Agreement_NumGrid1
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Details_Of_Agreement_NumGrid1_EditButtonClick()
        Dim blnNewAgreementInstance As Boolean
        Dim frm As New frm_Form23_DetailsOfAgreement
        blnNewAgreementInstance = False
        ' The dialog is shown only when a row is selected, and the row's stored ID and current
        ' index are passed to it.
        If (Details_Of_Agreement_NumGrid1.SelectedItems.Count > 0) Then
            frm.Sendoption("Details of material related party agreements", CInt(Val(Details_Of_Agreement_NumGrid1.SelectedItems(0).SubItems(0).Text)), Details_Of_Agreement_NumGrid1.SelectedItems(0).Index, blnNewAgreementInstance, iForm23ID)
            Dim dr As DialogResult = frm.ShowDialog()
        End If
    End Sub

    Private Sub cmdClose1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose1.Click
        Me.Close()
    End Sub

    Private Sub frm_Form23_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape closes the form in the same way as the Close button.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_Form23_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form always opens maximized.
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Checkbox events manupulation of 
    ''' the related parties q.12
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chbchkIsEnableDropDownonYES_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbchkIsEnableDropDownonYES.CheckedChanged
        ' Checking the box locks the agreement grid and its Add button; unchecking unlocks both.
        If chbchkIsEnableDropDownonYES.Checked = True Then
            Details_Of_Agreement_NumGrid1.Enabled = False
            btnAdd14.Enabled = False
        Else
            Details_Of_Agreement_NumGrid1.Enabled = True
            btnAdd14.Enabled = True
        End If
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' SaveForm runs only when ValidateForm returns True; a failed validation leaves the form
        ' open with no save.
        If ValidateForm() Then
            SaveForm()
        End If
    End Sub
End Class
