Imports W23ACBLL
Imports WebControlCS

''' <summary>
''' Runs the duplicate-certificate register screen. A date range, picked on the form or passed in
''' through sendoption, is turned into numbers, and the business layer returns a DataSet for that
''' range, which AddMasterData copies into the grid cell by cell. Saving first runs
''' Check_Date_Range1, then GetGridData hands every row to a fresh business object before one Insert
''' call, and the grid is then reloaded from the returned data. Reason and remark text live in the
''' Tag of cells 12 and 16, while their Value shows only a label. The range fields are shared by
''' loading, start-up and the Excel report, and trw_Remark_row carries the last clicked row to the
''' context-menu actions.
''' </summary>
Public Class Register_SH_2
    ''' <summary>
    ''' Wait window shown during loads, saves and deletes; a new one is created each time and
    ''' disposed afterwards.
    ''' </summary>
    Private frm As frm_wait
    Dim ainvt, ainvf As Integer
    ''' <summary>
    ''' Result of the last GetData_Form_SH2 call; AddMasterData reads its "Table" table, and while
    ''' this is Nothing the grid is only cleared.
    ''' </summary>
    Dim ld_data As DataSet
    ''' <summary>
    ''' Created fresh for each operation and set back to Nothing afterwards, so any method that uses
    ''' it must be preceded by a New.
    ''' </summary>
    Dim bll_form_SH_2 As Form_SH2_BLL
    ''' <summary>
    ''' Error holder handed to Insert and DeleteRec; its DatabaseError text is shown when a save
    ''' fails.
    ''' </summary>
    Dim ex As BrasatiaException.BrasatiaException
    Dim int_record_insert As Integer
    ''' <summary>
    ''' Overwritten by every cell click, including header clicks, which store -1; read by the
    ''' insert-row and delete-row menu handlers.
    ''' </summary>
    Dim trw_Remark_row As Integer = 483
    ''' <summary>
    ''' Range bounds as DateToNumber values, passed in the order (ai_grd_invt, ai_grd_invf) both to
    ''' GetData_Form_SH2 and to the Excel report.
    ''' </summary>
    Dim ai_grd_invt, ai_grd_invf As Integer

    ''' <summary>
    ''' dt_from goes into ai_grd_invt and dt_to into ai_grd_invf; load_window copies them into the
    ''' pickers when both are positive.
    ''' </summary>
    Public Sub sendoption(ByVal dt_from As Integer, ByVal dt_to As Integer)
        SetMdiChild(Me)
        ai_grd_invf = dt_to
        ai_grd_invt = dt_from
    End Sub

    ''' <summary>
    ''' Leaves both range fields at 0, so load_window leaves the pickers untouched.
    ''' </summary>
    Public Sub sendoption()
        SetMdiChild(Me)
    End Sub
    ''' <summary>
    ''' LoadMasterData must run before AddMasterData because it fills ld_data; DoEvents lets the
    ''' wait window paint while the UI thread is busy.
    ''' </summary>
    Private Sub Import_Data()
        frm = New frm_wait
        frm.Show()
        Application.DoEvents()
        LoadMasterData()
        AddMasterData()
        frm.Close()
        Application.DoEvents()
        frm.Dispose()
        Application.DoEvents()
    End Sub
    Public Sub LoadMasterData()
        bll_form_SH_2 = New Form_SH2_BLL
        ' The picker values count only when both boxes are ticked; otherwise the fixed bounds
        ' below are used.
        If dtp_Dated.Checked And dtp_from.Checked Then
            ai_grd_invf = Convert.ToInt32(UtilHelper.DateToNumber(dtp_Dated.Value))
            ai_grd_invt = Convert.ToInt32(UtilHelper.DateToNumber(dtp_from.Value))
        Else
            ai_grd_invf = 99999999
            ai_grd_invt = 0
        End If
        ld_data = bll_form_SH_2.GetData_Form_SH2(ai_grd_invt, ai_grd_invf, gCompanyID)
        ' Releases the business object, so a caller such as InsertData that still needs one must
        ' not rely on it after this call.
        bll_form_SH_2 = Nothing
    End Sub


    ''' <summary>
    ''' Stops at RowCount - 2 to skip the grid's empty new-entry row. Each row is copied into the
    ''' shared Data_From_SH2 object and AddFrom_SH2 is called once per row. Nothing is written until
    ''' InsertData calls Insert, and bll_form_SH_2 must already exist.
    ''' </summary>
    Private Sub GetGridData()
        For ai_loopCount As Integer = 0 To Me.grd__reg_FormSH2.RowCount - 2

            bll_form_SH_2.Data_From_SH2.Id = ATOSNULL(Me.grd__reg_FormSH2.Rows(ai_loopCount).Cells(0).Value, "n")
            bll_form_SH_2.Data_From_SH2.S_No = ATOSNULL(Me.grd__reg_FormSH2.Rows(ai_loopCount).Cells(1).Value, "n")
            bll_form_SH_2.Data_From_SH2.Folio_No = ATOSNULL(Me.grd__reg_FormSH2.Rows(ai_loopCount).Cells(2).Value, "c")
            bll_form_SH_2.Data_From_SH2.P_Name = ATOSNULL(Me.grd__reg_FormSH2.Rows(ai_loopCount).Cells(3).Value, "c")
            ' The issue date comes from the calendar column through CDate; unlike columns 6 and
            ' 11, it has no blank fallback.
            bll_form_SH_2.Data_From_SH2.Date_of_Issue = Convert.ToInt32(UtilHelper.DateToNumber(CDate(Me.grd__reg_FormSH2.Rows(ai_loopCount).Cells(4).Value)))
            bll_form_SH_2.Data_From_SH2.Class_Share = ATOSNULL(Me.grd__reg_FormSH2.Rows(ai_loopCount).Cells(5).Value, "c")
            ' Column 6 holds formatted text: anything longer than 3 characters after trimming is
            ' parsed with CDate, while shorter text such as "--" gets the fixed fallback value.
            If NullToStr(Me.grd__reg_FormSH2.Rows(ai_loopCount).Cells(6).Value).Trim.Length > 3 Then

                bll_form_SH_2.Data_From_SH2.Date_original_Share = Convert.ToInt32(UtilHelper.DateToNumber(CDate(ATOSNULL(Me.grd__reg_FormSH2.Rows(ai_loopCount).Cells(6).Value, "c"))))
            Else
                bll_form_SH_2.Data_From_SH2.Date_original_Share = 20000101
            End If

            bll_form_SH_2.Data_From_SH2.Original_Share = ATOSNULL(Me.grd__reg_FormSH2.Rows(ai_loopCount).Cells(7).Value, "c")
            bll_form_SH_2.Data_From_SH2.Total_Num_Share = ATOSNULL(Me.grd__reg_FormSH2.Rows(ai_loopCount).Cells(8).Value, "n")
            bll_form_SH_2.Data_From_SH2.Distinctive_From = ATOSNULL(Me.grd__reg_FormSH2.Rows(ai_loopCount).Cells(9).Value, "c")
            bll_form_SH_2.Data_From_SH2.Distinctive_To = ATOSNULL(Me.grd__reg_FormSH2.Rows(ai_loopCount).Cells(10).Value, "c")
            ' Column 11 follows the same rule as column 6.
            If NullToStr(Me.grd__reg_FormSH2.Rows(ai_loopCount).Cells(11).Value).Trim.Length > 3 Then

                bll_form_SH_2.Data_From_SH2.Date_Duplicate = Convert.ToInt32(UtilHelper.DateToNumber(CDate(ATOSNULL(Me.grd__reg_FormSH2.Rows(ai_loopCount).Cells(11).Value, "c"))))
            Else
                bll_form_SH_2.Data_From_SH2.Date_Duplicate = 20000101
            End If

            ' Read from Tag, not Value, because Value holds only the "Add Remark"/"View Remark"
            ' label.
            bll_form_SH_2.Data_From_SH2.Resion_Duplicate = ATOSNULL(Me.grd__reg_FormSH2.Rows(ai_loopCount).Cells(12).Tag, "c")
            ' Read as a number here, although AddMasterData writes this cell as text.
            bll_form_SH_2.Data_From_SH2.No_Sh_Applicable = ATOSNULL(Me.grd__reg_FormSH2.Rows(ai_loopCount).Cells(13).Value, "n")
            bll_form_SH_2.Data_From_SH2.Total_No_Sh_Dup = ATOSNULL(Me.grd__reg_FormSH2.Rows(ai_loopCount).Cells(14).Value, "n")
            bll_form_SH_2.Data_From_SH2.Ref_Member = ATOSNULL(Me.grd__reg_FormSH2.Rows(ai_loopCount).Cells(15).Value, "c")
            ' Remarks also come from the Tag for the same reason as column 12.
            bll_form_SH_2.Data_From_SH2.Remarks = ATOSNULL(Me.grd__reg_FormSH2.Rows(ai_loopCount).Cells(16).Tag, "c")
            bll_form_SH_2.AddFrom_SH2()
        Next
    End Sub
    Private Sub Close_Window_Form(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Order matters: a new business object first, then GetGridData fills it, then Insert returns
    ''' the number of records. A positive count reloads the grid, so the IDs come back into the
    ''' hidden column 0. Otherwise the database message is shown and the edited grid is left as it
    ''' was, so the user can retry.
    ''' </summary>
    Private Sub InsertData()
        frm = New frm_wait
        frm.Show()
        Me.Refresh()
        ' A fresh error holder, so a message from an earlier operation cannot be shown.
        ex = BrasatiaException.BrasatiaException.getNewObject
        bll_form_SH_2 = New Form_SH2_BLL
        Call GetGridData()
        Dim int_recIns As Integer = bll_form_SH_2.Insert(gCompanyID, ex)

        If int_recIns > 0 Then
            int_record_insert = int_recIns
            ' Reloads with the current picker state, which may differ from the range the grid was
            ' first loaded with.
            Call LoadMasterData()
            Call AddMasterData()
            frm.Close()
            Me.Refresh()
            MessageBox.Show("Data Save Successfully..!", dy.prg_title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            frm.Close()
            Application.DoEvents()
            MessageBox.Show(ex.DatabaseError, dy.prg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        bll_form_SH_2 = Nothing
        frm.Dispose()
        Me.Refresh()
    End Sub


    ''' <summary>
    ''' Nothing is sent unless every row passes the date-order checks; failing cells are left
    ''' painted red.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        If Check_Date_Range1() Then
            InsertData()
        End If
    End Sub

    ''' <summary>
    ''' Clears the grid and refills it in sr_no order. Each Rows.Add goes in before the new-entry
    ''' row, so li_row matches the added row's index, and each add fires RowsAdded, which renumbers
    ''' the S. No. column. If the table is missing, the grid stays empty and Cell_Change still runs.
    ''' </summary>
    Private Sub AddMasterData()
        grd__reg_FormSH2.Rows.Clear()
        Dim li_row As Integer = 0
        Dim ldate1 As Decimal
        Dim ldate2 As Decimal
        If ld_data IsNot Nothing Then
            If ld_data.Tables("Table") IsNot Nothing Then
                ' An empty filter selects every row; the second argument sorts by sr_no.
                Dim dr_row() As DataRow = ld_data.Tables("Table").Select("", "sr_no")
                For Each dr As DataRow In dr_row
                    grd__reg_FormSH2.Rows.Add()
                    grd__reg_FormSH2.Rows(li_row).Cells(0).Value = ATOSNULL(dr("id"), "n")
                    grd__reg_FormSH2.Rows(li_row).Cells(2).Value = ATOSNULL(dr("folio_number"), "c")
                    grd__reg_FormSH2.Rows(li_row).Cells(3).Value = ATOSNULL(dr("P_Name"), "c")
                    ' Goes into the calendar column as a date value, with no null guard.
                    grd__reg_FormSH2.Rows(li_row).Cells(4).Value = UtilHelper.NumberToDate(dr("date_of_issue"))
                    grd__reg_FormSH2.Rows(li_row).Cells(5).Value = ATOSNULL(dr("class_share"), "c")

                    ' A stored value of 0 or less shows a blank cell; otherwise the number becomes
                    ' "dd-MMM-yyyy" text, which GetGridData and the validators parse back with
                    ' CDate.
                    If ATOSNULL(dr("date_original_share"), "n") > 0 Then
                        ldate1 = ATOSNULL(dr("date_original_share"), "n")
                        grd__reg_FormSH2.Rows(li_row).Cells(6).Value = UtilHelper.NumberToDate(ldate1).Date.ToString("dd-MMM-yyyy")
                    Else
                        grd__reg_FormSH2.Rows(li_row).Cells(6).Value = ""
                    End If
                    grd__reg_FormSH2.Rows(li_row).Cells(7).Value = ATOSNULL(dr("original_share"), "c")

                    grd__reg_FormSH2.Rows(li_row).Cells(8).Value = ATOSNULL(dr("total_num_share"), "n")
                    grd__reg_FormSH2.Rows(li_row).Cells(9).Value = ATOSNULL(dr("distinctive_from"), "c")
                    grd__reg_FormSH2.Rows(li_row).Cells(10).Value = ATOSNULL(dr("distinctive_to"), "c")

                    If ATOSNULL(dr("date_Duplicate"), "n") > 0 Then
                        ldate2 = ATOSNULL(dr("date_Duplicate"), "n")
                        grd__reg_FormSH2.Rows(li_row).Cells(11).Value = UtilHelper.NumberToDate(ldate2).Date.ToString("dd-MMM-yyyy")
                    Else
                        grd__reg_FormSH2.Rows(li_row).Cells(11).Value = ""
                    End If
                    ' The reason text is kept in the Tag; Cell_Change then sets the visible label
                    ' and tooltip.
                    grd__reg_FormSH2.Rows(li_row).Cells(12).Tag = ATOSNULL(dr("Resion_Duplicate"), "c")
                    grd__reg_FormSH2.Rows(li_row).Cells(13).Value = ATOSNULL(dr("no_sh_applicable"), "c")
                    grd__reg_FormSH2.Rows(li_row).Cells(14).Value = ATOSNULL(dr("total_No_sh_dup"), "n")
                    grd__reg_FormSH2.Rows(li_row).Cells(15).Value = ATOSNULL(dr("ref_member"), "c")
                    grd__reg_FormSH2.Rows(li_row).Cells(16).Tag = ATOSNULL(dr("Remarks"), "c")
                    li_row += 1
                Next
                If grd__reg_FormSH2.Rows.Count > 1 Then
                    grd__reg_FormSH2.Rows(grd__reg_FormSH2.Rows.Count - 2).Cells(1).Value = grd__reg_FormSH2.Rows.Count - 1
                End If
            End If
        End If
        ' Must follow the fill so the labels reflect the Tags just loaded.
        Me.Cell_Change()

    End Sub

    ''' <summary>
    ''' Walks every row, including the new-entry row. A trimmed Tag longer than 2 characters shows
    ''' "View Remark", with the full text as the tooltip; anything shorter, for example "ok", shows
    ''' "Add Remark" with no tooltip.
    ''' </summary>
    Private Sub Cell_Change()
        For Each dr As DataGridViewRow In grd__reg_FormSH2.Rows
            If ATOSNULL(dr.Cells(12).Tag, "c").ToString.Trim.Length > 2 Then
                dr.Cells(12).Value = "View Remark"
                dr.Cells(12).ToolTipText = ATOSNULL(dr.Cells(12).Tag, "c").ToString.Trim
            Else
                dr.Cells(12).ToolTipText = ""
                dr.Cells(12).Value = "Add Remark"
            End If
            If ATOSNULL(dr.Cells(16).Tag, "c").ToString.Trim.Length > 2 Then
                dr.Cells(16).Value = "View Remark"
                dr.Cells(16).ToolTipText = ATOSNULL(dr.Cells(16).Tag, "c").ToString.Trim
            Else
                dr.Cells(16).ToolTipText = ""
                dr.Cells(16).Value = "Add Remark"
            End If
        Next
    End Sub


    ''' <summary>
    ''' Commits the edit as soon as the cell becomes dirty, so Value is updated without the user
    ''' leaving the cell.
    ''' </summary>
    Private Sub grd__reg_FormSH2_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd__reg_FormSH2.CurrentCellDirtyStateChanged
        If grd__reg_FormSH2.IsCurrentCellDirty Then
            Dim b1 As Boolean = grd__reg_FormSH2.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub


    ''' <summary>
    ''' Handling this event keeps the grid from showing its own error dialog for conversion
    ''' failures.
    ''' </summary>
    Private Sub grd__reg_FormSH2_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles grd__reg_FormSH2.DataError
        e.Cancel = False
    End Sub

    ''' <summary>
    ''' DoWork runs on a pool thread, so InvokeRequired is normally True, and Invoke runs
    ''' Import_Data on the UI thread while the worker waits. All grid and form work therefore stays
    ''' on the UI thread. An exception closes the wait window and is shown on the UI thread.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            If Me.InvokeRequired = True Then
                Me.Invoke(New dMakeForm(AddressOf Import_Data))
            Else
                Me.BeginInvoke(New dMakeForm(AddressOf Import_Data))
            End If
        Catch ex As Exception
            Me.Invoke(New Action(Of String)(AddressOf Show_Load_Error), ex.Message)
        End Try
    End Sub

    Private Sub Show_Load_Error(ByVal message As String)
        If frm IsNot Nothing AndAlso Not frm.IsDisposed Then
            frm.Close()
            frm.Dispose()
        End If
        MessageBox.Show(message, dy.prg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' The worker starts first, but its Invoke can only run once this handler returns and the UI
    ''' thread pumps messages again. So the picker values set below are in place before Import_Data
    ''' reads them.
    ''' </summary>
    Private Sub load_window(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
        BackgroundWorker1.RunWorkerAsync()
        ' True only after the two-argument sendoption was called with positive bounds.
        If ai_grd_invt > 0 And ai_grd_invf > 0 Then
            dtp_from.Value = UtilHelper.NumberToDate(ai_grd_invt)
            dtp_Dated.Value = UtilHelper.NumberToDate(ai_grd_invf)
        End If
    End Sub

    ''' <summary>
    ''' Records the clicked row for every button. A right-click on a cell therefore also sets the
    ''' row the context menu will act on. Column 16 edits the remark and column 12 the reason, each
    ''' through a Frm_Remark dialog seeded with the cell's Tag.
    ''' </summary>
    Private Sub grd__reg_FormSH2_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grd__reg_FormSH2.CellMouseClick
        Dim obj_remark As New Frm_Remark
        trw_Remark_row = e.RowIndex

        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then

            ' Selects the row and cell so the user sees which row a following menu action targets.
            grd__reg_FormSH2.Rows(e.RowIndex).Selected = True
            grd__reg_FormSH2.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True

            If e.RowIndex >= 0 And e.ColumnIndex = 16 Then
                obj_remark.SendOption(grd__reg_FormSH2.Rows(e.RowIndex).Cells(16).Tag)
                Dim dr As DialogResult = obj_remark.ShowDialog()

                ' A trimmed result longer than 3 characters shows "View Remark" with the text as
                ' the tooltip; otherwise the label goes back to "Add Remark".
                If ATOSNULL(obj_remark._TextRemark, "c").ToString.Trim.Length > 3 Then
                    grd__reg_FormSH2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "View Remark"
                    grd__reg_FormSH2.Rows(e.RowIndex).Cells(16).ToolTipText = ATOSNULL(obj_remark._TextRemark, "c").ToString.Trim
                Else
                    grd__reg_FormSH2.Rows(e.RowIndex).Cells(16).ToolTipText = ""
                    grd__reg_FormSH2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "Add Remark"
                End If
                ' The Tag takes whatever the dialog returns, and GetGridData saves it from there.
                grd__reg_FormSH2.Rows(e.RowIndex).Cells(16).Tag = obj_remark._TextRemark
            End If
            If e.RowIndex >= 0 And e.ColumnIndex = 12 Then
                obj_remark.SendOption(grd__reg_FormSH2.Rows(e.RowIndex).Cells(12).Tag)
                obj_remark.ShowDialog()
                If ATOSNULL(obj_remark._TextRemark, "c").ToString.Trim.Length > 3 Then
                    grd__reg_FormSH2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "View Remark"
                    grd__reg_FormSH2.Rows(e.RowIndex).Cells(12).ToolTipText = ATOSNULL(obj_remark._TextRemark, "c").ToString.Trim
                Else
                    grd__reg_FormSH2.Rows(e.RowIndex).Cells(12).ToolTipText = ""
                    grd__reg_FormSH2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "Add Remark"
                End If
                grd__reg_FormSH2.Rows(e.RowIndex).Cells(12).Tag = obj_remark._TextRemark
            End If

            obj_remark.Close()
            obj_remark.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Renumbers every row 1..n each time rows are added, including the new-entry row. With 5 data
    ''' rows, inserting one below row 2 moves the old rows 3–5 to 4–6 and the new-entry row to 7. A
    ''' load of n rows runs this loop n times.
    ''' </summary>
    Private Sub grd__reg_FormSH2_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grd__reg_FormSH2.RowsAdded
        Dim index As Integer = 1
        For Each r As DataGridViewRow In grd__reg_FormSH2.Rows
            r.Cells(1).Value = index
            index += 1
        Next

    End Sub
    ''' <summary>
    ''' KeyPreview is set on the form, so Escape reaches this handler even while a grid cell has
    ''' focus.
    ''' </summary>
    Private Sub Form_Close(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Deletes the row last recorded by CellMouseClick, using its ID from the hidden column 0. Rows
    ''' without a positive ID are left both in the grid and in the database. On success the grid is
    ''' reloaded; an exception shows an error message.
    ''' </summary>
    Private Sub DeleteRowToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click
        If MessageBox.Show("Are you sure to remove this row from list...", dy.prg_title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Try
                Dim ai_aoc4sr_no As Integer = ATOSNULL(grd__reg_FormSH2.Rows(trw_Remark_row).Cells(0).Value, "n")
                If ai_aoc4sr_no > 0 Then

                    frm = New frm_wait
                    frm.Show()
                    Application.DoEvents()
                    bll_form_SH_2 = New Form_SH2_BLL
                    ex = BrasatiaException.BrasatiaException.getNewObject
                    If bll_form_SH_2.DeleteRec(ai_aoc4sr_no, dy.usr_id, ex) Then
                        Call LoadMasterData()
                        Call AddMasterData()
                        frm.Close()
                        Application.DoEvents()
                        MessageBox.Show("Data Deleted Successfully...", dy.prg_title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        frm.Close()
                        Application.DoEvents()
                        MessageBox.Show("Error In Delete Row...", dy.prg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            Catch ex1 As Exception
                If frm IsNot Nothing AndAlso Not frm.IsDisposed Then
                    frm.Close()
                End If
                MessageBox.Show("Error In Delete Row...", dy.prg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            frm.Dispose()
            Application.DoEvents()

        End If

    End Sub

    ''' <summary>
    ''' Shows the Insert/Delete menu at the pointer; the row it acts on comes from the preceding
    ''' CellMouseClick.
    ''' </summary>
    Private Sub grd__reg_FormSH2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grd__reg_FormSH2.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Show(grd__reg_FormSH2, e.Location)

        End If
    End Sub

    ''' <summary>
    ''' The grid reuses its editing control, so the handler is removed before it is added to keep a
    ''' single subscription. Editors that are not a TextBox make CType throw, and that is ignored.
    ''' </summary>
    Private Sub grd__reg_FormSH2_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles grd__reg_FormSH2.EditingControlShowing
        Try
            Dim TextBox1 As TextBox = CType(e.Control, TextBox)
            RemoveHandler TextBox1.KeyPress, New KeyPressEventHandler(AddressOf TextBox1_OnlyNum)
            AddHandler TextBox1.KeyPress, New KeyPressEventHandler(AddressOf TextBox1_OnlyNum)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' The filter applies only to columns 9 and 10 (distinctive numbers). There digits, Backspace,
    ''' "." and "," pass, so "12,5" can be typed, while a letter is dropped by setting Handled.
    ''' Other columns accept any key.
    ''' </summary>
    Private Sub TextBox1_OnlyNum(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If grd__reg_FormSH2.CurrentCell.ColumnIndex = 9 Or grd__reg_FormSH2.CurrentCell.ColumnIndex = 10 Then
            If IsNumeric(e.KeyChar.ToString()) Or e.KeyChar = ControlChars.Back Or CStr(e.KeyChar) = "." Or CStr(e.KeyChar) = "," Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Keeps a single report window in dp.cwfb_SHReports: a new one is made if none exists or the
    ''' old one was disposed, otherwise it gets focus. The current range fields are passed, and this
    ''' form closes in every case.
    ''' </summary>
    Private Sub btn_ExcelView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_ExcelView.Click
        If dp.cwfb_SHReports Is Nothing Then
            dp.cwfb_SHReports = New FrmSHExealReport
            dp.cwfb_SHReports.MdiParent = dp.frm_main
            dp.cwfb_SHReports.sendoption(ai_grd_invt, ai_grd_invf)
            dp.cwfb_SHReports.Show()
        Else
            If dp.cwfb_SHReports.IsDisposed Then
                dp.cwfb_SHReports = New FrmSHExealReport
                dp.cwfb_SHReports.sendoption(ai_grd_invt, ai_grd_invf)
                dp.cwfb_SHReports.MdiParent = dp.frm_main
                dp.cwfb_SHReports.Show()
            Else

                dp.cwfb_SHReports.Focus()
            End If
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads only when both pickers are ticked and correctly ordered.
    ''' </summary>
    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        If Check_Date_Range() Then
            Import_Data()
        End If
    End Sub
    ''' <summary>
    ''' Copies both pickers into the range fields before any check, so they change even when
    ''' validation fails. Both boxes must be ticked. Equal dates pass through the DateDiff test, and
    ''' otherwise dtp_Dated must not be earlier than dtp_from.
    ''' </summary>
    Private Function Check_Date_Range() As Boolean
        Check_Date_Range = True
        ai_grd_invf = Convert.ToInt32(UtilHelper.DateToNumber(dtp_Dated.Value))
        ai_grd_invt = Convert.ToInt32(UtilHelper.DateToNumber(dtp_from.Value))

        If dtp_Dated.Checked = False Then

            MessageBox.Show("Please Select From Date", "Data Entry Form", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Check_Date_Range = False
            Exit Function

        End If

        If dtp_from.Checked = False Then

            MessageBox.Show("Please Select Dated", "Data Entry Form", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Check_Date_Range = False
            Exit Function

        End If

        If DateDiff(DateInterval.Day, dtp_from.Value.Date, dtp_Dated.Value.Date) <> 0 Then


            If dtp_Dated.Value.Date < dtp_from.Value.Date Then

                MessageBox.Show("From Date Must Be Less Then or Equal To Dated..!", "Data Entry Form", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Check_Date_Range = False
                Exit Function
            End If
        End If
    End Function
    ''' <summary>
    ''' Checks every data row without stopping at the first failure. The issue date (cell 4) must
    ''' not precede the original purchase date (cell 6) or follow the duplicate date (cell 11). A
    ''' cell with 3 or fewer trimmed characters skips its comparison, and each failing pair is
    ''' painted red.
    ''' </summary>
    Private Function Check_Date_Range1() As Boolean
        Dim date1 As DateTime
        Dim date2 As DateTime
        Dim date3 As DateTime
        Check_Date_Range1 = True
        For i As Integer = 0 To grd__reg_FormSH2.RowCount - 2
            If ATOSNULL(grd__reg_FormSH2.Rows(i).Cells(6).Value, "c").ToString.Trim.Length > 3 And ATOSNULL(grd__reg_FormSH2.Rows(i).Cells(4).Value, "c").ToString.Trim.Length > 3 Then
                ' The cell text is converted to DateTime implicitly.
                date1 = ATOSNULL(grd__reg_FormSH2.Rows(i).Cells(6).Value, "c")
                date2 = ATOSNULL(grd__reg_FormSH2.Rows(i).Cells(4).Value, "c")

                If date2.Date < date1.Date Then
                    grd__reg_FormSH2.Rows(i).Cells(6).Style.BackColor = Color.Red
                    grd__reg_FormSH2.Rows(i).Cells(4).Style.BackColor = Color.Red
                    Check_Date_Range1 = False
                End If
            End If
            If ATOSNULL(grd__reg_FormSH2.Rows(i).Cells(4).Value, "c").ToString.Trim.Length > 3 And ATOSNULL(grd__reg_FormSH2.Rows(i).Cells(11).Value, "c").ToString.Trim.Length > 3 Then
                date2 = ATOSNULL(grd__reg_FormSH2.Rows(i).Cells(4).Value, "c")
                date3 = ATOSNULL(grd__reg_FormSH2.Rows(i).Cells(11).Value, "c")
                If date2.Date > date3.Date Then
                    grd__reg_FormSH2.Rows(i).Cells(4).Style.BackColor = Color.Red
                    grd__reg_FormSH2.Rows(i).Cells(11).Style.BackColor = Color.Red

                    Check_Date_Range1 = False
                End If

            End If
        Next
    End Function
    ''' <summary>
    ''' Skips the new-entry row. Cells 6 and 11 must hold a valid date when longer than 1 character;
    ''' otherwise Cancel keeps the focus in the cell. The cross-date checks after that only warn and
    ''' do not cancel, and when a pair is in order they turn any red left by Check_Date_Range1 back
    ''' to white.
    ''' </summary>
    Private Sub grd__reg_FormSH2_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles grd__reg_FormSH2.CellValidating
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 And e.RowIndex < grd__reg_FormSH2.Rows.Count - 1 Then

            If e.ColumnIndex = 6 Or e.ColumnIndex = 11 Then
                If ATOSNULL(grd__reg_FormSH2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, "c").Trim.Length > 1 Then
                    If Not IsValidDate(NullToStr(grd__reg_FormSH2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value).Trim) Then

                        MessageBox.Show("Invalid Date...", dy.prg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
            End If
            ' Compares the issue date with the original purchase date whenever either of them is
            ' edited.
            If e.ColumnIndex = 4 Or e.ColumnIndex = 6 Then
                If ATOSNULL(grd__reg_FormSH2.Rows(e.RowIndex).Cells(6).Value, "c").Trim.Length > 1 Then
                    Dim date1 As DateTime = grd__reg_FormSH2.Rows(e.RowIndex).Cells(6).Value

                    If CDate(grd__reg_FormSH2.Rows(e.RowIndex).Cells(4).Value).Date < date1.Date Then
                        MessageBox.Show("Date Issue/Regestration Should be Grether then Date of original share of Row " & NullToStr(grd__reg_FormSH2.Rows(e.RowIndex).Cells(1).Value).Trim, dy.prg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else

                        If grd__reg_FormSH2.Rows(e.RowIndex).Cells(6).Style.BackColor = Color.Red Then
                            grd__reg_FormSH2.Rows(e.RowIndex).Cells(6).Style.BackColor = Color.White
                        End If
                        If grd__reg_FormSH2.Rows(e.RowIndex).Cells(4).Style.BackColor = Color.Red Then
                            grd__reg_FormSH2.Rows(e.RowIndex).Cells(4).Style.BackColor = Color.White
                        End If
                    End If

                End If
            End If
            ' Compares the issue date with the duplicate-certificate date whenever either of them
            ' is edited.
            If e.ColumnIndex = 4 Or e.ColumnIndex = 11 Then
                If ATOSNULL(grd__reg_FormSH2.Rows(e.RowIndex).Cells(11).Value, "c").Trim.Length > 1 Then
                    Dim date2 As DateTime = grd__reg_FormSH2.Rows(e.RowIndex).Cells(4).Value
                    Dim date1 As DateTime = grd__reg_FormSH2.Rows(e.RowIndex).Cells(11).Value
                    If date2.Date > date1.Date Then
                        MessageBox.Show("Date Issue/Regestration Should be <= Date of original share of Row " & NullToStr(grd__reg_FormSH2.Rows(e.RowIndex).Cells(1).Value).Trim, dy.prg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else

                        If grd__reg_FormSH2.Rows(e.RowIndex).Cells(4).Style.BackColor = Color.Red Then
                            grd__reg_FormSH2.Rows(e.RowIndex).Cells(4).Style.BackColor = Color.White
                        End If
                        If grd__reg_FormSH2.Rows(e.RowIndex).Cells(11).Style.BackColor = Color.Red Then
                            grd__reg_FormSH2.Rows(e.RowIndex).Cells(11).Style.BackColor = Color.White
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Inserts one blank row below the recorded row, and RowsAdded renumbers the rows after it;
    ''' after a header click the stored -1 blocks the insert.
    ''' </summary>
    Private Sub DeleteRowToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InsertRowToolStripMenuItem.Click
        If trw_Remark_row >= 0 AndAlso Not grd__reg_FormSH2.Rows(trw_Remark_row).IsNewRow Then
            If MessageBox.Show("Are You Sure To Add Rows ..." & NullToStr(grd__reg_FormSH2.Rows(trw_Remark_row).Cells(1).Value).Trim & "!!", dy.prg_title, MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.OK Then
                grd__reg_FormSH2.Rows.Insert(trw_Remark_row + 1, 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens princhg modally with this form's name and both date pickers.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim rt As New princhg
        rt.sendoption("Register_SH_2", dtp_Dated, dtp_from)
        rt.ShowDialog()
        rt = Nothing
    End Sub

    ''' <summary>
    ''' Parameterless delegate used to marshal Import_Data onto the UI thread.
    ''' </summary>
    Private Delegate Sub dMakeForm()
End Class
