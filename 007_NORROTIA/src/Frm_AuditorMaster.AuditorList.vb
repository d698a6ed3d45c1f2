Imports BrasatiaException
Imports CS_WebUtil
Partial Public Class Frm_AuditorMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Progress form shown by DoSomethingOnUI while lists load; AddNew also closes it in both of
    ''' its outcomes, before its message box appears.
    ''' </summary>
    Private wait As frm_wait
    ''' <summary>
    ''' A fresh object is taken before each save or delete; on a failed Update its DatabaseError
    ''' text is what the user sees.
    ''' </summary>
    Private Effect As BrasatiaException.BrasatiaException
    Private Auditor As W23ACBLL.AuditorMaster
    ''' <summary>
    ''' Zero marks a new auditor: TextBox1_TextChanged copies the name into the display name only
    ''' while this is 0, and AddNew sends it as the record ID.
    ''' </summary>
    Private AuditorId As Integer
    ''' <summary>
    ''' Set from the first address row in FillAuditor and sent back by AddNew, so a save goes to the
    ''' same address row that was loaded.
    ''' </summary>
    Private AddressAuditorID As Integer
    Private DistrictName As String
    ''' <summary>
    ''' Queried by FillDistrict; while this is Nothing the district list stays empty.
    ''' </summary>
    Private AddressDistrict As DataSet
    Private UpdateRecord As Boolean
    ''' <summary>
    ''' Compared with the clicked column to decide whether a click starts a new sort or reverses the
    ''' current one.
    ''' </summary>
    Private SortingColumn As Integer

    Private Delegate Sub UIMethodInvoker()

#Region "list view"
    ''' <summary>
    ''' Only the first row of each table is read. If the auditor table is empty nothing is changed;
    ''' if only the address table is empty, the address fields keep their previous values. Category
    ''' 0 checks rdoInd, whose handler clears txtC1/txtC2 and disables GroupBox3; any other category
    ''' checks rdoCa and fills those two boxes.
    ''' </summary>
    Private Sub FillAuditor(ByVal e As DataSet)
        If e.Tables(NO_COMPANY_COLUMNS).Rows.Count > 0 Then
            TextBox1.Text = CheckNull(e.Tables(NO_COMPANY_COLUMNS).Rows(0).Item(CN_COLUMNSNAME), CV_STRING)
            TextBox2.Text = CheckNull(e.Tables(NO_COMPANY_COLUMNS).Rows(0).Item(CN_DeclarationDetail), CV_STRING)
            If CheckNull(e.Tables(NO_COMPANY_COLUMNS).Rows(0).Item(CN_AuditCategory), CV_NUMBER) = 0 Then
                rdoInd.Checked = True
            Else
                rdoCa.Checked = True
                txtC1.Text = CheckNull(e.Tables(NO_COMPANY_COLUMNS).Rows(0).Item(CN_FixedAddress1), CV_STRING)
                txtC2.Text = CheckNull(e.Tables(NO_COMPANY_COLUMNS).Rows(0).Item(CN_FixedAddress2), CV_STRING)
            End If
            txtM.Text = CheckNull(e.Tables(NO_COMPANY_COLUMNS).Rows(0).Item(CN_MembershipNo), CV_STRING)
            txtP1.Text = CheckNull(e.Tables(NO_COMPANY_COLUMNS).Rows(0).Item("PanNo"), CV_STRING)

            If e.Tables(C_AUDITORLIST).Rows.Count > 0 Then
                AddressAuditorID = CheckNull(e.Tables(C_AUDITORLIST).Rows(0).Item(CN_ID), CV_NUMBER)
                txtL11.Text = CheckNull(e.Tables(C_AUDITORLIST).Rows(0).Item(CN_Line1), CV_STRING)
                txtL12.Text = CheckNull(e.Tables(C_AUDITORLIST).Rows(0).Item(CN_Line2), CV_STRING)
                txtL14.Text = CheckNull(e.Tables(C_AUDITORLIST).Rows(0).Item(CN_City), CV_STRING)
                txtL15.Text = CheckNull(e.Tables(C_AUDITORLIST).Rows(0).Item(CN_EmailID), CV_STRING)
                txtL16.Text = CheckNull(e.Tables(C_AUDITORLIST).Rows(0).Item(CN_Phone), CV_STRING)
                txtL13.Text = CheckNull(e.Tables(C_AUDITORLIST).Rows(0).Item(CN_Pin), CV_STRING)
                ' Country id 1 takes its state name by looking up the state id. Any other country
                ' shows its country name and keeps the state as free text, matching the two
                ' branches AddNew uses when saving.
                If (CheckNull(e.Tables(C_AUDITORLIST).Rows(0).Item(CN_Countryid), CV_NUMBER) = 1) Then
                    cboS1.SelectedIndex = 0
                    cboA10.Text = FillName_Of_M_StateID(CInt(CheckNull(e.Tables(C_AUDITORLIST).Rows(0).Item(CN_Stateid), CV_NUMBER)))
                Else
                    cboS1.Text = FillName_Of_M_CountryID(CInt(CheckNull(e.Tables(C_AUDITORLIST).Rows(0).Item(CN_Countryid), CV_NUMBER)))
                    cboA10.Text = CheckNull(e.Tables(C_AUDITORLIST).Rows(0).Item(CN_StateDetail), CV_STRING)
                End If
                ' District text is assigned after the state combo, whose SelectedIndexChanged
                ' handler rebuilds cboL1's items.
                cboL1.Text = CheckNull(e.Tables(C_AUDITORLIST).Rows(0).Item(CN_District), CV_STRING)
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Copies the screen into a new business object: auditor fields first (AddAuditorList), then
    ''' address fields (AddAuditorAdress), and finally one Update call with the maker id. On success
    ''' the screen is cleared, the list reloaded and the button caption and UpdateRecord reset. On
    ''' failure the entered data stays on screen.
    ''' </summary>
    Private Sub AddNew()
        Effect = BrasatiaException.BrasatiaException.getNewObject
        Auditor = New W23ACBLL.AuditorMaster
        With Auditor
            .Data_AuditMaster.ID = AuditorId
            .Data_AuditMaster.AuditorName = TextBox1.Text
            .Data_AuditMaster.DisplayName = TextBox2.Text
            ' Chartered-type auditors are saved as category 1 together with the two C fields;
            ' individuals are saved as category 0 without them, mirroring FillAuditor's check on
            ' category 0.
            If rdoCa.Checked Then
                .Data_AuditMaster.Auditorcategory = 1
                .Data_AuditMaster.Auditorcategory = 1
                .Data_AuditMaster.FlagC1 = txtC1.Text
                .Data_AuditMaster.FlagC2 = txtC2.Text
            Else
                .Data_AuditMaster.Auditorcategory = 0
            End If
            .Data_AuditMaster.MembershipNum = txtM.Text
            .Data_AuditMaster.PAN = txtP1.Text
            .AddAuditorList()
            .Data_AddressAuditor.Id = AddressAuditorID
            .Data_AddressAuditor.Line1 = txtL11.Text
            .Data_AddressAuditor.Line2 = txtL12.Text
            .Data_AddressAuditor.Pin = txtL13.Text
            .Data_AddressAuditor.City = txtL14.Text
            .Data_AddressAuditor.email = txtL15.Text
            .Data_AddressAuditor.District = cboL1.Text
            .Data_AddressAuditor.Phone = txtL16.Text
            ' The country's ItemData decides the state form: value 1 sends the selected state's
            ' ItemData as StateId; any other value sends StateId 0 and the trimmed typed text as
            ' StateDetail.
            If (CheckNull(cboS1.ItemData(cboS1.SelectedIndex), CV_NUMBER) = 1) Then
                .Data_AddressAuditor.StateId = CheckNull(cboA10.ItemData(cboA10.SelectedIndex), CV_NUMBER)
                .Data_AddressAuditor.CountryID = CheckNull(cboS1.ItemData(cboS1.SelectedIndex), CV_NUMBER)
            Else
                .Data_AddressAuditor.StateId = 0
                .Data_AddressAuditor.StateDetail = cboA10.Text.Trim
                .Data_AddressAuditor.CountryID = CheckNull(cboS1.ItemData(cboS1.SelectedIndex), CV_NUMBER)
            End If
            .AddAuditorAdress()
            If (.Update(GLB_MASTER_MAKER_ID, Effect)) Then
                Dof_Clear_Your_ScreenData()
                wait.Close()
                Panel_Load_DataBinding_DDL_LL()
                cmdSubmit.Text = MSG_6046
                UpdateRecord = False
                Dim obj As DialogResult = MessageBox.Show(MSG_MDI_ADDING_AUDITORLIST, GLB_MESSAGE_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                wait.Close()
                Dim obj As DialogResult = MessageBox.Show(Effect.DatabaseError, GLB_MESSAGE_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        End With
    End Sub

    ''' <summary>
    ''' Deletes the first selected list row after a Yes/No prompt that defaults to No. Only a True
    ''' result from Delete clears the form, reloads the list and reports success. With no selection,
    ''' an information message is shown instead.
    ''' </summary>
    Private Sub DeleteRecord()
        Effect = BrasatiaException.BrasatiaException.getNewObject
        Try
            If (ListView1.SelectedItems.Count > 0) Then
                Dim obj As Object = New W23ACBLL.AuditorMaster
                ' The record id is read from the row's second column, not from the item text.
                Dim Id As Integer = CInt(CheckNull(ListView1.SelectedItems(0).SubItems(1).Text, CV_NUMBER))
                Dim ans As DialogResult = MessageBox.Show(MSG_AUDITOR_TEXTDEL, GLB_MESSAGE_TITLE, MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)
                If ans = DialogResult.Yes Then
                    Select Case obj.Delete(Id, GLB_MASTER_MAKER_ID)
                        Case True
                            Dof_Clear_Your_ScreenData()
                            Panel_Load_DataBinding_DDL_LL()
                            obj = Nothing
                            UpdateRecord = False
                            Dim obj1 As DialogResult = MessageBox.Show(MSG_AUDITOR_DELETE, GLB_MESSAGE_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Select
                End If
            Else
                MessageBox.Show(MSG_U00040, GLB_MESSAGE_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, GLB_MESSAGE_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        DeleteRecord()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If (AuditorId = 0) Then
            TextBox2.Text = TextBox1.Text
        End If
    End Sub

    ''' <summary>
    ''' The context menu opens at the click point. Its Delete item calls the same DeleteRecord as
    ''' the cmd_Delete button.
    ''' </summary>
    Private Sub ListView1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseClick
        If (e.Button = MouseButtons.Right) Then
            ContextMenuStrip1.Show(ListView1, e.Location)
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Delete.Click
        DeleteRecord()

    End Sub

    ''' <summary>
    ''' The form is maximized first. All data loading is then handed to the background worker, so
    ''' the window can appear before the lists are filled.
    ''' </summary>
    Private Sub Frm_AuditorMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        BackgroundWorker1.RunWorkerAsync()
    End Sub


    ''' <summary>
    ''' Runs on the UI thread. DoEvents after Show lets the wait form paint before the loading calls
    ''' hold the thread. The form is then closed and disposed once both loads return.
    ''' </summary>
    Private Sub DoSomethingOnUI()
        wait = New frm_wait()
        wait.Show()
        Application.DoEvents()
        LoadAddressData()
        Panel_Load_DataBinding_DDL_LL()
        wait.Close()
        Application.DoEvents()
        wait.Dispose()

        Application.DoEvents()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        If Me.InvokeRequired Then
            ' Invoke blocks the worker thread until DoSomethingOnUI finishes, so the worker stays
            ' busy for the whole load.
            Dim result As Object = Me.Invoke(New UIMethodInvoker(AddressOf DoSomethingOnUI))
        Else
            ' BeginInvoke marshals the call to the main window and does
            ' not wait for the method to return.
            Dim ar = Me.BeginInvoke(New UIMethodInvoker(AddressOf DoSomethingOnUI))

        End If
    End Sub

    Private Sub Frm_AuditorMaster_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If BackgroundWorker1.IsBusy Then
            ' Notify the worker thread that a cancel has been requested.
            BackgroundWorker1.CancelAsync()
        End If
    End Sub

    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown

        If e.KeyCode = Keys.Enter Then
            ShowRecord()

        End If

    End Sub


    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick

        ' Create a comparer to sort the ListView.
        Dim lvw_column_sorter As ListViewColumnSorter

        ' See if this list is already equipped with a ColumnSorter.
        If (ListView1.ListViewItemSorter Is Nothing) Then
            lvw_column_sorter = New ListViewColumnSorter()
        Else
            ' Get the existing comparer.
            lvw_column_sorter = CType(ListView1.ListViewItemSorter, ListViewColumnSorter)
        End If

        ' A new column is set descending, so the toggle below sorts it ascending.
        If e.Column <> SortingColumn Then
            ListView1.Sorting = SortOrder.Descending
        End If

        ' If this user clicked the column that was already sorted, reverse the sort direction.
        If (ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending) Then
            ListView1.Sorting = System.Windows.Forms.SortOrder.Descending
        Else
            ListView1.Sorting = SortOrder.Ascending
        End If

        ' SetIcons receives both the previous and the clicked column index, so the header icon can
        ' move from one to the other.
        WebLVUtil.SetIcons(ListView1, SortingColumn, e.Column)
        ' This is the number of the column to be sorted.
        lvw_column_sorter.Set_Column1(e.Column)
        ' Perform the sort with these new sort options.
        ListView1.ListViewItemSorter = lvw_column_sorter
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            ShowRecord()
        End If
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        Dof_Clear_Your_ScreenData()
    End Sub

    ''' <summary>
    ''' Switching to an individual auditor empties both C fields and disables their group. Switching
    ''' back with rdoCa only re-enables the group and restores no text.
    ''' </summary>
    Private Sub rdoInd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoInd.CheckedChanged
        If (rdoInd.Checked) Then
            txtC2.Text = ""
            txtC1.Text = ""
            GroupBox3.Enabled = False
        End If
    End Sub

    Private Sub rdoCa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoCa.CheckedChanged
        GroupBox3.Enabled = True
    End Sub

    ''' <summary>
    ''' The auditor list dialog is modal. The worker is restarted only after it closes, reloading
    ''' the screen's lists; RunWorkerAsync requires that the worker is no longer busy.
    ''' </summary>
    Private Sub cmdAuditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAuditor.Click
        Dim frm As frm_AuditorList = New frm_AuditorList
        frm.ShowDialog()
        frm = Nothing
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub cmdWatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWatch.Click
        ' The video form opens as a non-modal MDI child, told which video to play through
        ' SendOption before Show.
        Dim frm As frm_Vedio = New frm_Vedio
        frm.MdiParent = GLB_MDI_PARENT
        frm.SendOption(MSG_AUDITOR_MASTER_VIDEO)
        frm.Show()
    End Sub

    Private Sub cboA10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboA10.SelectedIndexChanged
        ' Index 0 never loads districts. For index n the state name is read from ItemData1 at n-1,
        ' e.g. selecting index 3 reads entry 2.
        If (cboA10.SelectedIndex > 0) Then
            DistrictName = cboA10.ItemData1(cboA10.SelectedIndex - 1)
            If DistrictName.Length > 0 Then
                FillDistrict(DistrictName)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the district combo from rows whose statename equals Name. Single quotes are doubled
    ''' for the DataTable filter, e.g. O'Neil becomes statename='O''Neil'. All three lists are
    ''' cleared first, so a state with no matching rows leaves the combo empty.
    ''' </summary>
    Private Sub FillDistrict(ByVal Name As String)
        cboL1.Items.Clear()
        cboL1.ItemData.Clear()
        cboL1.ItemData1.Clear()
        If (AddressDistrict IsNot Nothing) Then
            If (AddressDistrict.Tables(UD_Amount_Table) IsNot Nothing) Then
                Dim row As DataRow
                Dim rows() As DataRow
                Dim i As Integer
                rows = AddressDistrict.Tables(UD_Amount_Table).Select("statename='" & Replace(Name, "'", "''") & "'")
                For i = 0 To rows.Length - 1
                    row = rows(i)
                    cboL1.Items.Add(CheckNull(row.Item(CN_District), CV_STRING))
                    ' Each district's id is kept in ItemData1 at the same index as its name in
                    ' Items.
                    cboL1.ItemData1.Add(CheckNull(row.Item(CD_DistructID), CV_NUMBER))
                Next
            End If
        End If
    End Sub

End Class
