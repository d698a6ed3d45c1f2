Public Class Frm_RestoreDeleteComp
#Region "     Variable Decalaration "
    ''' <summary>
    ''' Created anew on each RestoreCompany call and disposed there once both datasets are loaded.
    ''' </summary>
    Private objBackupBLL As W23ACBLL.BackUp_BLL
    Private objRestoreBLL As W23ACBLL.BackUp_BLL
    Private dsCompany As DataSet
    ''' <summary>
    ''' Holds the companymaster rows that changemultiselect splits between the two lists; it is
    ''' replaced on every reload.
    ''' </summary>
    Private dsRestoreCompany As DataSet
    Private objException As BrasatiaException.BrasatiaException
    ''''''''#######''changes for advancebalance
    Private objBackupRestoreBLL As W23ACBLL.Backup_Restore_BLL

#End Region

#Region "------------Issue:dynamically Sending Options---------- "
    Public Sub SendOption()
        objEve.SendOptions(Me)
    End Sub
#End Region
#Region "     Function:Privage Sub "
    ''' <summary>
    ''' Reloads both datasets through a fresh BackUp_BLL, then rebuilds the lists. It runs at load
    ''' through the background worker and again after a successful restore, so the lists show the
    ''' state after the restore.
    ''' </summary>
    Private Sub RestoreCompany()
        objBackupBLL = New W23ACBLL.BackUp_BLL
        dsRestoreCompany = objBackupBLL.LoadRestorecompany()
        dsCompany = objBackupBLL.RestoreCompany()
        objBackupBLL.Dispose()
        changemultiselect()
    End Sub

    ''' <summary>
    ''' Rows with restore = 0 go to the checkable list_vieewRestore and rows with restore = 1 go to
    ''' lstview; rows with any other value appear in neither. Both lists are cleared first so a
    ''' reload does not duplicate items, but if the dataset is Nothing they keep their old contents.
    ''' Columns are decrypted F_C_U, decrypted f_descriptio, then plain description.
    ''' </summary>
    Private Sub changemultiselect()
        Dim lstviewitem As ListViewItem
        If Not dsRestoreCompany Is Nothing Then
            Me.list_vieewRestore.Items.Clear()
            Me.lstview.Items.Clear()
            If dsRestoreCompany.Tables(0).Rows.Count > 0 Then
                For Each row As DataRow In dsRestoreCompany.Tables("companymaster").Rows
                    If row("restore") = 0 Then
                        lstviewitem = Me.list_vieewRestore.Items.Add(objEve.DecryptQueryString(row("F_C_U"), "DECRYPT_KEY_PLACEHOLDER"))
                        lstviewitem.SubItems.Add(objEve.DecryptQueryString(row("f_descriptio"), "DECRYPT_KEY_PLACEHOLDER"))
                        lstviewitem.SubItems.Add(row("description"))
                    ElseIf row("restore") = 1 Then
                        lstviewitem = Me.lstview.Items.Add(objEve.DecryptQueryString(row("F_C_U"), "DECRYPT_KEY_PLACEHOLDER"))
                        lstviewitem.SubItems.Add(objEve.DecryptQueryString(row("f_descriptio"), "DECRYPT_KEY_PLACEHOLDER"))
                        lstviewitem.SubItems.Add(row("description"))
                    End If
                Next
            End If
        End If

    End Sub

#Region "Function for Retstore company Delete"

    ''' <summary>
    ''' Builds one LIKE query over user tables from the checked items and passes it to
    ''' RestoreDeletedComp. For example, two items whose first column is A and B give "...
    ''' where name like '%A%' or  name like '%B%' order by name".
    ''' </summary>
    Private Function RestoreDeleteComp() As String
        Me.Cursor = Cursors.WaitCursor
        Dim qr As String = ""
        Dim returnval As String
        Dim srno As Int32 = 0
        Dim command As String = ""
        objRestoreBLL = New W23ACBLL.BackUp_BLL
        objException = BrasatiaException.BrasatiaException.getObject

        command = "SELECT * from (select * from Sysobjects Where xtype='U') where name like '%"

        For Each itm As ListViewItem In list_vieewRestore.CheckedItems
            ' srno separates the first item, which completes the opening pattern, from later ones,
            ' which each add an OR clause.
            If srno = 0 Then
                command = command & itm.SubItems(0).Text

            Else
                command = command & "%' or  name like '%" & itm.SubItems(0).Text

            End If
            srno = srno + 1
        Next
        command = command & "%' order by name "
        ' A positive count reloads both lists before the message is shown; the cursor is reset on
        ' both branches.
        Dim restoredCount = objRestoreBLL.RestoreDeletedComp(command)
        objRestoreBLL.Dispose()
        If restoredCount > 0 Then
            RestoreCompany()
            Me.Cursor = Cursors.Default

            MessageBox.Show("Restoration of Delete company is completed.", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Me.Cursor = Cursors.Default
            Dim vasdas As DialogResult = MessageBox.Show("No Company Deleted between this period", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Return returnval
    End Function

#End Region
#End Region
#Region "     Event : Form Load "
    Private Sub Frm_RestoreDeleteComp_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Overrides the Maximized state set in the designer.
        Me.WindowState = FormWindowState.Normal
        ' DoWork marshals RestoreCompany back to the UI thread, so the lists are filled on that
        ' thread after Load returns.
        BackgroundWorker1.RunWorkerAsync()
    End Sub
#End Region
#Region "     Event : Close "
    Private Sub Btn_Close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub
#End Region
#Region "Event: Delete  company "
    Private Sub btn_DeleteComp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_DeleteComp.Click

        ' Restoring needs at least one checked item and a Yes answer; choosing No does nothing.
        If list_vieewRestore.CheckedItems.Count > 0 Then
            Dim vasdas As DialogResult = MessageBox.Show("Are You Sure You Want To Restore?", msgTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            Select Case vasdas
                Case DialogResult.Yes

                    Try
                        RestoreDeleteComp()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        Me.Cursor = Cursors.Default
                    End Try
            End Select
        Else
            MessageBox.Show("Your have not selected any company", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

#End Region
#Region "----KeyAlt+C---"

    ''' <summary>
    ''' KeyPreview is set in the designer, so the form sees keys before the focused control. KeyCode
    ''' ignores modifiers, so Alt is checked separately and only Alt+C closes the form.
    ''' </summary>
    Private Sub Frm_RestoreDeleteComp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.C
                If e.Alt Then
                    Close()
                End If
        End Select

    End Sub
#End Region
#Region "---------Backgroundworker1"
    Private Delegate Sub WorkOnDelegateUI()
    ''' <summary>
    ''' Invoke blocks the worker until RestoreCompany finishes on the UI thread. Any exception is
    ''' caught and its message shown; the lists stay empty.
    ''' </summary>
    Private Sub Frm_RestoreDeleteComp_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            If Me.InvokeRequired Then
                Dim s As WorkOnDelegateUI = New WorkOnDelegateUI(AddressOf RestoreCompany)
                Dim m As Object = Me.Invoke(s)
            Else
                Dim d As WorkOnDelegateUI = New WorkOnDelegateUI(AddressOf RestoreCompany)
                Dim ar As IAsyncResult = Me.BeginInvoke(d)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
#End Region


End Class
