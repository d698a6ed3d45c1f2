Imports W23ACBLL
Imports W23ACEntity
Imports BrasatiaException

''' <summary>
''' Loads register rows for a date range, shows them in an editable grid, and writes the whole grid
''' back in one batch. On load, a BackgroundWorker marshals Dowait onto the UI thread; Dowait calls
''' Fill_grid to fetch the DataSet and save_click to copy it into the grid. Saving runs CheckInsert,
''' then Insert_click copies every grid row into B_MBP, then one Insert call, then a reload. Cells
''' 5, 8 and 21 keep their long text in Tag and show a short label and tooltip. Fill_grid,
''' _CheckDate and the range stored by sendoption all share _dt_from and _Dt_to.
''' </summary>
Public Class Form_MBP
    ''' <summary>
    ''' Created fresh at the start of each load, save or delete and set to Nothing afterwards, so no
    ''' state carries over between operations.
    ''' </summary>
    Private B_MBP As W23ACBLL.Reg_MBP_BLL
    ''' <summary>
    ''' Row index of the last clicked cell, and the row the context-menu Insert and Delete act on.
    ''' It stays -1 until a cell is clicked, and a header click sets it back to -1.
    ''' </summary>
    Private _CurrRow As Integer = -1
    Private wait As frm_wait
    ''' <summary>
    ''' Result of the most recent Fill_grid; save_click reads its "data" table. It is replaced on
    ''' every reload.
    ''' </summary>
    Private Ds As DataSet
    ''' <summary>
    ''' Holds the count returned by the last successful Insert in save.
    ''' </summary>
    Private flat_insrt As Integer
    ''' <summary>
    ''' Replaced by a new object before each save and delete; its DatabaseError text is shown when
    ''' Insert reports nothing written.
    ''' </summary>
    Private PTRE_Except As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Date bounds in the numeric form produced by DateToNumber; 0 means no range, which Fill_grid
    ''' sends when either picker is unchecked.
    ''' </summary>
    Private _dt_from As Integer
    Private _Dt_to As Integer

#Region "call anothet form"
    ''' <summary>
    ''' Call before the form is shown: Form_Load reads these two values to seed the date pickers,
    ''' and only does so when both are greater than zero.
    ''' </summary>
    Public Sub sendoption(ByVal dt_from As Integer, ByVal dt_to As Integer)

        InitOnceWithEventHandlers(Me)
        _dt_from = dt_from
        _Dt_to = dt_to
    End Sub

#End Region
#Region "Wait_form"
    Private Delegate Sub WaitCallback()
    ''' <summary>
    ''' Runs on the UI thread, either marshalled from BackgroundWorker1_DoWork or called directly by
    ''' btn_OK_Click. Fill_grid must run before save_click, because save_click reads the Ds that
    ''' Fill_grid sets.
    ''' </summary>
    Private Sub Dowait()
        wait = New frm_wait
        wait.Show()
        ' Pumps messages so the wait form paints before the blocking data call starts.
        Application.DoEvents()
        Dim loadError As Exception = Nothing
        Try
            Fill_grid()
            save_click()
        Catch ex As Exception
            loadError = ex
        End Try
        wait.Close()
        Application.DoEvents()
        wait.Dispose()
        Application.DoEvents()
        If loadError IsNot Nothing Then
            MessageBox.Show(loadError.Message, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
#End Region


#Region "Fill Grid"
    ''' <summary>
    ''' Fetches data only and does not touch the grid. Both pickers must be checked for a range to
    ''' be sent; otherwise both bounds become 0. For example, with only dtp_from checked,
    ''' GetData_Form_MBP receives (0, 0).
    ''' </summary>
    Private Sub Fill_grid()
        B_MBP = New W23ACBLL.Reg_MBP_BLL
        If dtp_Dated.Checked And dtp_from.Checked Then
            _Dt_to = CInt(WebControlCS.UtilHelper.DateToNumber(dtp_Dated.Value))
            _dt_from = CInt(WebControlCS.UtilHelper.DateToNumber(dtp_from.Value))
        Else
            _Dt_to = 0
            _dt_from = 0
        End If
        ' The "to" argument comes first here. This method, like _CheckDate, reads dtp_Dated into
        ' _Dt_to.
        Ds = B_MBP.GetData_Form_MBP(_Dt_to, _dt_from, ConnectionString)
        B_MBP = Nothing
    End Sub
#End Region
#Region "save_click"
    ''' <summary>
    ''' Despite the name, this rebuilds the grid from Ds. It clears all rows, adds one grid row per
    ''' DataRow ordered by id, writes the cells by column index, and finally sets the button
    ''' captions from the stored tags.
    ''' </summary>
    Private Sub save_click()
        ' Clearing first makes the grid index n line up with the index that Rows.Add returns on
        ' each pass.
        grd__reg_FormCHG4.Rows.Clear()
        Dim n As Integer = 0
        If Ds IsNot Nothing Then
            If Not Ds.Tables("data") Is Nothing Then
                Dim row As DataRow
                Dim d0 As Decimal
                Dim d1 As Decimal
                Dim d2 As Decimal
                Dim d3 As Decimal
                Dim d4 As Decimal
                Dim i As Integer
                ' An empty filter keeps every row, and the sort string orders them by the id
                ' column, so the grid order does not depend on the order the rows were returned
                ' in.
                Dim Rows As DataRow() = Ds.Tables("data").Select("", "id")
                For i = 0 To Rows.Length - 1
                    row = Rows(i)


                    ' Each Add raises RowsAdded, which renumbers the No. column of every row.
                    Dim rw As Integer = grd__reg_FormCHG4.Rows.Add()
                    grd__reg_FormCHG4.Rows.Item(n).Cells(0).Value = getValue_checkNULL(row.Item("Id"), "Integer")
                    grd__reg_FormCHG4.Rows.Item(n).Cells(2).Value = getValue_checkNULL(row.Item("Nature_Tras"), "String")
                    ' A stored date greater than zero is shown as dd/MM/yyyy text; zero or less
                    ' leaves the cell empty. For example, a value that NumberToDate turns into 5
                    ' March 2021 shows as "05/03/2021".
                    If getValue_checkNULL(row.Item("Date_Mur"), "Numeric") > 0 Then
                        d0 = CDec(getValue_checkNULL(row.Item("Date_Mur"), "Numeric"))
                        grd__reg_FormCHG4.Rows.Item(n).Cells(3).Value = WebControlCS.UtilHelper.NumberToDate(d0).Date.ToString("dd/MM/yyyy")
                    Else
                        grd__reg_FormCHG4.Rows.Item(n).Cells(3).Value = ""
                    End If

                    grd__reg_FormCHG4.Rows.Item(n).Cells(4).Value = getValue_checkNULL(row.Item("Person_Name"), "String")
                    ' Address (5), Purpose (8) and Remarks (21) are button cells. Their text is
                    ' kept in Tag and turned into a caption and tooltip by
                    ' SetDefaultValue_AddPrtis.
                    grd__reg_FormCHG4.Rows.Item(n).Cells(5).Tag = getValue_checkNULL(row.Item("Person_Add"), "String")
                    grd__reg_FormCHG4.Rows.Item(n).Cells(6).Value = getValue_checkNULL(row.Item("Amount"), "Numeric")
                    grd__reg_FormCHG4.Rows.Item(n).Cells(7).Value = getValue_checkNULL(row.Item("Period"), "String")
                    grd__reg_FormCHG4.Rows.Item(n).Cells(8).Tag = getValue_checkNULL(row.Item("Porpose_Loan"), "String")
                    grd__reg_FormCHG4.Rows.Item(n).Cells(9).Value = getValue_checkNULL(row.Item("Premium_Loan"), "Numeric")


                    If getValue_checkNULL(row.Item("date_Passing"), "Numeric") > 0 Then
                        d1 = CDec(getValue_checkNULL(row.Item("date_Passing"), "Numeric"))
                        grd__reg_FormCHG4.Rows.Item(n).Cells(10).Value = WebControlCS.UtilHelper.NumberToDate(d1).Date.ToString("dd/MM/yyyy")
                    Else
                        grd__reg_FormCHG4.Rows.Item(n).Cells(10).Value = ""
                    End If

                    If getValue_checkNULL(row.Item("Date_Selling"), "Numeric") > 0 Then
                        d2 = CDec(getValue_checkNULL(row.Item("Date_Selling"), "Numeric"))
                        grd__reg_FormCHG4.Rows.Item(n).Cells(11).Value = WebControlCS.UtilHelper.NumberToDate(d2).Date.ToString("dd/MM/yyyy")
                    Else
                        grd__reg_FormCHG4.Rows.Item(n).Cells(11).Value = ""
                    End If
                    grd__reg_FormCHG4.Rows.Item(n).Cells(12).Value = getValue_checkNULL(row.Item("Rate"), "Numeric")

                    If getValue_checkNULL(row.Item("FlagN1"), "Numeric") > 0 Then
                        d3 = CDec(getValue_checkNULL(row.Item("FlagN1"), "Numeric"))
                        grd__reg_FormCHG4.Rows.Item(n).Cells(13).Value = WebControlCS.UtilHelper.NumberToDate(d3).Date.ToString("dd/MM/yyyy")
                    Else
                        grd__reg_FormCHG4.Rows.Item(n).Cells(13).Value = ""
                    End If

                    grd__reg_FormCHG4.Rows.Item(n).Cells(14).Value = getValue_checkNULL(row.Item("FlagC1"), "String")
                    grd__reg_FormCHG4.Rows.Item(n).Cells(15).Value = getValue_checkNULL(row.Item("Number_Sec"), "Numeric")
                    grd__reg_FormCHG4.Rows.Item(n).Cells(16).Value = getValue_checkNULL(row.Item("Nominal_Value"), "Numeric")
                    grd__reg_FormCHG4.Rows.Item(n).Cells(17).Value = getValue_checkNULL(row.Item("Paid"), "Numeric")
                    grd__reg_FormCHG4.Rows.Item(n).Cells(18).Value = getValue_checkNULL(row.Item("cost"), "Numeric")

                    If getValue_checkNULL(row.Item("FlagN2"), "Numeric") > 0 Then
                        d4 = CDec(getValue_checkNULL(row.Item("FlagN2"), "Numeric"))
                        grd__reg_FormCHG4.Rows.Item(n).Cells(19).Value = WebControlCS.UtilHelper.NumberToDate(d4).Date.ToString("dd/MM/yyyy")
                    Else
                        grd__reg_FormCHG4.Rows.Item(n).Cells(19).Value = ""
                    End If

                    grd__reg_FormCHG4.Rows.Item(n).Cells(20).Value = getValue_checkNULL(row.Item("Selling_price"), "Numeric")
                    grd__reg_FormCHG4.Rows.Item(n).Cells(21).Tag = getValue_checkNULL(row.Item("Remark"), "String")
                    grd__reg_FormCHG4.Rows.Item(n).Cells(22).Value = getValue_checkNULL(row.Item("Sing"), "String")
                    n += 1
                Next
                ' Writes Rows.Count into the last row's No. cell. This is the same number
                ' RowsAdded already gave that row; with four rows, the last one shows 4.
                grd__reg_FormCHG4.Rows.Item(grd__reg_FormCHG4.Rows.Count - 1).Cells(1).Value = grd__reg_FormCHG4.Rows.Count
            End If
        End If
        ' This must run after all the tags above are set, because the captions are derived from
        ' the tags.
        SetDefaultValue_AddPrtis()
    End Sub

    ''' <summary>
    ''' For each row, a non-blank Tag gives the button a "filled" caption and a tooltip holding the
    ''' trimmed text. A blank Tag gives the "empty" caption, which is the same Text the designer
    ''' gave columns 19, 7 and 16, and an empty tooltip.
    ''' </summary>
    Private Sub SetDefaultValue_AddPrtis()
        For Each row As DataGridViewRow In grd__reg_FormCHG4.Rows
            ' The length test runs after Trim, so a Tag of only spaces counts as empty.
            If getValue_checkNULL(row.Cells(5).Tag, "String").ToString.Trim.Length > 0 Then
                row.Cells(5).Value = "تفاصيل الملاك"
                row.Cells(5).ToolTipText = getValue_checkNULL(row.Cells(5).Tag, "String").ToString.Trim
            Else
                row.Cells(5).ToolTipText = ""
                row.Cells(5).Value = "إضافة"
            End If

            ' Columns 8 and 21 share the same pair of captions, which is different from the pair
            ' used by column 5.
            If getValue_checkNULL(row.Cells(8).Tag, "String").ToString.Trim.Length > 0 Then
                row.Cells(8).Value = "متوفر"
                row.Cells(8).ToolTipText = getValue_checkNULL(row.Cells(8).Tag, "String").ToString.Trim
            Else
                row.Cells(8).ToolTipText = ""
                row.Cells(8).Value = "غير معروف"
            End If

            If getValue_checkNULL(row.Cells(21).Tag, "String").ToString.Trim.Length > 0 Then
                row.Cells(21).Value = "متوفر"
                row.Cells(21).ToolTipText = getValue_checkNULL(row.Cells(21).Tag, "String").ToString.Trim
            Else
                row.Cells(21).ToolTipText = ""
                row.Cells(21).Value = "غير معروف"
            End If
        Next
    End Sub

#End Region

#Region "Form Load"
    ''' <summary>
    ''' Maximizes the form, starts the background load, then copies the range from sendoption into
    ''' the pickers.
    ''' </summary>
    Private Sub Form_MBP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Me.WindowState = FormWindowState.Maximized
        ' DoWork Invokes Dowait back onto this thread, and the thread is still busy running this
        ' handler. So the load only runs after Load returns, by which time the picker values below
        ' are already set.
        BackgroundWorker1.RunWorkerAsync()
        ' As sendoption stores them, _Dt_to (the end) goes to dtp_from, which sits by the "To"
        ' label, and _dt_from (the start) goes to dtp_Dated, which sits by the "From" label.
        If _dt_from > 0 And _Dt_to > 0 Then
            dtp_from.Value = WebControlCS.UtilHelper.NumberToDate(_Dt_to)
            dtp_Dated.Value = WebControlCS.UtilHelper.NumberToDate(_dt_from)
        End If

    End Sub

#End Region
#Region "btn_ExcelView"
    ''' <summary>
    ''' Opens the spreadsheet form through the shared FormMBPExcel reference. It creates a new one
    ''' if none exists or the old one is disposed, and otherwise only focuses it. This form closes
    ''' in every case.
    ''' </summary>
    Private Sub btn_ExcelView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_ExcelView.Click
        ' A new instance is made an MDI child and gets the current range before Show, so the range
        ' is in place before that form loads.
        If FormMBPExcel Is Nothing Then
            FormMBPExcel = New Frm_MBPExcel1()
            FormMBPExcel.MdiParent = MainMdiForm

            FormMBPExcel.sendoption(_Dt_to, _dt_from)
            FormMBPExcel.Show()
        Else
            If FormMBPExcel.IsDisposed Then
                FormMBPExcel = New Frm_MBPExcel1()
                FormMBPExcel.MdiParent = MainMdiForm

                FormMBPExcel.sendoption(_Dt_to, _dt_from)
                FormMBPExcel.Show()
            Else
                Dim focused As Boolean = FormMBPExcel.Focus()
            End If
        End If
        ' This form closes even when an already-open spreadsheet form was only focused.
        Me.Close()
    End Sub
#End Region

    ''' <summary>
    ''' Handles the Details button (Button1), not a grid column. It opens princhg modally and passes
    ''' this form's identifier and both picker controls.
    ''' </summary>
    Private Sub btn_DetallsAuditors_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim y As New princhg
        y.sendoption(W23ACEntity.ConstantDefine.Forms.Form_MBP _
                     , dtp_Dated, dtp_from)
        Dim result As DialogResult = y.ShowDialog()
        y = Nothing
    End Sub

#Region "close"
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub Reg_MBP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
#End Region

#Region "CellMouseClick"


    ''' <summary>
    ''' CellMouseClick fires for any mouse button, so a right click also sets _CurrRow before
    ''' Grd__reg_FormCHG4_MouseClick shows the context menu. A right click on column 5, 8 or 21 also
    ''' opens the remark dialog.
    ''' </summary>
    Private Sub Grond1_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grd__reg_FormCHG4.CellMouseClick
        Dim FRM_R As New Frm_Remark
        ' This is recorded before the bounds check, so a header click (row -1) leaves _CurrRow at
        ' -1. The Insert menu then does nothing, and Delete's lookup throws inside its empty
        ' Catch.
        _CurrRow = e.RowIndex
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            grd__reg_FormCHG4.Rows(e.RowIndex).Selected = True
            grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True

            ' Column 5 edits the address text held in Tag. Whatever the dialog returns in
            ' _TextRemark replaces the Tag, whatever DialogResult the dialog returns.
            If e.RowIndex >= 0 And e.ColumnIndex = 5 Then

                FRM_R.SendOption(CStr(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(5).Tag))
                FRM_R.ShowDialog
                ' The label choice uses the same rule as SetDefaultValue_AddPrtis, so a loaded row
                ' and an edited row look alike.
                If getValue_checkNULL(FRM_R._TextRemark, "String").ToString.Trim.Length > 0 Then
                    grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "تفاصيل الملاك"
                    grd__reg_FormCHG4.Rows(e.RowIndex).Cells(5).ToolTipText = getValue_checkNULL(FRM_R._TextRemark, "String").ToString.Trim
                Else
                    grd__reg_FormCHG4.Rows(e.RowIndex).Cells(5).ToolTipText = ""
                    grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "إضافة"
                End If
                ' The Tag, not the caption, is what Insert_click saves as Person_Add.
                grd__reg_FormCHG4.Rows(e.RowIndex).Cells(5).Tag = FRM_R._TextRemark
            End If
            If e.RowIndex >= 0 And e.ColumnIndex = 8 Then
                FRM_R.SendOption(CStr(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(8).Tag))
                FRM_R.ShowDialog
                If getValue_checkNULL(FRM_R._TextRemark, "String").ToString.Trim.Length > 0 Then
                    grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "متوفر"
                    grd__reg_FormCHG4.Rows(e.RowIndex).Cells(8).ToolTipText = getValue_checkNULL(FRM_R._TextRemark, "String").ToString.Trim
                Else
                    grd__reg_FormCHG4.Rows(e.RowIndex).Cells(8).ToolTipText = ""
                    grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "غير معروف"
                End If
                grd__reg_FormCHG4.Rows(e.RowIndex).Cells(8).Tag = FRM_R._TextRemark
            End If

            If e.RowIndex >= 0 And e.ColumnIndex = 21 Then
                FRM_R.SendOption(CStr(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(21).Tag))
                FRM_R.ShowDialog
                If getValue_checkNULL(FRM_R._TextRemark, "String").ToString.Trim.Length > 0 Then
                    grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "متوفر"
                    grd__reg_FormCHG4.Rows(e.RowIndex).Cells(21).ToolTipText = getValue_checkNULL(FRM_R._TextRemark, "String").ToString.Trim
                Else
                    grd__reg_FormCHG4.Rows(e.RowIndex).Cells(21).ToolTipText = ""
                    grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "غير معروف"
                End If
                grd__reg_FormCHG4.Rows(e.RowIndex).Cells(21).Tag = FRM_R._TextRemark

            End If

            ' One Frm_Remark serves all three columns for this click and is disposed once. It is
            ' only created on clicks inside a cell's bounds, that is, row and column both zero or
            ' above.
            FRM_R.Close()
            FRM_R.Dispose()
        End If

    End Sub

#End Region
#Region "DataError"
    ''' <summary>
    ''' Handling this event stops the grid from showing its default error dialog, for example when a
    ''' loaded Flag value is not among column 2's four items.
    ''' </summary>
    Private Sub Grond1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles grd__reg_FormCHG4.DataError
        e.Cancel = True
    End Sub
#End Region
#Region "Offen"
    ''' <summary>
    ''' Commits as soon as the current cell turns dirty, so the cell's Value follows the editor.
    ''' CellValidating and CheckInsert read Value, not the formatted text.
    ''' </summary>
    Private Sub Grond1_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd__reg_FormCHG4.CurrentCellDirtyStateChanged
        If grd__reg_FormCHG4.IsCurrentCellDirty Then
            Dim committed As Boolean = grd__reg_FormCHG4.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub
#End Region

#Region "Save"

    ''' <summary>
    ''' Nothing is written unless CheckInsert passes. A failure leaves the offending date cells
    ''' painted red.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        If CheckInsert() Then
            save()
        End If
    End Sub

    ''' <summary>
    ''' Sends the entire grid as one batch: every row is queued through Insert_click, and a single
    ''' Insert call writes them. On success, the grid is reloaded from the database so it shows
    ''' stored ids.
    ''' </summary>
    Private Sub save()
        wait = New frm_wait
        wait.Show()
        ' Refresh repaints the form so the wait form and the grid show before the blocking work
        ' starts.
        Me.Refresh()
        PTRE_Except = BrasatiaException.BrasatiaException.getNewObject()
        B_MBP = New W23ACBLL.Reg_MBP_BLL
        Insert_click()
        ' Insert returns a count. Any value above zero counts as success and triggers the reload;
        ' zero or less shows PTRE_Except.DatabaseError instead.
        Dim FlatIns As Integer = B_MBP.Insert(ConnectionString, PTRE_Except)
        'call fill grid 
        If FlatIns > 0 Then
            ' The reload uses the current picker state, so the grid shows the same range the user
            ' loaded.
            flat_insrt = FlatIns
            Fill_grid()
            save_click()
            wait.Close()
            Application.DoEvents()
            MessageBox.Show("تم الحفظ بنجاح", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            wait.Close()
            Application.DoEvents()
            ' Shows the error from PTRE_Except with Retry and Cancel buttons.
            MessageBox.Show(PTRE_Except.DatabaseError, MsgTitle, MessageBoxButtons.RetryCancel, MessageBoxIcon.Error)
        End If
        B_MBP = Nothing
        wait.Dispose()
        Me.Refresh()
    End Sub

#End Region
#Region "RowsAdded"
    ''' <summary>
    ''' Renumbers the No. column (cell 1) for every row, not just the added ones. For example,
    ''' inserting a row at index 2 in a four-row grid gives numbers 1 to 5 in display order. A row
    ''' the user starts raises UserAddedRow, and under Mono no RowsAdded, so both renumber.
    ''' </summary>
    Private Sub Grond1_RowsAdded(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd__reg_FormCHG4.RowsAdded, grd__reg_FormCHG4.UserAddedRow
        Dim cnar As Integer = 1
        For Each csv As DataGridViewRow In grd__reg_FormCHG4.Rows
            csv.Cells(1).Value = cnar
            cnar += 1
        Next
    End Sub
#End Region

#Region "BackgroundWorker"
    ''' <summary>
    ''' DoWork runs on a worker thread, where InvokeRequired is true. Invoke then runs Dowait on the
    ''' UI thread and blocks the worker until it finishes, so the grid is only touched on the UI
    ''' thread.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' If somehow already on the UI thread, BeginInvoke queues Dowait instead of calling it
            ' directly. Any exception here is swallowed.
            If InvokeRequired Then
                Invoke(New WaitCallback(AddressOf Dowait))
            Else
                Dim result As IAsyncResult = BeginInvoke(New WaitCallback(AddressOf Dowait))
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "close-save"
    ''' <summary>
    ''' Reloads the grid only when the range passes _CheckDate. The load runs directly on the UI
    ''' thread.
    ''' </summary>
    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        If _CheckDate() Then
            Dowait()
        End If
    End Sub
    ''' <summary>
    ''' Returns False if either picker is unchecked or if the end date (dtp_from) is before the
    ''' start date (dtp_Dated), and shows a message in each case. It stores both pickers into _Dt_to
    ''' and _dt_from first, even when validation then fails.
    ''' </summary>
    Private Function _CheckDate() As Boolean
        Dim b As Boolean = True
        ' The same pairing as Fill_grid, so btn_ExcelView hands on the range the right way round
        ' even when the check below fails.
        _Dt_to = CInt(WebControlCS.UtilHelper.DateToNumber(dtp_Dated.Value))
        _dt_from = CInt(WebControlCS.UtilHelper.DateToNumber(dtp_from.Value))
        If Not dtp_Dated.Checked Then

            Dim result1 As DialogResult
            result1 = MessageBox.Show("يجب تحديد تاريخ من", "تاريخ من", MessageBoxButtons.OK, MessageBoxIcon.Error)
            b = False
            Return b
        End If

        If Not dtp_from.Checked Then

            Dim result1 As DialogResult
            result1 = MessageBox.Show("يجب تحديد تاريخ الى", "تاريخ الى", MessageBoxButtons.OK, MessageBoxIcon.Error)
            b = False
            Return b
        End If
        ' Equal calendar dates pass, whatever the time of day on each picker.
        If DateDiff(DateInterval.Day, dtp_from.Value.Date, dtp_Dated.Value.Date) = 0 Then
        Else
            ' For example, start 01/04/2021 in dtp_Dated and end 31/03/2021 in dtp_from fails
            ' here. Start 31/03 with end 01/04 passes.
            If dtp_from.Value.Date < dtp_Dated.Value.Date Then
                Dim result1 As DialogResult
                result1 = MessageBox.Show("تاريخ. بدایة. اقل من تاريخ. نهایة؟ انت في فترة مالية مختلفة.", "تاريخ. بدایة", MessageBoxButtons.OK, MessageBoxIcon.Error)
                b = False
            End If

        End If
        Return b
    End Function
#End Region

#Region "DeleteRowToolStripMenuItem"
    ''' <summary>
    ''' Deletes one stored row by its database id and then reloads the grid. A failed delete or
    ''' reload closes the wait form and shows a message; other exceptions, including a bad
    ''' _CurrRow, are swallowed.
    ''' </summary>
    Private Sub DeleteRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click
        Try
            ' Cell 0 holds the reg_no loaded by save_click. Rows added in the grid and not yet
            ' saved have no id here.
            Dim RowId As Integer = CInt(getValue_checkNULL(grd__reg_FormCHG4.Rows(_CurrRow).Cells(0).Value, "Numeric"))
            ' Only rows with an id above zero reach the confirmation; rows that were never saved
            ' are skipped silently.
            If RowId > 0 Then
                If MessageBox.Show("هل أنت متأكد من انك تريد حذف هذه الصف ؟", MsgTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.OK Then
                    wait = New frm_wait
                    wait.Show()
                    Application.DoEvents()
                    B_MBP = New Reg_MBP_BLL
                    PTRE_Except = BrasatiaException.BrasatiaException.getNewObject()

                    ' On success the grid is rebuilt from the database, so the deleted row
                    ' disappears and the remaining rows are renumbered.
                    Try
                        If B_MBP.DeleteRec(RowId, ConnectionString, PTRE_Except) Then
                            Fill_grid()
                            save_click()
                            wait.Close()
                            Application.DoEvents()
                            Dim result1 As DialogResult = MessageBox.Show("'تم حذف الصف بنجاح'", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            wait.Close()
                            Application.DoEvents()
                            MessageBox.Show("لم يتم حذف الصف", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Catch ex As Exception
                        wait.Close()
                        Application.DoEvents()
                        MessageBox.Show("لم يتم حذف الصف", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                End If
                wait.Dispose()
                Application.DoEvents()
            End If

        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Grd__reg_FormCHG4_MouseClick"
    ''' <summary>
    ''' A right click anywhere on the grid opens the Insert/Delete menu at the pointer position,
    ''' relative to the grid.
    ''' </summary>
    Private Sub Grd__reg_FormCHG4_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grd__reg_FormCHG4.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Show(CType(grd__reg_FormCHG4, Control), e.Location)
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Hooks the key filter onto the grid's editing TextBox. Editors that are not a TextBox, such
    ''' as the combo in column 2, make the cast throw, and the empty Catch leaves them unhooked.
    ''' </summary>
    Private Sub grd__reg_FormCHG4_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles grd__reg_FormCHG4.EditingControlShowing
        Try
            '// Attach our handler when Editing Control is showing....
            '// this will catch the actual edit control and assign the KeyPress event on it.....
            Dim txt As TextBox = DirectCast((e.Control), TextBox)
            ' The grid reuses its editing control, so removing the handler before adding it keeps
            ' it from being attached more than once.
            RemoveHandler txt.KeyPress, New KeyPressEventHandler(AddressOf editingControl_keyPress)
            AddHandler txt.KeyPress, New KeyPressEventHandler(AddressOf editingControl_keyPress)
        Catch ex As Exception
        End Try
    End Sub

    '// this is where you can do all the validation from that you want....
    Private Sub editingControl_keyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        '//get the current cell on which this key event fired from DataGridView.....
        '//only numbers, backspace and decimal separators are accepted in the numeric columns
        If grd__reg_FormCHG4.CurrentCell.ColumnIndex = 6 Or grd__reg_FormCHG4.CurrentCell.ColumnIndex = 9 Or grd__reg_FormCHG4.CurrentCell.ColumnIndex = 12 Or grd__reg_FormCHG4.CurrentCell.ColumnIndex = 15 Or grd__reg_FormCHG4.CurrentCell.ColumnIndex = 16 Or grd__reg_FormCHG4.CurrentCell.ColumnIndex = 17 Or grd__reg_FormCHG4.CurrentCell.ColumnIndex = 18 Or grd__reg_FormCHG4.CurrentCell.ColumnIndex = 20 Then
            ' In the amount, premium, rate, security, cost and price columns, only digits,
            ' Backspace, "." and the Arabic decimal separator get through. For example, typing
            ' "12.5" is accepted, while "a" or "," is dropped.
            If IsNumeric(e.KeyChar.ToString) Or e.KeyChar = ControlChars.Back _
                 Or e.KeyChar = "." _
                 Or e.KeyChar = "٫" Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub
#Region "check date"

#Region "CheckInsert"
    ''' <summary>
    ''' Walks every row and applies date-order rules only to rows where none of cells 10,
    ''' 11, 13 or 19 reads "null" after trimming and lowercasing. Each broken pair is painted red
    ''' and the result becomes False. The marks stay until CellValidating clears them.
    ''' </summary>
    Private Function CheckInsert() As Boolean
        Dim dateA, dateB, dateC, dateD As Date
        Dim b As Boolean = True
        Dim i As Integer = 0
        For i = 0 To grd__reg_FormCHG4.RowCount - 1

            ' CDate in the checks below parses with the current culture. The dd/MM/yyyy text that
            ' save_click writes therefore reads back correctly only where the culture puts the day
            ' before the month.
            If GetString(grd__reg_FormCHG4.Rows(i).Cells(10).Value).Trim.ToLower <> "null" _
                And GetString(grd__reg_FormCHG4.Rows(i).Cells(11).Value).Trim.ToLower <> "null" _
                And GetString(grd__reg_FormCHG4.Rows(i).Cells(13).Value).Trim.ToLower <> "null" _
                And GetString(grd__reg_FormCHG4.Rows(i).Cells(19).Value).Trim.ToLower <> "null" Then

                ' Rule: the resolution date (10) must not be before the transaction date (3). For
                ' example, 10/05/2021 in cell 3 and 01/05/2021 in cell 10 turns both cells red.
                If getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(3).Value, "String").Trim.Length > 0 And getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(10).Value, "String").Trim.Length > 0 Then
                    dateA = CDate(grd__reg_FormCHG4.Rows(i).Cells(3).Value)
                    dateB = CDate(grd__reg_FormCHG4.Rows(i).Cells(10).Value)
                    If dateB.Date < dateA.Date Then
                        grd__reg_FormCHG4.Rows(i).Cells(3).Style.BackColor = Color.Red
                        grd__reg_FormCHG4.Rows(i).Cells(10).Style.BackColor = Color.Red
                        b = False
                    End If
                End If

                If getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(3).Value, "String").Trim.Length > 0 And getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(11).Value, "String").Trim.Length > 0 Then
                    dateA = CDate(grd__reg_FormCHG4.Rows(i).Cells(3).Value)
                    dateB = CDate(grd__reg_FormCHG4.Rows(i).Cells(11).Value)
                    If dateB.Date < dateA.Date Then
                        grd__reg_FormCHG4.Rows(i).Cells(3).Style.BackColor = Color.Red
                        grd__reg_FormCHG4.Rows(i).Cells(11).Style.BackColor = Color.Red
                        b = False
                    End If
                End If

                If getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(10).Value, "String").Trim.Length > 0 And getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(13).Value, "String").Trim.Length > 0 Then
                    dateC = CDate(grd__reg_FormCHG4.Rows(i).Cells(10).Value)
                    dateD = CDate(grd__reg_FormCHG4.Rows(i).Cells(13).Value)
                    If dateD.Date < dateC.Date Then
                        grd__reg_FormCHG4.Rows(i).Cells(10).Style.BackColor = Color.Red
                        grd__reg_FormCHG4.Rows(i).Cells(13).Style.BackColor = Color.Red
                        b = False
                    End If
                End If

                If getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(11).Value, "String").Trim.Length > 0 And getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(13).Value, "String").Trim.Length > 0 Then
                    dateA = CDate(grd__reg_FormCHG4.Rows(i).Cells(11).Value)
                    dateB = CDate(grd__reg_FormCHG4.Rows(i).Cells(13).Value)
                    If dateB.Date < dateA.Date Then
                        grd__reg_FormCHG4.Rows(i).Cells(11).Style.BackColor = Color.Red
                        grd__reg_FormCHG4.Rows(i).Cells(13).Style.BackColor = Color.Red
                        b = False
                    End If
                End If

                ' This pair is checked the other way round: the cell 13 date must not be after the
                ' cell 19 date.
                If getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(19).Value, "String").Trim.Length > 0 And getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(13).Value, "String").Trim.Length > 0 Then
                    dateC = CDate(grd__reg_FormCHG4.Rows(i).Cells(19).Value)
                    dateD = CDate(grd__reg_FormCHG4.Rows(i).Cells(13).Value)
                    If dateD.Date > dateC.Date Then
                        grd__reg_FormCHG4.Rows(i).Cells(13).Style.BackColor = Color.Red
                        grd__reg_FormCHG4.Rows(i).Cells(19).Style.BackColor = Color.Red
                        b = False
                    End If
                End If
            End If
        Next
        ' A single failing pair in any row blocks the whole save.
        Return b
    End Function

#End Region

#Region "CellValidating"
    ''' <summary>
    ''' Gives immediate warnings while editing. It never cancels the edit, so an invalid value stays
    ''' in the cell. A pair that now satisfies its rule has its red marks, left by CheckInsert,
    ''' reset to white.
    ''' </summary>
    Private Sub grd__reg_FormCHG4_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles grd__reg_FormCHG4.CellValidating
        ' Skips the last row, along with header and out-of-range indices.
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 And e.RowIndex < grd__reg_FormCHG4.Rows.Count - 1 Then
            ' The format check applies to the four free-text date columns. Column 3 uses the
            ' calendar editor and is not checked here.
            If e.ColumnIndex = 10 Or e.ColumnIndex = 11 Or e.ColumnIndex = 13 Or e.ColumnIndex = 19 Then
                If GetString(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value).Trim.Length > 0 Then
                    ' An invalid date shows a message and returns, so none of the pair checks
                    ' below run for this edit.
                    If Not IsValidDate(GetString(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(e.ColumnIndex).Value).Trim) Then
                        Dim result1 As DialogResult = MessageBox.Show("Please enter a valid date.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If
                End If
            End If

            ' Each block below runs when the edited column belongs to its pair and both cells are
            ' non-blank. The comparison rules are the same as CheckInsert's.
            If e.ColumnIndex = 3 Or e.ColumnIndex = 10 Then
                If getValue_checkNULL(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Value, "String").Trim.Length > 0 And getValue_checkNULL(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(10).Value, "String").Trim.Length > 0 Then
                    Dim firstDate As Date = CDate(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Value)
                    Dim secondDate As Date = CDate(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(10).Value)
                    If secondDate.Date < firstDate.Date Then
                        MessageBox.Show("The resolution date is earlier than the transaction date.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        ' Only cells currently red are reset. Cells without a red mark keep
                        ' whatever back color they had.
                        If grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Style.BackColor = Color.Red Then
                            grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Style.BackColor = Color.White
                        End If
                        If grd__reg_FormCHG4.Rows(e.RowIndex).Cells(10).Style.BackColor = Color.Red Then
                            grd__reg_FormCHG4.Rows(e.RowIndex).Cells(10).Style.BackColor = Color.White
                        End If
                    End If
                End If
            End If

            If e.ColumnIndex = 3 Or e.ColumnIndex = 11 Then
                If getValue_checkNULL(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Value, "String").Trim.Length > 0 And getValue_checkNULL(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(11).Value, "String").Trim.Length > 0 Then
                    Dim startDate As Date = CDate(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Value)
                    Dim sellDate As Date = CDate(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(11).Value)
                    If sellDate.Date < startDate.Date Then
                        MessageBox.Show("The selling date is earlier than the transaction date.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        If grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Style.BackColor = Color.Red Then
                            grd__reg_FormCHG4.Rows(e.RowIndex).Cells(3).Style.BackColor = Color.White
                        End If
                        If grd__reg_FormCHG4.Rows(e.RowIndex).Cells(11).Style.BackColor = Color.Red Then
                            grd__reg_FormCHG4.Rows(e.RowIndex).Cells(11).Style.BackColor = Color.White
                        End If
                    End If
                End If
            End If

            If e.ColumnIndex = 10 Or e.ColumnIndex = 13 Then
                If getValue_checkNULL(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(10).Value, "String").Trim.Length > 0 And getValue_checkNULL(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(13).Value, "String").Trim.Length > 0 Then
                    Dim resolutionDate As Date = CDate(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(10).Value)
                    If CDate(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(13).Value).Date < resolutionDate.Date Then
                        MessageBox.Show("The date is earlier than the resolution date.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        If grd__reg_FormCHG4.Rows(e.RowIndex).Cells(10).Style.BackColor = Color.Red Then
                            grd__reg_FormCHG4.Rows(e.RowIndex).Cells(10).Style.BackColor = Color.White
                        End If
                        If grd__reg_FormCHG4.Rows(e.RowIndex).Cells(13).Style.BackColor = Color.Red Then
                            grd__reg_FormCHG4.Rows(e.RowIndex).Cells(13).Style.BackColor = Color.White
                        End If
                    End If
                End If
            End If

            If e.ColumnIndex = 11 Or e.ColumnIndex = 13 Then
                If getValue_checkNULL(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(11).Value, "String").Trim.Length > 0 And getValue_checkNULL(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(13).Value, "String").Trim.Length > 0 Then
                    Dim laterDate As Date = CDate(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(13).Value)
                    Dim earlierDate As Date = CDate(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(11).Value)
                    If laterDate.Date < earlierDate.Date Then
                        MessageBox.Show("The date is earlier than the selling date.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        If grd__reg_FormCHG4.Rows(e.RowIndex).Cells(11).Style.BackColor = Color.Red Then
                            grd__reg_FormCHG4.Rows(e.RowIndex).Cells(11).Style.BackColor = Color.White
                        End If
                        If grd__reg_FormCHG4.Rows(e.RowIndex).Cells(13).Style.BackColor = Color.Red Then
                            grd__reg_FormCHG4.Rows(e.RowIndex).Cells(13).Style.BackColor = Color.White
                        End If
                    End If
                End If
            End If

            ' The cell 19 date must not be earlier than the cell 13 date, the same rule
            ' CheckInsert enforces in reverse order.
            If e.ColumnIndex = 13 Or e.ColumnIndex = 19 Then
                If getValue_checkNULL(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(13).Value, "String").Trim.Length > 0 And getValue_checkNULL(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(19).Value, "String").Trim.Length > 0 Then
                    Dim lastDate As Date = CDate(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(19).Value)
                    Dim priorDate As Date = CDate(grd__reg_FormCHG4.Rows(e.RowIndex).Cells(13).Value)
                    If lastDate.Date < priorDate.Date Then
                        MessageBox.Show("The last date is earlier than the previous date.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        If grd__reg_FormCHG4.Rows(e.RowIndex).Cells(13).Style.BackColor = Color.Red Then
                            grd__reg_FormCHG4.Rows(e.RowIndex).Cells(13).Style.BackColor = Color.White
                        End If
                        If grd__reg_FormCHG4.Rows(e.RowIndex).Cells(19).Style.BackColor = Color.Red Then
                            grd__reg_FormCHG4.Rows(e.RowIndex).Cells(19).Style.BackColor = Color.White
                        End If
                    End If
                End If
            End If
        End If
    End Sub
#End Region

#End Region

#Region "Insert_click"
    ''' <summary>
    ''' Copies each grid row, including the last, into B_MBP.Data_From_MBP and queues it with
    ''' AddFrom_MBP. Blank date cells become 0, and the button columns send their Tag text rather
    ''' than their caption.
    ''' </summary>
    Private Sub Insert_click()

        Dim i As Integer = 0
        For i = 0 To grd__reg_FormCHG4.Rows.Count - 1
            If grd__reg_FormCHG4.Rows(i).IsNewRow Then Continue For
            ' An id of 0 from a new row sits beside the stored ids of loaded rows in the same
            ' batch.
            B_MBP.Data_From_MBP.Id = CLng(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(0).Value, "Integer"))
            ' The No. display number is sent as FlagN3 through a string-to-Double conversion.
            B_MBP.Data_From_MBP.FlagN3 = CDbl(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(1).Value, "String"))
            B_MBP.Data_From_MBP.Nature_Tras = CStr(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(2).Value, "String"))
            ' Like cells 10, 11, 13 and 19, a blank transaction date maps to 0.
            If GetString(grd__reg_FormCHG4.Rows(i).Cells(3).Value).Trim.Length > 0 Then
                B_MBP.Data_From_MBP.Date_Mur = CLng(WebControlCS.UtilHelper.DateToNumber(CDate(grd__reg_FormCHG4.Rows(i).Cells(3).Value)))
            Else
                B_MBP.Data_From_MBP.Date_Mur = 0
            End If
            B_MBP.Data_From_MBP.Person_Name = CStr(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(4).Value, "String"))
            B_MBP.Data_From_MBP.Person_Add = CStr(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(5).Tag, "String"))
            B_MBP.Data_From_MBP.Amount = CDbl(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(6).Value, "Numeric"))
            B_MBP.Data_From_MBP.Period = CStr(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(7).Value, "String"))
            B_MBP.Data_From_MBP.Porpose_Loan = CStr(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(8).Tag, "String"))
            B_MBP.Data_From_MBP.Premium_Loan = CLng(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(9).Value, "Numeric"))

            ' Blank date cells map to 0, the same value save_click treats as no date when
            ' reloading.
            If GetString(grd__reg_FormCHG4.Rows(i).Cells(10).Value).Trim.Length > 0 Then
                B_MBP.Data_From_MBP.date_Passing = CLng(WebControlCS.UtilHelper.DateToNumber(CDate(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(10).Value, "String"))))
            Else
                B_MBP.Data_From_MBP.date_Passing = 0
            End If

            If GetString(grd__reg_FormCHG4.Rows(i).Cells(11).Value).Trim.Length > 0 Then
                B_MBP.Data_From_MBP.Date_Selling = CLng(WebControlCS.UtilHelper.DateToNumber(CDate(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(11).Value, "String"))))
            Else
                B_MBP.Data_From_MBP.Date_Selling = 0
            End If

            B_MBP.Data_From_MBP.Rate = CDbl(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(12).Value, "Numeric"))
            If GetString(grd__reg_FormCHG4.Rows(i).Cells(13).Value).Trim.Length > 0 Then
                B_MBP.Data_From_MBP.FlagN1 = CDbl(WebControlCS.UtilHelper.DateToNumber(CDate(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(13).Value, "String"))))
            Else
                B_MBP.Data_From_MBP.FlagN1 = 0
            End If
            B_MBP.Data_From_MBP.FlagC1 = CStr(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(14).Value, "String"))
            B_MBP.Data_From_MBP.Number_Sec = CDbl(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(15).Value, "Numeric"))
            B_MBP.Data_From_MBP.Nominal_Value = CDbl(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(16).Value, "Numeric"))
            B_MBP.Data_From_MBP.Paid = CDbl(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(17).Value, "Numeric"))

            ' CLng rounds the cost to a whole number. For example, 1250.6 is stored as 1251.
            B_MBP.Data_From_MBP.cost = CLng(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(18).Value, "Numeric"))
            If GetString(grd__reg_FormCHG4.Rows(i).Cells(19).Value).Trim.Length > 0.0 Then
                B_MBP.Data_From_MBP.FlagN2 = CDbl(WebControlCS.UtilHelper.DateToNumber(CDate(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(19).Value, "String"))))
            Else
                B_MBP.Data_From_MBP.FlagN2 = 0
            End If
            B_MBP.Data_From_MBP.Selling_price = CDbl(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(20).Value, "Numeric"))
            B_MBP.Data_From_MBP.Remark = CStr(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(21).Tag, "String"))
            B_MBP.Data_From_MBP.Sing = CStr(getValue_checkNULL(grd__reg_FormCHG4.Rows(i).Cells(22).Value, "String"))


            ' Data_From_MBP is reused for every row, so all its fields are set above before each
            ' AddFrom_MBP call.
            B_MBP.AddFrom_MBP()


        Next
    End Sub
#End Region


#Region "contextmenu_MenuStrip"
    ''' <summary>
    ''' Inserts one blank row directly below the clicked row after a Yes/No prompt that shows that
    ''' row's No.
    ''' </summary>
    Private Sub InsertRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertRowToolStripMenuItem.Click
        ' Does nothing until a data cell has been clicked, and also after a header click or a click
        ' on the new-entry row.
        If _CurrRow >= 0 AndAlso Not grd__reg_FormCHG4.Rows(_CurrRow).IsNewRow Then
            If MessageBox.Show("هل أنت متأكد من إضافة صف فارغ تحت" + GetString(grd__reg_FormCHG4.Rows(_CurrRow).Cells(1).Value).Trim + "؟", MsgTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                ' Inserting raises RowsAdded, which shifts the No. of every following row down by
                ' one.
                grd__reg_FormCHG4.Rows.Insert(_CurrRow + 1, 1)
            End If
        End If
    End Sub

#End Region
End Class
