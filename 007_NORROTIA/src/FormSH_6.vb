Imports System.ComponentModel
Imports W23ACBLL
Imports BrasatiaException
Imports WebControlCS.UtilHelper


''' <summary>
''' A window that shows a directors' share-option register (SH-6) in an editable grid, loads its
''' rows through Form_SH6_BLL for a chosen date range, and writes edits back to it. On load, the
''' range passed to sendoption is copied into the pickers and BackgroundWorker1 runs the load; the
''' Generate button runs the same load directly once ValidationDate passes. Each load goes
''' LoadMasterData into dsForm, then fill_grd_with_ds into the grid, then Detail_Views to set the
''' button captions. Saving runs CheckDupplication, then UtilSaving, then Insert, then a reload.
''' dlForm is created again for each operation, and Fname carries the clicked row index to the
''' delete command.
''' </summary>
Public Class FormSH_6
    Private _frmwait As frm_wait
    Private _max_id_Form As Integer
    Private max_id As Integer
    Private dsForm As DataSet
    Private dlForm As Form_SH6_BLL
    ''' <summary>
    ''' Filled by getNewObject before each BLL call that takes it; after a failed Insert, its
    ''' DatabaseError text is what the user sees.
    ''' </summary>
    Private _exp_err As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Holds the value returned by a successful Insert.
    ''' </summary>
    Private _max_id As Integer
    ''' <summary>
    ''' Set to the row index of the last clicked grid cell, which is -1 for the header row, and read
    ''' by DeleteRowToolStripMenuItem_Click as the row to delete. The RowsAdded handler declares its
    ''' own local of the same name, so that handler never changes this field.
    ''' </summary>
    Private Fname As Integer
    ''' <summary>
    ''' Numeric dates produced by DateToNumber. After LoadMasterData, _dt_from holds the Last Date
    ''' and _dtt_to holds the First Date, so code that reads these fields must follow that crossed
    ''' order.
    ''' </summary>
    Private _dt_from As Integer
    Private _dtt_to As Integer

    ''' <summary>
    ''' Takes no arguments, so the worker thread can marshal FrmguardiansDetail_LoadLoadAdminInfo
    ''' back through Invoke or BeginInvoke.
    ''' </summary>
    Private Delegate Sub di()

    Sub New()
        Fname = 627564

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Must be called before the form is shown so that Form2_Load can preset the pickers; a value
    ''' of 0 for either date leaves the pickers unchanged.
    ''' </summary>
    Public Sub sendoption(ByVal dt_from As Integer, ByVal dt_to As Integer)
        ConfigFormDesign(Me)
        _dt_from = dt_from
        _dtt_to = dt_to

    End Sub

    ''' <summary>
    ''' Shows the wait form and pumps messages with DoEvents so it paints before the blocking load
    ''' runs on the UI thread, then closes and disposes it. Callers are the worker marshalled
    ''' through Invoke and btn_OK_Click.
    ''' </summary>
    Private Sub FrmguardiansDetail_LoadLoadAdminInfo()
        _frmwait = New frm_wait
        _frmwait.Show()
        Application.DoEvents()
        LoadMasterData()
        fill_grd_with_ds()
        _frmwait.Close()
        Application.DoEvents()
        _frmwait.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' If both pickers are checked, dtp_Dated (Last Date) goes into _dt_from and dtp_from (First
    ''' Date) into _dtt_to, so GetData_Form_SH6 receives the first date and then the last. If either
    ''' picker is unchecked, both arguments are 0.
    ''' </summary>
    Public Sub LoadMasterData()
        dlForm = New Form_SH6_BLL
        If dtp_Dated.Checked And dtp_from.Checked Then
            _dt_from = CType(DateToNumber(dtp_Dated.Value), Integer)
            _dtt_to = CType(DateToNumber(dtp_from.Value), Integer)
        Else
            _dt_from = 0
            _dtt_to = 0
        End If
        dsForm = dlForm.GetData_Form_SH6(_dtt_to, _dt_from, DialogTitle.UserId)
        dlForm = Nothing
    End Sub

    ''' <summary>
    ''' Commits each edit as soon as the cell becomes dirty, so Value already holds the typed text
    ''' when CellValidating and CellMouseClick read it.
    ''' </summary>
    Private Sub grd__reg_FormSH2_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd__reg_FormSH2.CurrentCellDirtyStateChanged
        If grd__reg_FormSH2.IsCurrentCellDirty Then
            grd__reg_FormSH2.CommitEdit(DataGridViewDataErrorContexts.Commit)

        End If
    End Sub

    ''' <summary>
    ''' Because this handler exists, the grid does not show its default error dialog when a cell
    ''' value fails to convert.
    ''' </summary>
    Private Sub grd__reg_FormSH2_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles grd__reg_FormSH2.DataError
        e.Cancel = False
    End Sub

    ''' <summary>
    ''' The worker's DoWork only marshals the load back to the UI thread, so the grid is filled
    ''' after this handler returns rather than inside it.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid's dates are written day first (dd/MM/yyyy) and read back with CDate.
        RunDayFirst(Me)
        Me.WindowState = FormWindowState.Maximized
        If _dtt_to > 0 And _dt_from > 0 Then
            dtp_from.Value = NumberToDate(_dt_from)
            dtp_Dated.Value = NumberToDate(_dtt_to)

        End If

        Me.BackgroundWorker1.RunWorkerAsync()


    End Sub

    ''' <summary>
    ''' Runs only after _SavingData has created dlForm. The loop stops at RowCount - 2, which skips
    ''' the grid's trailing new-entry row.
    ''' </summary>
    Private Sub UtilSaving()
        ' Every row, old or new, is queued with AddFrom_SH6 and sent in one Insert call; a row
        ' whose ID cell is empty goes out with Id 0. Cell 3 is not saved because the grid
        ' recomputes it.
        Dim n As Integer
        For n = 0 To grd__reg_FormSH2.RowCount - 2
            dlForm.Data_From_SH6.Id = CLng(IsNullValue(grd__reg_FormSH2.Rows(n).Cells(0).Value, "0"))
            dlForm.Data_From_SH6.NameGarantee = CStr(IsNullValue(grd__reg_FormSH2.Rows(n).Cells(1).Value, ""))
            dlForm.Data_From_SH6.NumberOption = CLng(IsNullValue(grd__reg_FormSH2.Rows(n).Cells(2).Value, "0"))
            ' An empty date cell is stored as 0, the same value that fill_grd_with_ds turns back
            ' into an empty cell. A non-empty cell is parsed with CDate and converted with
            ' DateToNumber.
            If IsNullValue(grd__reg_FormSH2.Rows(n).Cells(4).Value, "").Trim.Length > 0 Then
                dlForm.Data_From_SH6.DateOptionVisted = CLng(DateToNumber(CDate(IsNullValue(grd__reg_FormSH2.Rows(n).Cells(4).Value, ""))))
            Else
                dlForm.Data_From_SH6.DateOptionVisted = 0
            End If
            dlForm.Data_From_SH6.ExcerisedPeriod = CStr(IsNullValue(grd__reg_FormSH2.Rows(n).Cells(5).Value, ""))
            If IsNullValue(grd__reg_FormSH2.Rows(n).Cells(6).Value, "").Trim.Length > 0 Then
                dlForm.Data_From_SH6.DateonExcersised = CLng(DateToNumber(CDate(IsNullValue(grd__reg_FormSH2.Rows(n).Cells(6).Value, ""))))
            Else
                dlForm.Data_From_SH6.DateonExcersised = 0
            End If
            dlForm.Data_From_SH6.optionExersised = CLng(IsNullValue(grd__reg_FormSH2.Rows(n).Cells(7).Value, "0"))
            dlForm.Data_From_SH6.ExcerisePrice = CDbl(IsNullValue(grd__reg_FormSH2.Rows(n).Cells(8).Value, "0.00"))
            dlForm.Data_From_SH6.NumberOfshare = CLng(IsNullValue(grd__reg_FormSH2.Rows(n).Cells(9).Value, "0"))
            dlForm.Data_From_SH6.FollionoReg = CStr(IsNullValue(grd__reg_FormSH2.Rows(n).Cells(10).Value, ""))
            dlForm.Data_From_SH6.LockInPeriod = CStr(IsNullValue(grd__reg_FormSH2.Rows(n).Cells(11).Value, ""))
            dlForm.Data_From_SH6.Optionlapesed = CLng(IsNullValue(grd__reg_FormSH2.Rows(n).Cells(12).Value, "0"))
            dlForm.Data_From_SH6.TotalNumoption = CStr(IsNullValue(grd__reg_FormSH2.Rows(n).Cells(13).Value, "0"))
            dlForm.Data_From_SH6.AmountFofited = CDbl(IsNullValue(grd__reg_FormSH2.Rows(n).Cells(14).Value, "0.00"))
            ' Cells 15 and 16 are read from Tag, because their Value holds only a caption such as
            ' "View Remarks".
            dlForm.Data_From_SH6.AnyVariationterm = CStr(IsNullValue(grd__reg_FormSH2.Rows(n).Cells(15).Tag, ""))
            dlForm.Data_From_SH6.Remarks = CStr(IsNullValue(grd__reg_FormSH2.Rows(n).Cells(16).Tag, ""))
            dlForm.AddFrom_SH6()
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the "Form_SH6" table in dsForm. If dsForm or that table is missing,
    ''' the grid is left empty apart from the button captions.
    ''' </summary>
    Private Sub fill_grd_with_ds()

        Me.grd__reg_FormSH2.Rows.Clear()
        Dim rowIndex As Integer = 0
        Dim dr As DataRow
        Dim dateOption As Decimal
        Dim dateExercised As Decimal

        If Not (dsForm Is Nothing) Then

            If (dsForm.Tables("Form_SH6") IsNot Nothing) Then
                For Each dr In dsForm.Tables("Form_SH6").Rows
                    ' Rows.Add raises RowsAdded, which renumbers cell 3 on every row; rowIndex
                    ' follows the new row because the grid was cleared first.
                    Dim n As Integer = Me.grd__reg_FormSH2.Rows.Add()

                    Me.grd__reg_FormSH2.Rows(rowIndex).Cells(0).Value = IsNullValue(dr("Id"), "0")
                    Me.grd__reg_FormSH2.Rows(rowIndex).Cells(1).Value = IsNullValue(dr("Name_of_the_Grant"), "")
                    Me.grd__reg_FormSH2.Rows(rowIndex).Cells(2).Value = IsNullValue(dr("Number_of_Options_granted_to_the_Transferee"), "0")
                    ' A stored date of 0 or null means no date, and the cell shows as empty. Any
                    ' positive number is converted with NumberToDate and shown as dd/MM/yyyy text.
                    If IsNullValue(dr("Date_on_which_the_Option_Vested"), "0.00") > 0 Then
                        dateOption = CDec(IsNullValue(dr("Date_on_which_the_Option_Vested"), "0.00"))
                        Me.grd__reg_FormSH2.Rows(rowIndex).Cells(4).Value = NumberToDate(dateOption).Date.ToString("dd/MM/yyyy")
                    Else
                        Me.grd__reg_FormSH2.Rows(rowIndex).Cells(4).Value = ""
                    End If
                    Me.grd__reg_FormSH2.Rows(rowIndex).Cells(5).Value = IsNullValue(dr("Exercise_Period"), "")
                    If IsNullValue(dr("Date_on_which_the_Option_was_Exercised"), "0.00") > 0 Then
                        dateExercised = CDec(IsNullValue(dr("Date_on_which_the_Option_was_Exercised"), "0.00"))
                        Me.grd__reg_FormSH2.Rows(rowIndex).Cells(6).Value = NumberToDate(dateExercised).Date.ToString("dd/MM/yyyy")
                    Else
                        Me.grd__reg_FormSH2.Rows(rowIndex).Cells(6).Value = ""
                    End If
                    Me.grd__reg_FormSH2.Rows(rowIndex).Cells(7).Value = IsNullValue(dr("Number_of_Options_Exercised"), "0")
                    Me.grd__reg_FormSH2.Rows(rowIndex).Cells(8).Value = IsNullValue(dr("Exercise_Price"), "0.00")
                    Me.grd__reg_FormSH2.Rows(rowIndex).Cells(9).Value = IsNullValue(dr("Number_of_Shares_Arising_as_a_Result_of_Exercise_of_Options"), "0")

                    Me.grd__reg_FormSH2.Rows(rowIndex).Cells(10).Value = IsNullValue(dr("Folio_Number_in_the_Register_of_Shareholders"), "")
                    Me.grd__reg_FormSH2.Rows(rowIndex).Cells(11).Value = IsNullValue(dr("Lock_In_Period"), "")
                    Me.grd__reg_FormSH2.Rows(rowIndex).Cells(12).Value = IsNullValue(dr("Number_of_Option_Lapsed"), "0")
                    Me.grd__reg_FormSH2.Rows(rowIndex).Cells(13).Value = IsNullValue(dr("Total_Number_of_Options_in_Force"), "0.00")
                    Me.grd__reg_FormSH2.Rows(rowIndex).Cells(14).Value = IsNullValue(dr("Amount_forfeited"), "0.00")
                    ' Variation and remark text is kept in Tag; Detail_Views then turns it into a
                    ' caption and a tooltip.
                    Me.grd__reg_FormSH2.Rows(rowIndex).Cells(15).Tag = IsNullValue(dr("Any_variation_in_the_actual_number_of_shares_allotted"), "")
                    Me.grd__reg_FormSH2.Rows(rowIndex).Cells(16).Tag = IsNullValue(dr("Remarks"), "")
                    rowIndex = rowIndex + 1

                Next
                ' Overwrites cell 3 of the grid's last row with the total row count; with three
                ' data rows plus the new-entry row, that cell gets 4.
                Me.grd__reg_FormSH2.Rows(Me.grd__reg_FormSH2.Rows.Count - 1).Cells(3).Value = Me.grd__reg_FormSH2.Rows.Count


            End If
        End If
        Detail_Views()


    End Sub

    ''' <summary>
    ''' Walks every row, including the new-entry row, so empty rows still get the "No Remark" and
    ''' "No Any Changes" captions.
    ''' </summary>
    Private Sub Detail_Views()
        For Each dr As DataGridViewRow In grd__reg_FormSH2.Rows
            If IsNullValue(dr.Cells(16).Tag, "").ToString.Trim.Length > 0 Then
                dr.Cells(16).Value = "View Remarks"
                dr.Cells(16).ToolTipText = IsNullValue(dr.Cells(16).Tag, "").ToString.Trim
            Else
                dr.Cells(16).ToolTipText = ""
                dr.Cells(16).Value = "No Remark"
            End If
            If IsNullValue(dr.Cells(15).Tag, "").ToString.Trim.Length > 0 Then
                dr.Cells(15).Value = "View Remarks"
                dr.Cells(15).ToolTipText = IsNullValue(dr.Cells(15).Tag, "").ToString.Trim
            Else
                dr.Cells(15).ToolTipText = ""
                dr.Cells(15).Value = "No Any Changes"
            End If

        Next

    End Sub

    ''' <summary>
    ''' Any click on a cell records its row in Fname for the delete command, even when no dialog
    ''' opens.
    ''' </summary>
    Private Sub grd__reg_FormSH2_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grd__reg_FormSH2.CellMouseClick
        Dim prm As New Frm_Remark

        Me.Fname = e.RowIndex
        If (e.RowIndex < 0) = False And (e.ColumnIndex < 0) = False Then
            Me.grd__reg_FormSH2.Rows(e.RowIndex).Selected = True
            Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
            ' The Remarks column (16) and the variation column (15) open the same Frm_Remark,
            ' seeded with the cell's current Tag. The dialog result is not checked, so whatever
            ' _TextRemark holds afterwards is written back to the Tag and the caption.
            If ((e.RowIndex < 0) = False) And (e.ColumnIndex = 16) Then
                prm.SendOption(CType(Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(16).Tag, String))
                Dim _result As System.Windows.Forms.DialogResult
                _result = prm.ShowDialog()

                If IsNullValue(prm._TextRemark, "").ToString.Trim.Length > 0 Then
                    Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "View Remarks"
                    Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(16).ToolTipText = IsNullValue(prm._TextRemark, "").ToString.Trim
                Else
                    Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(16).ToolTipText = ""
                    Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "No Remark"
                End If

                ' The Tag, not the caption, is what UtilSaving persists.
                Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(16).Tag = prm._TextRemark
            End If
            If ((e.RowIndex < 0) = False) And (e.ColumnIndex = 15) Then
                prm.SendOption(CType(Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(15).Tag, String))
                Dim _result As System.Windows.Forms.DialogResult
                _result = prm.ShowDialog()
                If IsNullValue(prm._TextRemark, "").ToString.Trim.Length > 0 Then
                    Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "View Remarks"
                    Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(15).ToolTipText = IsNullValue(prm._TextRemark, "").ToString.Trim
                Else
                    Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(15).ToolTipText = ""
                    Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "No Any Changes"
                End If

                Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(15).Tag = prm._TextRemark

            End If

            prm.Close()
            prm.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Numbers cell 3 with odd values in row order, so rows get 1, 3, 5 and so on. The whole grid
    ''' is rewritten on every add, and fill_grd_with_ds then overwrites the last row's value.
    ''' </summary>
    Private Sub grd__reg_FormSH2_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grd__reg_FormSH2.RowsAdded
        Dim Fname As Integer = 1
        For Each row As DataGridViewRow In grd__reg_FormSH2.Rows

            row.Cells(3).Value = Fname
            Fname = Fname + 2
        Next

    End Sub

    ''' <summary>
    ''' Wired to the form's KeyDown, not the grid's, despite the handler name.
    ''' </summary>
    Private Sub grd__reg_FormSH2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()

        End If
    End Sub

    ''' <summary>
    ''' Deletes the row whose index is in Fname, meaning the last clicked row, not the row under the
    ''' context-menu click. Rows with an ID of 0 or less are skipped without a message, and any
    ''' exception is reported to the user.
    ''' </summary>
    Private Sub DeleteRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click
        If MessageBox.Show("Are you sure you want to delete this record ?", DialogTitle.DlgCaptionConfirm, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim id As Integer
            Try
                id = CInt(IsNullValue(grd__reg_FormSH2.Rows(Fname).Cells(0).Value, "0.00"))
                If id > 0 Then
                    _frmwait = New frm_wait
                    _frmwait.Show()
                    Application.DoEvents()
                    dlForm = New Form_SH6_BLL
                    _exp_err = BrasatiaException.BrasatiaException.getNewObject()
                    Dim result As Boolean = dlForm.DeleteRec(id, DialogTitle.UserId, _exp_err)
                    If result = True Then
                        ' After a successful delete, the current range is reloaded so the grid
                        ' matches what the store now holds.
                        LoadMasterData()
                        fill_grd_with_ds()
                        _frmwait.Close()
                        Application.DoEvents()
                        System.Windows.Forms.MessageBox.Show("The register deleted succefuly", DialogTitle.DlgCaptionConfirm, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        _frmwait.Close()
                        Application.DoEvents()
                        System.Windows.Forms.MessageBox.Show("The register deleteing failure.", DialogTitle.DlgCaptionConfirm, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, DialogTitle.DlgCaptionConfirm, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            _frmwait.Dispose()
            Application.DoEvents()
        End If

    End Sub

    ''' <summary>
    ''' DoWork runs on a pool thread, so InvokeRequired is normally true and Invoke blocks the
    ''' worker until the UI-thread load finishes. The BeginInvoke branch only queues the load.
    ''' Exceptions from the load close the wait form and are shown to the user.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            If Me.InvokeRequired Then
                Dim d As New di(AddressOf FrmguardiansDetail_LoadLoadAdminInfo)

                ' Passing the delegate to Me.Invoke allows the main thread to run the  '
                ' delegate. Invoke will not return until the delegate has successfully '
                ' completed.                                                           '
                Me.Invoke(d)

            Else
                Dim rslt As IAsyncResult = Me.BeginInvoke(New di(AddressOf FrmguardiansDetail_LoadLoadAdminInfo))
            End If

        Catch ex As Exception
            Me.Invoke(New di(Sub()
                                 If _frmwait IsNot Nothing Then _frmwait.Close()
                                 MessageBox.Show(ex.Message, DialogTitle.DlgCaptionConfirm, MessageBoxButtons.OK, MessageBoxIcon.Error)
                             End Sub))
        End Try
    End Sub

    ''' <summary>
    ''' The grid reuses its editing TextBox, so the handler is removed before it is added to keep
    ''' KeyPress from firing twice. Editors that are not a TextBox make the cast throw, and that
    ''' exception is swallowed, so those editors get no key filter.
    ''' </summary>
    Private Sub grd__reg_FormSH2_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles grd__reg_FormSH2.EditingControlShowing
        Try
            Dim _Text As TextBox = CType(e.Control, TextBox)
            RemoveHandler _Text.KeyPress, AddressOf grd__reg_FormSH2_KeyPress
            AddHandler _Text.KeyPress, AddressOf grd__reg_FormSH2_KeyPress

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' In columns 0, 4, 7, 8, 10, 11 and 12, only digits, backspace, comma and slash get through.
    ''' For example, typing "a" in column 7 is dropped, while "5" and "/" are kept.
    ''' </summary>
    Private Sub grd__reg_FormSH2_KeyPress(sender As Object, e As KeyPressEventArgs)

        If (grd__reg_FormSH2.CurrentCell.ColumnIndex = 0 Or grd__reg_FormSH2.CurrentCell.ColumnIndex = 11 Or grd__reg_FormSH2.CurrentCell.ColumnIndex = 12 Or grd__reg_FormSH2.CurrentCell.ColumnIndex = 4 Or grd__reg_FormSH2.CurrentCell.ColumnIndex = 7 Or grd__reg_FormSH2.CurrentCell.ColumnIndex = 8 Or grd__reg_FormSH2.CurrentCell.ColumnIndex = 10) Then

            If IsNumeric(e.KeyChar.ToString) Or e.KeyChar = CType(vbBack, Char) Or CType(e.KeyChar, String) = "," Or CType(e.KeyChar, String) = "/" Then
                e.Handled = False

            Else

                e.Handled = True

            End If

        End If

    End Sub

    Private Sub grd__reg_FormSH2_CellValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles grd__reg_FormSH2.CellValidating
        ' The grid's last row, the new-entry row, is never validated.
        If (e.RowIndex < 0) = False And (e.ColumnIndex < 0) = False And e.RowIndex < Me.grd__reg_FormSH2.Rows.Count - 1 Then
            If e.ColumnIndex = 4 Or e.ColumnIndex = 6 Then
                If IsNullValue(Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, "").Trim.Length > 0 Then
                    ' A non-empty cell in date column 4 or 6 must pass IsValidDate. Setting
                    ' e.Cancel keeps focus in the cell until it is corrected.
                    If Not IsValidDate(CStr(IsNullValue(Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, "").Trim)) Then
                        Dim result As DialogResult = System.Windows.Forms.MessageBox.Show("Incorrect date  , Please Corrected the date ", DialogTitle.DlgCaptionConfirm, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
            End If

            ' When both dates are present, a vested date after the exercised date is refused; for
            ' example, a vested date one day after the exercised date cancels the edit. A valid
            ' pair clears the red marking left by CheckDupplication.
            If e.ColumnIndex = 4 Then
                If IsNullValue(Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(4).Value, "").Trim.Length > 0 And IsNullValue(Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(6).Value, "").Trim.Length > 0 Then
                    Dim _DateOptionvisted As Date = CDate(Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(4).Value)
                    Dim _DateONExeracised As Date = CDate(Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(6).Value)
                    If _DateOptionvisted.Date > _DateONExeracised.Date Then
                        System.Windows.Forms.MessageBox.Show("Date of Option " & IsNullValue(Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(3).Value, "").Trim, DialogTitle.DlgCaptionConfirm, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        e.Cancel = True
                    Else
                        If Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(4).Style.BackColor = Color.Red Then
                            Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(4).Style.BackColor = Color.White
                        End If
                        If Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(6).Style.BackColor = Color.Red Then
                            Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(6).Style.BackColor = Color.White
                        End If
                    End If
                End If
            End If
            ' Runs only when leaving column 11, with cells 9 and 10 non-empty and cells 10 and 11
            ' numeric. It compares CLng of
            ' cell 10 with CLng of cell 11 and cancels the edit when cell 10 is smaller.
            If e.ColumnIndex = 11 Then
                If IsNullValue(Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(9).Value, "").Trim.Length > 0 And IsNullValue(Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(10).Value, "").Trim.Length > 0 And IsNumeric(Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(10).Value) And IsNumeric(Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(11).Value) Then
                    Dim numOption As Long = CLng(Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(10).Value)
                    Dim numOpUsed As Long = CLng(Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(11).Value)
                    If numOption < numOpUsed Then
                        System.Windows.Forms.MessageBox.Show("Number of shares by the Option  " & IsNullValue(Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(8).Value, "").Trim, DialogTitle.DlgCaptionConfirm, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        e.Cancel = True
                    Else
                        If Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(9).Style.BackColor = Color.Red Then
                            Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(9).Style.BackColor = Color.White
                        End If
                        If Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(11).Style.BackColor = Color.Red Then
                            Me.grd__reg_FormSH2.Rows(e.RowIndex).Cells(11).Style.BackColor = Color.White
                        End If
                    End If
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns False if any row fails a check, but scans every row first so that every offending
    ''' pair is painted red; it returns True when no row fails. The new-entry row is skipped.
    ''' </summary>
    Private Function CheckDupplication() As Boolean
        Dim CheckContain As Boolean
        Dim n As Integer
        CheckContain = True
        For n = 0 To grd__reg_FormSH2.RowCount - 2
            If (Convert.ToString(grd__reg_FormSH2.Rows(n).Cells(4).Value).Trim.Length > 0 And Convert.ToString(grd__reg_FormSH2.Rows(n).Cells(6).Value).Trim.Length > 0) Then
                Dim dateValue As DateTime
                Dim dateValue1 As DateTime
                dateValue = CType(grd__reg_FormSH2.Rows(n).Cells(4).Value, Date)
                dateValue1 = CType(grd__reg_FormSH2.Rows(n).Cells(6).Value, Date)
                If dateValue > dateValue1 Then
                    grd__reg_FormSH2.Rows(n).Cells(4).Style.BackColor = Color.Red
                    grd__reg_FormSH2.Rows(n).Cells(6).Style.BackColor = Color.Red
                    CheckContain = False

                End If
            End If


            ' The guard and the comparison both use cells 9 and 11, compared only when both are
            ' numeric; for example, 100 in cell 9 and 150 in cell 11 marks both cells red.
            If (Convert.ToString(grd__reg_FormSH2.Rows(n).Cells(9).Value).Trim.Length > 0 And Convert.ToString(grd__reg_FormSH2.Rows(n).Cells(11).Value).Trim.Length > 0) And IsNumeric(grd__reg_FormSH2.Rows(n).Cells(9).Value) And IsNumeric(grd__reg_FormSH2.Rows(n).Cells(11).Value) Then
                Dim numOption As Long
                Dim numOpUsed As Long
                numOption = CType(grd__reg_FormSH2.Rows(n).Cells(9).Value, Long)
                numOpUsed = CType(grd__reg_FormSH2.Rows(n).Cells(11).Value, Long)
                If numOption < numOpUsed Then
                    grd__reg_FormSH2.Rows(n).Cells(9).Style.BackColor = Color.Red
                    grd__reg_FormSH2.Rows(n).Cells(11).Style.BackColor = Color.Red
                    CheckContain = False
                End If
            End If


        Next
        Return CheckContain
    End Function

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        If CheckDupplication() = True Then
            _SavingData()
        End If

    End Sub

    ''' <summary>
    ''' A result greater than 0 from Insert counts as success, and the reload then refreshes the
    ''' grid from the store, so saved rows come back with their stored IDs. Any other result shows
    ''' the BLL's DatabaseError text and leaves the grid as it was.
    ''' </summary>
    Private Sub _SavingData()
        _frmwait = New frm_wait
        _frmwait.Show()
        Me.Refresh()
        _exp_err = BrasatiaException.BrasatiaException.getNewObject()
        Me.dlForm = New Form_SH6_BLL
        UtilSaving()
        Dim result As Integer = dlForm.Insert(DialogTitle.UserId, _exp_err)
        If result > 0 Then
            Me._max_id = result
            LoadMasterData()
            fill_grd_with_ds()
            _frmwait.Close()
            Me.Refresh()
            System.Windows.Forms.MessageBox.Show("The register inserted succefuly", DialogTitle.DlgCaptionConfirm, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            _frmwait.Close()
            Application.DoEvents()
            System.Windows.Forms.MessageBox.Show(_exp_err.DatabaseError, DialogTitle.DlgCaptionConfirm, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        dlForm = Nothing
        _frmwait.Dispose()
        Me.Refresh()
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hands the range to FormSH_6_Excel in the crossed field order, so after a load it receives
    ''' the first date and then the last, opens it as an MDI child of MainFrm, and closes this
    ''' window.
    ''' </summary>
    Private Sub btn_NView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_NView.Click
        Dim FDetail As New FormSH_6_Excel()
        FDetail.MdiParent = MainFrm
        FDetail.sendoption(_dtt_to, _dt_from)
        FDetail.Show()
        FDetail = Nothing
        Me.Close()
    End Sub

    Private Sub grd__reg_FormSH2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grd__reg_FormSH2.MouseClick

        If (e.Button = Windows.Forms.MouseButtons.Right) Then
            Me.ContextMenuStrip1.Show(Me.grd__reg_FormSH2, e.Location)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Opens princhg modally with the "Form_SH6" key and both pickers.
        Dim d As New princhg
        d.sendoption("Form_SH6", Me.dtp_from, Me.dtp_Dated)
        d.ShowDialog()
        d = Nothing
    End Sub

    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        If ValidationDate() = True Then
            FrmguardiansDetail_LoadLoadAdminInfo()
        End If
    End Sub

    ''' <summary>
    ''' Both pickers must be checked, and the Last Date is tested first. A range of a single day is
    ''' allowed; a last date one day before the first date is refused. The field values are set here
    ''' in LoadMasterData's crossed order, so a refused range still goes to View the right way round.
    ''' </summary>
    Private Function ValidationDate() As Boolean
        Dim result As Boolean
        result = True

        _dt_from = CType(DateToNumber(dtp_Dated.Value), Integer)
        _dtt_to = CType(DateToNumber(dtp_from.Value), Integer)
        If dtp_Dated.Checked = False Then
            Dim _result As System.Windows.Forms.DialogResult
            _result = MessageBox.Show("Please choose the last date to export the form Sh6  ", "Ledgerline Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
            result = False
            Return result
        End If
        If dtp_from.Checked = False Then
            Dim _result As System.Windows.Forms.DialogResult
            _result = MessageBox.Show("Please choose The first date to export the form Sh6  ", "Ledgerline Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
            result = False
            Return result
        End If
        If DateDiff(DateInterval.Day, dtp_Dated.Value.Date, dtp_from.Value.Date) = 0 Then

        Else
            If dtp_Dated.Value.Date < dtp_from.Value.Date Then
                Dim _result As System.Windows.Forms.DialogResult
                _result = MessageBox.Show("Please choose end date not less than start date", "Ledgerline Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
                result = False
            End If
        End If
        Return result
    End Function


End Class
