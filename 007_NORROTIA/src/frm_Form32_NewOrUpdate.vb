Imports W23ACEntity
Imports W23ACBLL
Imports WebControlCS
Imports System.Data.DataRow
Imports System.Data.DataSet

''' <summary>
''' Lists the statement files for the current period and lets the user open the selected file or a
''' blank one in the editor, or delete a file. The list is filled from a BackgroundWorker started on
''' Load. That worker marshals the actual load back onto the UI thread. Opening a file replaces the
''' shared editor form and closes this dialog. Deleting a file reloads the list in place.
''' </summary>
Public Class frm_Form32_NewOrUpdate
    ''===================== Properties ============================================= 
    Private fn_loadperiodcontrols As DataSet = New DataSet
    ''' <summary>
    ''' Holds the DataSet from the latest GetData call; it is replaced on every reload.
    ''' </summary>
    Private fn_loadmonth As DataSet = New DataSet
    Private FN_Periodid As Integer
    Private form32bll As Form32_BLL
    Private strWorkingDate As String
    Private frmform32 As frm_Form32 = New frm_Form32
    Private waitform As frm_wait
    Private webex As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' A parameterless delegate, so that LoadLVW can be passed to Invoke or BeginInvoke.
    ''' </summary>
    Private Delegate Sub DelDoPercentageThing()
    '''''=============================================== Methods ======================================================

    Private Sub LoadLVW()

        ' A new wait form is created on each call, because the previous one was disposed at the
        ' end of the last call.
        waitform = New frm_wait
        waitform.Show()
        ' DoEvents lets the wait form paint before the synchronous load below blocks the UI
        ' thread.
        Application.DoEvents()

        ' Runs on the UI thread, because it rebuilds ListView items.
        lvw_Form32_Data_Load()

        waitform.Hide()
        ' Disposing the wait form after hiding it releases it for good, so it is never reused.
        waitform.Dispose()
        Application.DoEvents()




    End Sub
    Private Sub lvw_Form32_Data_Load()
        Dim item As ListViewItem
        Dim dr As DataRow


        ' Clearing first stops a reload after a delete from duplicating rows.
        Me.lvw_Form32_Data.Items.Clear()

        ''' load data
        form32bll = New Form32_BLL
        ' Fetches all data for the global period ID and working date, using a new BLL object that
        ' is dropped right after the call.
        fn_loadperiodcontrols = form32bll.GetData(GV_XBRLPeriodID, GV_str_Workingdate)
        form32bll = Nothing

        ' Tables(name) returns Nothing when the DataSet has no table of that name, so a missing
        ' table leaves the list empty.
        If Not fn_loadperiodcontrols.Tables(TableNames.Taqaguf_IE_ActualFile) Is Nothing Then
            If fn_loadperiodcontrols.Tables(TableNames.Taqaguf_IE_ActualFile).Rows.Count > 0 Then
                For Each dr In fn_loadperiodcontrols.Tables(TableNames.Taqaguf_IE_ActualFile).Rows
                    ' The first column holds the file ID. The two SubItems added below become
                    ' columns two and three, so SubItems(2) is the date column.
                    item = Me.lvw_Form32_Data.Items.Add(NZ(dr(taf_IE_ActualFileFields2.I_ActualFileID)))
                    ' IIf evaluates both branches before it chooses one, so check_negative_array
                    ' runs even when the empty string is used.
                    item.SubItems.Add(IIf(NZ(dr(taf_IE_ActualFileFields2.I_FileOriginalName)).ToString().Length > 0, NZ(UtilHelper.check_negative_array(dr(taf_IE_ActualFileFields2.I_FileOriginalName))), ""))
                    item.SubItems.Add(NZ(dr(taf_IE_ActualFileFields2.Dt_FileDate)))

                Next
            End If
        End If

        ' Called after all rows are added, so it applies to the whole filled list.
        check_RTLListview(Me.lvw_Form32_Data)


    End Sub

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        ' The Update button, a double-click on the list and F4 in the list all lead to the same
        ' Update routine.
        Update()
    End Sub
    ''' <summary>
    ''' Purpose: open new record
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>Access Level: Private
    '''Called By: click event
    '''Parameters:
    '''Sender As System.Object
    '''E As System.EventArgs
    '''Returns:
    '''Error references:
    '''Revision History
    '''1.0</remarks>
    Private Sub btn_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_New.Click
        new_record()
    End Sub

    Private Sub close_form(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Purpose: open old record
    '''Details: open record for spacific file "if changed"
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>Access Level: Private
    '''Called By: LVW_DOUBLECLICK
    '''Parameters:
    '''Sender As System.Object
    '''E As System.Windows.Forms.MouseEventArgs
    '''Returns:
    '''Error references:
    '''Revision History
    '''1.0</remarks>
    Private Sub renttaxinfo_load(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_Form32_Data.MouseDoubleClick
        Update()
    End Sub

    ''' <summary>
    ''' Purpose: close the form
    '''Details: close the form when F4 is pressed
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>Access Level: Private
    '''Called By: KeyDown event
    '''Parameters:
    '''Sender As System.Object
    '''E As System.Windows.Forms.KeyEventArgs
    '''Returns:
    '''Error references:
    '''Revision History
    '''1.0</remarks>
    Private Sub renttaxinfo_load(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview is enabled in the designer, so this form-level handler sees F4 before the
        ' list's own KeyDown handler.
        If e.KeyCode = Keys.F4 Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Purpose: open page for update unit
    ''' </summary>
    ''' <remarks>Access Level: Private
    '''Called By: Load events 
    '''Parameters:
    '''None
    '''Returns:
    '''Error references:
    '''Revision History
    '''1.0</remarks>
    Private Sub Update()
        Dim GV_frmForm32 As frm_Form32
        ' The dialog is hidden while the wait form shows. It reappears only on the no-selection
        ' path.
        waitform = New frm_wait
        Me.Hide()
        waitform.Show()
        Application.DoEvents()

        ' MultiSelect is off, so at most one item is selected and item 0 is the only choice.
        If Me.lvw_Form32_Data.SelectedItems.Count > 0 Then


            ' Replaces the global editor form, so any code that holds GV_frmForm32 now sees this
            ' new instance.
            GV_frmForm32 = New frm_Form32()
            ' Val reads the leading numeric part of the first (ID) column's text, and returns 0 if
            ' there is none.
            GV_frmForm32.Sendoption(TableNames.Taqaguf_IE_ActualFile, Val(Me.lvw_Form32_Data.SelectedItems(0).SubItems(0).Text))
            ' Making the editor an MDI child keeps it inside the main window rather than as a
            ' separate top-level form.
            GV_frmForm32.MdiParent = GV_mdiMain
            ' The dialog closes before the editor is shown, so this dialog is gone once the editor
            ' is displayed.
            Me.Close()
            GV_frmForm32.Show()

            ''''close waitform
            waitform.Dispose()
            Application.DoEvents()
        Else
            ' The error box is modal, so the wait form stays up until the user dismisses it.
            Dim answer As DialogResult = MessageBox.Show("يرجى تحديد سجل أولا .", GV_Msgboxsystemname, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ''''close waitform
            waitform.Dispose()
            Application.DoEvents()
            ' Brings back the dialog that was hidden at the start, so the user can pick a row.
            Me.Show()
        End If
    End Sub

    ''' <summary>
    ''' Purpose: open page for new records
    ''' </summary>
    ''' <remarks>Access Level: Private
    '''Called By: Click event
    '''Parameters:
    '''None
    '''Returns:
    '''Error references:
    '''Revision History
    '''1.0</remarks>
    Private Sub new_record()
        Dim GV_frmForm32 As frm_Form32

        ' Follows the same hide, wait, open and close sequence as Update, but needs no selection.
        waitform = New frm_wait
        Me.Hide()
        waitform.Show()
        Application.DoEvents()

        GV_frmForm32 = New frm_Form32()
        ' Passes 0 in the place where Update passes the value from the selected row.
        GV_frmForm32.Sendoption(TableNames.Taqaguf_IE_ActualFile, 0)
        GV_frmForm32.MdiParent = GV_mdiMain
        Me.Close()
        GV_frmForm32.Show()


        ''''close waitform
        waitform.Dispose()
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Purpose: load data in background
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>Access Level: Private
    '''Called By: Dowork
    '''Parameters:
    '''Sender As System.Object
    '''E As System.ComponentModel.DoWorkEventArgs
    '''Returns:
    '''Error references:
    '''Revision History
    '''1.0</remarks>
    Private Sub bkw_loaddata_DoWork(ByVal sender As System.Object, _
                                    ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_loaddata.DoWork

        ' Returns without loading if cancellation was requested before the work began.
        If bkw_loaddata.CancellationPending Then Exit Sub
        ' DoWork runs on a worker thread, so InvokeRequired is true there. Invoke then runs
        ' LoadLVW on the UI thread and blocks the worker until it finishes.
        If Me.InvokeRequired Then Me.Invoke(New DelDoPercentageThing(AddressOf LoadLVW)) _
            Else Dim S As System.IAsyncResult = Me.BeginInvoke(New DelDoPercentageThing(AddressOf LoadLVW))

    End Sub

    Private Sub frm_Form32_frm_Form32_mdiParent_Load(ByVal senderCash_flow_mysetting As Object, ByVal eCash_flow_mysetting As System.EventArgs) Handles MyBase.Load
        ' The list is filled after Load returns, so the form appears first and is populated once
        ' the marshalled load runs.
        Me.bkw_loaddata.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Purpose: list keys function
    '''Details: Delete key deletes the selected record, F4 opens it for update
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>Access Level: Private
    '''Called By: KeyDown event
    '''Parameters:
    '''Sender As System.Object
    '''E As System.Windows.Forms.KeyEventArgs
    '''Returns:
    '''Error references:
    '''Revision History
    '''1.0</remarks>
    Private Sub lvw_Form32_Data_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_Form32_Data.KeyDown
        Dim URES As Integer

        If e.KeyCode = Keys.Delete Then
            If Me.lvw_Form32_Data.SelectedItems.Count > 0 Then
                ' The ID for deletion is taken from the first column. CInt throws if NZ returns
                ' text that is not numeric.
                URES = CInt(NZ(Me.lvw_Form32_Data.SelectedItems(0).SubItems(0).Text))
                ' The default button is Button2 (No), so pressing Enter on the prompt does not
                ' delete.
                Dim answer = MessageBox.Show(SystemSureDeleteMsg, GV_Msgboxsystemname, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = Windows.Forms.DialogResult.Yes Then
                    ' The delete runs only when the ID is positive. For any other value the
                    ' confirmed prompt has no effect on the data.
                    If URES > 0 Then
                        waitform = New frm_wait
                        waitform.Show()
                        Application.DoEvents()
                        form32bll = New Form32_BLL
                        webex = BrasatiaException.BrasatiaException.getNewObject()

                        ' DeleteRec receives the ID, the global period and a fresh exception
                        ' holder. A True result means the row was deleted.
                        If form32bll.DeleteRec(URES, GV_XBRLPeriodID, webex) Then
                            ' LoadLVW shows and disposes its own wait form, separate from the one
                            ' opened above.
                            waitform.Dispose()
                            LoadLVW()
                            MessageBox.Show(SystemSucessDeleteMsg, GV_Msgboxsystemname, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        Else
                            ' This path is taken whenever DeleteRec returns False.
                            Dim answerrr = MessageBox.Show(SystemUnconnectedtoserverMsg, GV_Msgboxsystemname, MessageBoxButtons.RetryCancel, MessageBoxIcon.Question)

                        End If

                    End If
                    waitform.Dispose()
                    Application.DoEvents()
                End If

            End If
        ElseIf e.KeyCode = Keys.F4 Then
            ' This wait form stays open while Update runs, and Update creates its own wait form on
            ' top of it.
            Dim keyWait As frm_wait = New frm_wait
            keyWait.Show()
            Application.DoEvents()

            Update()
            keyWait.Dispose()
            Application.DoEvents()

        End If
    End Sub

End Class
