''' <summary>
''' Screen code for the SH/3 grid. LoadMasterData fetches a DataSet for a numeric date range,
''' LoadGrid copies its table "T" into grid cells by fixed column index, and InsertGridData reads
''' the same indices back into the business object before Insert. These column positions are the
''' contract between the methods: 0 is the row key; 5, 6, 7, 16 and 18 are dates held as dd/MM/yy
''' text; 17 and 20 are button cells whose Tag holds the remark text. Cell 4 is neither loaded nor
''' saved.
''' </summary>
Public Class FormSH_3

    ''' <summary>
    ''' Progress window shown around loads, saves and deletes; each operation creates a new one and
    ''' disposes it when finished.
    ''' </summary>
    Dim Wait_Window As frm_wait
    Dim RowNo As Integer
    Dim ColNo As Integer
    ''' <summary>
    ''' Result of the last GetData_Form_SH3 call. LoadGrid reads only its table named "T", and a
    ''' missing data set or table leaves the grid empty.
    ''' </summary>
    Dim ds As DataSet
    ''' <summary>
    ''' Business object created fresh for each load, save or delete and set to Nothing afterwards,
    ''' so InsertGridData works only while SaveData holds a new instance.
    ''' </summary>
    Dim Data_From_SH3_BLL As W23ACBLL.Form_SH3_BLL
    ''' <summary>
    ''' Error holder passed to Insert and DeleteRec; its DatabaseError text is shown when a save
    ''' fails.
    ''' </summary>
    Dim Wex As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Positive key returned by the last successful Insert.
    ''' </summary>
    Dim Newkey As Integer
    ''' <summary>
    ''' Index of the last row clicked in the grid, read by the insert and delete menu items. It is
    ''' -1 before any click and after a click on a header.
    ''' </summary>
    Dim Data_Row_Id As Integer = -1
    ''' <summary>
    ''' Range bounds held as the numbers produced by UtilHelper.DateToNumber; LoadMasterData sends 0
    ''' in both when no full range is selected.
    ''' </summary>
    Dim dt_to As Integer
    Dim dt_from As Integer

    ''' <summary>
    ''' Receives the range as date numbers from the caller before the form loads; FormSH_3_Load
    ''' converts them back into the pickers only when both are positive.
    ''' </summary>
    Public Sub sendoption(ByVal dt_from As Integer, ByVal dt_to As Integer)
        SetFormSettings(Me)
        Me.dt_to = dt_to
        Me.dt_from = dt_from
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Synchronous reload that runs on the UI thread. DoEvents lets the wait window paint before
    ''' LoadMasterData blocks, and the pumping after Close lets it disappear before Dispose.
    ''' </summary>
    Private Sub LoadData()

        Wait_Window = New frm_wait 'Create an object of frmWait_Form.
        Wait_Window.Show() 'Show form of Wait
        Application.DoEvents()

        LoadMasterData()
        LoadGrid()

        Wait_Window.Close() 'Close form of Wait
        Application.DoEvents()
        Wait_Window.Dispose()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Queries the rows for the range in the pickers and replaces ds. The grid is not touched, so
    ''' every caller follows this with LoadGrid.
    ''' </summary>
    Public Sub LoadMasterData()
        Data_From_SH3_BLL = New W23ACBLL.Form_SH3_BLL
        ' A range is sent only when both pickers are checked. If either is unchecked both bounds
        ' become 0; for example, with only dtp_from checked the query still runs with 0 and 0.
        If dtp_Dated.Checked And dtp_from.Checked Then
            dt_to = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(dtp_Dated.Value))
            dt_from = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(dtp_from.Value))
        Else
            dt_to = 0
            dt_from = 0
        End If
        ds = Data_From_SH3_BLL.GetData_Form_SH3(dt_to, dt_from, _isServer)

        Data_From_SH3_BLL = Nothing

    End Sub

    ''' <summary>
    ''' Copies every grid row into Data_From_SH3 and queues it with AddFrom_SH3, using the same
    ''' column indices that LoadGrid fills. Empty numeric cells become 0 and empty text cells stay
    ''' empty strings.
    ''' </summary>
    Private Sub InsertGridData()
        For i As Integer = 0 To grd__reg_FormSH2.RowCount - 1
            If grd__reg_FormSH2.Rows(i).IsNewRow Then Continue For
            ' Cell 0 is the row key; a row without one is sent with Id 0.
            Data_From_SH3_BLL.Data_From_SH3.Id = CLng(NullToValue(grd__reg_FormSH2.Rows(i).Cells(0).Value, "0"))
            Data_From_SH3_BLL.Data_From_SH3.RefernceEntry = CStr(NullToValue(grd__reg_FormSH2.Rows(i).Cells(1).Value, ""))
            Data_From_SH3_BLL.Data_From_SH3.AlotteName = CStr(NullToValue(grd__reg_FormSH2.Rows(i).Cells(2).Value, ""))
            Data_From_SH3_BLL.Data_From_SH3.StatusAlotte = CStr(NullToValue(grd__reg_FormSH2.Rows(i).Cells(3).Value, ""))
            ' Date cells hold dd/MM/yy text. A non-blank cell is parsed with CDate under the
            ' current culture and stored as its date number; a blank cell is stored as 0. The same
            ' rule applies to cells 6, 7, 16 and 18.
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(5).Value, "").Trim.Length > 0 Then
                Data_From_SH3_BLL.Data_From_SH3.DatePassresoulation = Convert.ToInt64(WebControlCS.UtilHelper.DateToNumber(CDate(NullToValue(grd__reg_FormSH2.Rows(i).Cells(5).Value, ""))))
            Else
                Data_From_SH3_BLL.Data_From_SH3.DatePassresoulation = 0
            End If
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(6).Value, "").Trim.Length > 0 Then
                Data_From_SH3_BLL.Data_From_SH3.DateSpacialReso = Convert.ToInt64(WebControlCS.UtilHelper.DateToNumber(CDate(NullToValue(grd__reg_FormSH2.Rows(i).Cells(6).Value, ""))))
            Else
                Data_From_SH3_BLL.Data_From_SH3.DateSpacialReso = 0
            End If
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(7).Value, "").Trim.Length > 0 Then
                Data_From_SH3_BLL.Data_From_SH3.DateIssue = Convert.ToInt64(WebControlCS.UtilHelper.DateToNumber(CDate(NullToValue(grd__reg_FormSH2.Rows(i).Cells(7).Value, ""))))
            Else
                Data_From_SH3_BLL.Data_From_SH3.DateIssue = 0
            End If
            Data_From_SH3_BLL.Data_From_SH3.NumberEquity = CLng(NullToValue(grd__reg_FormSH2.Rows(i).Cells(8).Value, "0"))
            Data_From_SH3_BLL.Data_From_SH3.CertifictaeNo = CStr(NullToValue(grd__reg_FormSH2.Rows(i).Cells(9).Value, ""))
            Data_From_SH3_BLL.Data_From_SH3.FaceValue = CDbl(NullToValue(grd__reg_FormSH2.Rows(i).Cells(10).Value, "0"))
            Data_From_SH3_BLL.Data_From_SH3.PriceShare = CDbl(NullToValue(grd__reg_FormSH2.Rows(i).Cells(11).Value, "0"))
            Data_From_SH3_BLL.Data_From_SH3.AmountPaidUp = CDbl(NullToValue(grd__reg_FormSH2.Rows(i).Cells(12).Value, "0"))
            Data_From_SH3_BLL.Data_From_SH3.RecivedCash = CDbl(NullToValue(grd__reg_FormSH2.Rows(i).Cells(13).Value, "0"))
            Data_From_SH3_BLL.Data_From_SH3.OtherCash = CStr(NullToValue(grd__reg_FormSH2.Rows(i).Cells(14).Value, ""))
            Data_From_SH3_BLL.Data_From_SH3.LockPeriod = CStr(NullToValue(grd__reg_FormSH2.Rows(i).Cells(15).Value, ""))
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(16).Value, "").Trim.Length > 0 Then
                Data_From_SH3_BLL.Data_From_SH3.DateOfExpary = Convert.ToInt64(WebControlCS.UtilHelper.DateToNumber(CDate(NullToValue(grd__reg_FormSH2.Rows(i).Cells(16).Value, ""))))
            Else
                Data_From_SH3_BLL.Data_From_SH3.DateOfExpary = 0
            End If
            ' Remarks come from the Tag, not the Value, because the Value of this button cell is
            ' only the caption set by LoadComboBox or the click handler. Cell 20 works the same
            ' way.
            Data_From_SH3_BLL.Data_From_SH3.Remarks = CStr(NullToValue(grd__reg_FormSH2.Rows(i).Cells(17).Tag, ""))
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(18).Value, "").Trim.Length > 0 Then
                Data_From_SH3_BLL.Data_From_SH3.Datejoning = Convert.ToInt64(WebControlCS.UtilHelper.DateToNumber(CDate(NullToValue(grd__reg_FormSH2.Rows(i).Cells(18).Value, ""))))
            Else
                Data_From_SH3_BLL.Data_From_SH3.Datejoning = 0
            End If
            Data_From_SH3_BLL.Data_From_SH3.FairValue = CDbl(NullToValue(grd__reg_FormSH2.Rows(i).Cells(19).Value, "0"))
            Data_From_SH3_BLL.Data_From_SH3.BasicValution = CStr(NullToValue(grd__reg_FormSH2.Rows(i).Cells(20).Tag, ""))
            Data_From_SH3_BLL.Data_From_SH3.NameValuer = CStr(NullToValue(grd__reg_FormSH2.Rows(i).Cells(21).Value, ""))
            ' Each row is handed to the business object here; nothing reaches the database until
            ' SaveData calls Insert.
            Data_From_SH3_BLL.AddFrom_SH3()
        Next

    End Sub

    ''' <summary>
    ''' Save sequence: build a new business object, queue all rows, and call Insert once. On a
    ''' positive result the form reloads from the database, so the grid shows the stored keys and
    ''' values.
    ''' </summary>
    Private Sub SaveData()
        Wait_Window = New frm_wait
        Wait_Window.Show()
        ' Refresh repaints this form so the wait window is visible before the blocking insert
        ' starts.
        Me.Refresh()
        Wex = BrasatiaException.BrasatiaException.getNewObject
        Data_From_SH3_BLL = New W23ACBLL.Form_SH3_BLL
        InsertGridData()

        Dim res As Integer = Data_From_SH3_BLL.Insert(_isServer, Wex)
        ' Insert reports success as a positive number. Zero or less leaves the grid as edited and
        ' shows the database error text.
        If res > 0 Then
            Newkey = res
            LoadMasterData()

            LoadGrid()
            Wait_Window.Close()
            Me.Refresh()

            MessageBox.Show("تم الحفظ بنجاح", _accountof, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Wait_Window.Close()
            Application.DoEvents()
            MessageBox.Show(Wex.DatabaseError, _accountof, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Data_From_SH3_BLL = Nothing
        Wait_Window.Dispose()
        Me.Refresh()
    End Sub

    Private Sub LoadGrid()
        ' Clearing first discards any unsaved edits on every reload.
        grd__reg_FormSH2.Rows.Clear()
        Dim I As Integer = 0
        If Not ds Is Nothing Then
            If Not ds.Tables("T") Is Nothing Then
                For Each r As DataRow In ds.Tables("T").Rows
                    ' Adding the row raises RowsAdded, which numbers cell 1; cell 0 takes the stored
                    ' key.
                    Dim idx As Integer = grd__reg_FormSH2.Rows.Add()
                    grd__reg_FormSH2.Rows(I).Cells(0).Value = NullToValue(r("Piad_id"), "0")
                    grd__reg_FormSH2.Rows(I).Cells(1).Value = NullToValue(r("Houlde_Name"), "")
                    grd__reg_FormSH2.Rows(I).Cells(2).Value = NullToValue(r("jmoha"), "")
                    grd__reg_FormSH2.Rows(I).Cells(3).Value = NullToValue(r("groupcompanyname"), "")
                    ' Stored dates are numbers. A null or 0 gives an empty cell, and any positive
                    ' number goes through NumberToDate and is shown as dd/MM/yy. For example, 5
                    ' March 2023 shows as 05/03/23, the text that InsertGridData and the
                    ' validators later parse back with CDate.
                    If NullToValue(r("MorageTerm"), "0") > 0 Then
                        Dim PriceNumber As Decimal = CDec(NullToValue(r("MorageTerm"), "0"))
                        grd__reg_FormSH2.Rows(I).Cells(5).Value = WebControlCS.UtilHelper.NumberToDate(PriceNumber).Date.ToString("dd/MM/yy")
                    Else
                        grd__reg_FormSH2.Rows(I).Cells(5).Value = ""
                    End If

                    If NullToValue(r("MorageTermAfter"), "0") > 0 Then
                        Dim PriceNumber2 As Decimal = CDec(NullToValue(r("MorageTermAfter"), "0"))
                        grd__reg_FormSH2.Rows(I).Cells(6).Value = WebControlCS.UtilHelper.NumberToDate(PriceNumber2).Date.ToString("dd/MM/yy")
                    Else
                        grd__reg_FormSH2.Rows(I).Cells(6).Value = ""
                    End If

                    If NullToValue(r("DateFinal"), "0") > 0 Then
                        Dim PriceNumber2 As Decimal = CDec(NullToValue(r("DateFinal"), "0"))
                        grd__reg_FormSH2.Rows(I).Cells(7).Value = WebControlCS.UtilHelper.NumberToDate(PriceNumber2).Date.ToString("dd/MM/yy")
                    Else
                        grd__reg_FormSH2.Rows(I).Cells(7).Value = ""
                    End If

                    grd__reg_FormSH2.Rows(I).Cells(8).Value = NullToValue(r("Nom_shre"), "0")
                    grd__reg_FormSH2.Rows(I).Cells(9).Value = NullToValue(r("NoorderH"), "")
                    grd__reg_FormSH2.Rows(I).Cells(10).Value = NullToValue(r("FaceV"), "0")
                    grd__reg_FormSH2.Rows(I).Cells(11).Value = NullToValue(r("PriceV"), "0")
                    grd__reg_FormSH2.Rows(I).Cells(12).Value = NullToValue(r("AmtUn"), "0")
                    grd__reg_FormSH2.Rows(I).Cells(13).Value = NullToValue(r("AmtCash"), "0")
                    grd__reg_FormSH2.Rows(I).Cells(14).Value = NullToValue(r("OtherCash"), "")
                    grd__reg_FormSH2.Rows(I).Cells(15).Value = NullToValue(r("LocPeriod"), "")

                    If NullToValue(r("impoExp"), "0") > 0 Then
                        Dim PriceNumber3 As Decimal = CDec(NullToValue(r("impoExp"), "0"))
                        grd__reg_FormSH2.Rows(I).Cells(16).Value = WebControlCS.UtilHelper.NumberToDate(PriceNumber3).Date.ToString("dd/MM/yy")
                    Else
                        grd__reg_FormSH2.Rows(I).Cells(16).Value = ""
                    End If

                    ' The full remark is kept in the Tag; LoadComboBox then turns it into a
                    ' caption and a tooltip.
                    grd__reg_FormSH2.Rows(I).Cells(17).Tag = NullToValue(r("remarkby"), "")

                    If NullToValue(r("lastpriceentry"), "0") > 0 Then
                        Dim PriceNumber3 As Decimal = CDec(NullToValue(r("lastpriceentry"), "0"))
                        grd__reg_FormSH2.Rows(I).Cells(18).Value = WebControlCS.UtilHelper.NumberToDate(PriceNumber3).Date.ToString("dd/MM/yy")
                    Else
                        grd__reg_FormSH2.Rows(I).Cells(18).Value = ""
                    End If
                    grd__reg_FormSH2.Rows(I).Cells(19).Value = NullToValue(r("basicevoution"), "0")
                    grd__reg_FormSH2.Rows(I).Cells(20).Tag = NullToValue(r("organization"), "")
                    grd__reg_FormSH2.Rows(I).Cells(21).Value = NullToValue(r("Coment"), "")

                    I += 1
                Next
                grd__reg_FormSH2.Rows(grd__reg_FormSH2.Rows.Count - 1).Cells(1).Value = CStr(grd__reg_FormSH2.Rows.Count)
            End If
        End If
        ' Remark captions depend on the Tags just filled, so this call must come after the rows
        ' are loaded.
        LoadComboBox()
    End Sub

    ''' <summary>
    ''' Sets the visible caption and tooltip of the two remark button columns from their Tags.
    ''' Non-blank text gives the show-remarks caption with the trimmed text as tooltip; blank text
    ''' gives the add-remarks caption and no tooltip. The click handler repeats the same rule after
    ''' the dialog closes.
    ''' </summary>
    Private Sub LoadComboBox()
        For Each Row As DataGridViewRow In grd__reg_FormSH2.Rows
            If NullToValue(Row.Cells(17).Tag, "").ToString.Trim.Length > 0 Then
                Row.Cells(17).Value = "عرض الملاحظات"
                Row.Cells(17).ToolTipText = NullToValue(Row.Cells(17).Tag, "").ToString.Trim
            Else
                Row.Cells(17).ToolTipText = ""
                Row.Cells(17).Value = "اضافة الملاحظات"
            End If
            If NullToValue(Row.Cells(20).Tag, "").ToString.Trim.Length > 0 Then
                Row.Cells(20).Value = "عرض الملاحظات"
                Row.Cells(20).ToolTipText = NullToValue(Row.Cells(20).Tag, "").ToString.Trim
            Else
                Row.Cells(20).ToolTipText = ""
                Row.Cells(20).Value = "اضافة الملاحظات"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Commits each edit as soon as the cell becomes dirty. Calendar and text values therefore land
    ''' in the cell's Value without the user leaving the cell, and CellValidating reads the new
    ''' entry.
    ''' </summary>
    Private Sub grd__reg__CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd__reg_FormSH2.CurrentCellDirtyStateChanged
        If grd__reg_FormSH2.IsCurrentCellDirty Then
            grd__reg_FormSH2.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Cancelling suppresses the grid's default error dialog for values that a cell cannot format
    ''' or parse.
    ''' </summary>
    Private Sub grd__reg_FormSH2_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles grd__reg_FormSH2.DataError

        e.Cancel = True

    End Sub

    ''' <summary>
    ''' Runs on the worker thread, where InvokeRequired is true. Invoke therefore marshals LoadData
    ''' onto the UI thread and the worker waits for it, so the grid and the wait window are only
    ''' touched from the UI thread. Any exception is swallowed by the empty Catch.
    ''' </summary>
    Private Sub grd__reg_FormSH2_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            If Me.InvokeRequired Then
                Dim res As Object = Me.Invoke(New de(AddressOf LoadData))
            Else
                Dim ia As System.IAsyncResult = Me.BeginInvoke(New de(AddressOf LoadData))
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Maximises the form and starts the initial load through BackgroundWorker1. It then shows the
    ''' range handed in by sendoption, but only when both numbers are positive.
    ''' </summary>
    Private Sub FormSH_3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The grid's dates are written day first (dd/MM/yy) and read back with CDate.
        RunDayFirst(Me)
        Me.WindowState = FormWindowState.Maximized

        BackgroundWorker1.RunWorkerAsync()
        If dt_from > 0 And dt_to > 0 Then
            dtp_from.Value = WebControlCS.UtilHelper.NumberToDate(dt_to)
            dtp_Dated.Value = WebControlCS.UtilHelper.NumberToDate(dt_from)
        End If
    End Sub

    ''' <summary>
    ''' Every cell click records its row for the context menu, including right clicks and -1 for
    ''' headers. Clicks on the remark columns 17 and 20 open Frm_Remark modally with the current Tag
    ''' and write the returned text back.
    ''' </summary>
    Private Sub grd__reg_FormSH2_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grd__reg_FormSH2.CellMouseClick
        Dim f As New Frm_Remark
        Data_Row_Id = e.RowIndex

        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            grd__reg_FormSH2.Rows(e.RowIndex).Selected = True
            grd__reg_FormSH2.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
            ' The dialog's _TextRemark becomes the new Tag even when it is blank, so clearing the
            ' text in the dialog removes the remark. The caption and tooltip follow the same rule
            ' as LoadComboBox.
            If e.RowIndex >= 0 And e.ColumnIndex = 17 Then

                f.SendOption(CStr(grd__reg_FormSH2.Rows(e.RowIndex).Cells(17).Tag))
                f.ShowDialog()
                If NullToValue(f._TextRemark, "").ToString.Trim.Length > 0 Then
                    grd__reg_FormSH2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "عرض الملاحظات"
                    grd__reg_FormSH2.Rows(e.RowIndex).Cells(17).ToolTipText = NullToValue(f._TextRemark, "").ToString.Trim
                Else
                    grd__reg_FormSH2.Rows(e.RowIndex).Cells(17).ToolTipText = ""
                    grd__reg_FormSH2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "اضافة الملاحظات"
                End If

                grd__reg_FormSH2.Rows(e.RowIndex).Cells(17).Tag = f._TextRemark

            End If
            ' Same flow as column 17, applied to the column 20 Tag that InsertGridData saves as
            ' BasicValution.
            If e.RowIndex >= 0 And e.ColumnIndex = 20 Then

                f.SendOption(CStr(grd__reg_FormSH2.Rows(e.RowIndex).Cells(20).Tag))
                f.ShowDialog()
                If NullToValue(f._TextRemark, "").ToString.Trim.Length > 0 Then
                    grd__reg_FormSH2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "عرض الملاحظات"
                    grd__reg_FormSH2.Rows(e.RowIndex).Cells(20).ToolTipText = NullToValue(f._TextRemark, "").ToString.Trim
                Else
                    grd__reg_FormSH2.Rows(e.RowIndex).Cells(20).ToolTipText = ""
                    grd__reg_FormSH2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "اضافة الملاحظات"
                End If
                grd__reg_FormSH2.Rows(e.RowIndex).Cells(20).Tag = f._TextRemark

            End If

            ' One dialog object serves both columns and is released here, after at most one of the
            ' two branches has shown it.
            f.Close()
            f.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Renumbers cell 1, the read-only entry number saved as the reference entry, of every row from
    ''' 1 upward whenever rows are added; for example, inserting below the second of three rows
    ''' leaves them reading 1, 2, 3, 4. Cell 0 keeps each row's key.
    ''' </summary>
    Private Sub grd__reg__RowsAdded(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd__reg_FormSH2.RowsAdded, grd__reg_FormSH2.UserAddedRow
        Dim I As Integer = 1
        For Each row As DataGridViewRow In grd__reg_FormSH2.Rows
            row.Cells(1).Value = CStr(I)
            I += 1
        Next
    End Sub

    ''' <summary>
    ''' KeyPreview is not set, so this fires only while the form itself, not a child control, has
    ''' the focus.
    ''' </summary>
    Private Sub FormSH_3_KeyDown1(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the record whose key is in cell 0 of the last clicked row, then reloads. Rows with
    ''' key 0 are skipped without a message. Exceptions, including the failed lookup when
    ''' Data_Row_Id is -1, close the wait window and show the delete error message.
    ''' </summary>
    Private Sub DeleteRowToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click

        If MessageBox.Show("هل تريد حذف الاقرار التالي? " & vbCrLf & " حذفه لايمكن التراجع عنه" & vbCrLf & vbCrLf & "", _accountof, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Try
                Dim RecKey As Integer = CInt(NullToValue(grd__reg_FormSH2.Rows(Data_Row_Id).Cells(0).Value, "0"))
                If RecKey > 0 Then
                    Wait_Window = New frm_wait 'Create an object of frmWait_Form.
                    Wait_Window.Show() 'Show form of Wait
                    Application.DoEvents()

                    Data_From_SH3_BLL = New W23ACBLL.Form_SH3_BLL
                    Wex = BrasatiaException.BrasatiaException.getNewObject
                    ' DeleteRec returns a Boolean. On success the data set and the grid are
                    ' rebuilt so the removed row disappears.
                    If Data_From_SH3_BLL.DeleteRec(RecKey, _isServer, Wex) Then

                        LoadMasterData()
                        LoadGrid()
                        Wait_Window.Close() 'Close form of Wait
                        Application.DoEvents()
                        MessageBox.Show("تم المسح بنجاح" & vbCrLf, _accountof, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        Wait_Window.Close() 'Close form of Wait
                        Application.DoEvents()
                        MessageBox.Show("حدث خطأ أثناء المسح " & vbCrLf, _accountof, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            Catch ex As Exception
                If Wait_Window IsNot Nothing AndAlso Not Wait_Window.IsDisposed Then
                    Wait_Window.Close()
                End If
                MessageBox.Show("حدث خطأ أثناء المسح " & vbCrLf, _accountof, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Wait_Window.Dispose()
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' The menu is shown by hand on a right click anywhere in the grid, since it is not attached
    ''' through the grid's ContextMenuStrip property. The row it acts on is whatever Data_Row_Id
    ''' holds.
    ''' </summary>
    Private Sub grd__reg__MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grd__reg_FormSH2.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Show(grd__reg_FormSH2, e.Location)
        End If
    End Sub

    ''' <summary>
    ''' Attaches the key filter to each text-box editor the grid shows. The grid reuses editor
    ''' controls between cells, so the handler is removed before it is added to keep a single
    ''' subscription. Editors that are not a TextBox make CType throw, and the empty Catch leaves
    ''' them unfiltered.
    ''' </summary>
    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles grd__reg_FormSH2.EditingControlShowing
        Try
            Dim textBox As TextBox = CType(e.Control, TextBox)
            RemoveHandler textBox.KeyPress, AddressOf AddNumericOnly
            AddHandler textBox.KeyPress, AddressOf AddNumericOnly
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Filters keys only while the current cell is in column 10, 11, 12, 13, 14 or 18. There,
    ''' digits, backspace, '.' and '-' pass and every other key is dropped, so typing 12a leaves 12.
    ''' Each key is judged on its own, not the resulting text.
    ''' </summary>
    Private Sub AddNumericOnly(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        If (grd__reg_FormSH2.CurrentCell.ColumnIndex = 10 Or grd__reg_FormSH2.CurrentCell.ColumnIndex = 11 Or grd__reg_FormSH2.CurrentCell.ColumnIndex = 12 Or grd__reg_FormSH2.CurrentCell.ColumnIndex = 13 Or grd__reg_FormSH2.CurrentCell.ColumnIndex = 14 Or grd__reg_FormSH2.CurrentCell.ColumnIndex = 18) Then
            If IsNumeric(e.KeyChar.ToString) Or e.KeyChar = ChrW(Keys.Back) Or e.KeyChar = "." Or e.KeyChar = "-" Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks the search range before btn_OK reloads: both pickers must be checked, and dtp_Dated
    ''' must not be later than dtp_from. For example, dtp_Dated on 10 January and dtp_from on 5
    ''' January gives a non-zero DateDiff and 5 &lt; 10, so the search is refused; equal days pass.
    ''' </summary>
    Private Function CheckValidate() As Boolean
        CheckValidate = True
        ' Both bounds are converted before the checks, so dt_to and dt_from change even when
        ' validation fails; LoadMasterData recomputes them anyway.
        dt_to = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(dtp_Dated.Value))
        dt_from = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(dtp_from.Value))

        If dtp_Dated.Checked = False Then
            Dim result As DialogResult = MessageBox.Show(" قم بتحديد بداية الفترة " & "  ", " فترة التحليل ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CheckValidate = False
            Exit Function
        End If
        If dtp_from.Checked = False Then
            Dim result As DialogResult = MessageBox.Show(" قم بتحديد نهاية الفترة " & "  ", " فترة التحليل ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CheckValidate = False
            Exit Function
        End If
        If DateDiff(DateInterval.Day, dtp_from.Value.Date, dtp_Dated.Value.Date) <> 0 Then
            If dtp_from.Value.Date < dtp_Dated.Value.Date Then
                MessageBox.Show("لايمكن ان تكون بداية الفترة اكبر من نهاية الفترة ", "فترة التحليل", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CheckValidate = False
                Exit Function
            End If
        End If
    End Function

    ''' <summary>
    ''' After a confirmation that quotes the clicked row's cell 1, inserts one blank row directly
    ''' below that row. With Data_Row_Id at -1 nothing happens. The new row has no key, so
    ''' InsertGridData sends Id 0 for it.
    ''' </summary>
    Private Sub InsertRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertRowToolStripMenuItem.Click

        If Data_Row_Id >= 0 AndAlso Not grd__reg_FormSH2.Rows(Data_Row_Id).IsNewRow Then
            If MessageBox.Show("هل تريد إضافة اقرار جديد عن" & vbCrLf & NullToString(grd__reg_FormSH2.Rows(Data_Row_Id).Cells(1).Value).Trim & "", _accountof, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                grd__reg_FormSH2.Rows.Insert(Data_Row_Id + 1, 1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Saving goes ahead only when Checkvisble passes for every row.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        If Checkvisble() Then
            SaveData()
        End If
    End Sub

    ''' <summary>
    ''' The range is validated before loading, and LoadData runs here synchronously rather than
    ''' through the worker.
    ''' </summary>
    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        If CheckValidate() Then
            LoadData()
        End If
    End Sub

    ''' <summary>
    ''' Hands the current range numbers to FormSH_3Excel, opened as a child of the main MDI form,
    ''' then closes this form; unsaved grid edits are lost.
    ''' </summary>
    Private Sub btn_NView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_NView.Click
        Dim f As New FormSH_3Excel
        f.MdiParent = MDI23AC.MainForm
        f.sendoption(dt_to, dt_from)
        f.Show()
        f = Nothing
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks every row before saving. A missing required cell shows a warning and ends the check
    ''' at the first one found. A date pair out of order paints both cells red and clears the
    ''' result, but the loop continues into the required checks. CellValidating turns red cells
    ''' white again once the pair is in order.
    ''' </summary>
    Private Function Checkvisble() As Boolean
        Dim date1, date2, date3, date4, date5, date6 As Date
        Checkvisble = True
        For i As Integer = 0 To grd__reg_FormSH2.RowCount - 1
            If grd__reg_FormSH2.Rows(i).IsNewRow Then Continue For
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(1).Value, "").Trim.Length = 0 Then
                Dim result As DialogResult = MessageBox.Show("قم بادخال المساهم الاصلي  " & "  ", _accountof, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                grd__reg_FormSH2.Focus()
                Checkvisble = False
                Exit Function
            End If
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(2).Value, "").Trim.Length = 0 Then
                MessageBox.Show("المجموعة " & " ", _accountof, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                grd__reg_FormSH2.Focus()
                Checkvisble = False
                Exit Function
            End If
            ' Order rules for a row: cell 5 not after 6, cell 6 not after 7, and cell 16 not after
            ' 18. For example, 05/03/23 in cell 5 and 01/03/23 in cell 6 turns both cells red.
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(5).Value, "").Trim.Length > 0 And NullToValue(grd__reg_FormSH2.Rows(i).Cells(6).Value, "").Trim.Length > 0 Then
                date1 = CDate(grd__reg_FormSH2.Rows(i).Cells(5).Value)
                date2 = CDate(grd__reg_FormSH2.Rows(i).Cells(6).Value)
                If date1.Date > date2.Date Then
                    grd__reg_FormSH2.Rows(i).Cells(5).Style.BackColor = Color.Red
                    grd__reg_FormSH2.Rows(i).Cells(6).Style.BackColor = Color.Red
                    Checkvisble = False
                End If
            End If
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(6).Value, "").Trim.Length > 0 And NullToValue(grd__reg_FormSH2.Rows(i).Cells(7).Value, "").Trim.Length > 0 Then
                date3 = CDate(grd__reg_FormSH2.Rows(i).Cells(6).Value)
                date4 = CDate(grd__reg_FormSH2.Rows(i).Cells(7).Value)
                If date3.Date > date4.Date Then
                    grd__reg_FormSH2.Rows(i).Cells(6).Style.BackColor = Color.Red
                    grd__reg_FormSH2.Rows(i).Cells(7).Style.BackColor = Color.Red
                    Checkvisble = False
                End If
            End If
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(5).Value, "").Trim.Length = 0 Then
                Dim result As DialogResult = MessageBox.Show("تاريخ المراهق على المسكت" & " ", _accountof, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                grd__reg_FormSH2.Focus()
                Checkvisble = False
                Exit Function
            End If
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(6).Value, "").Trim.Length = 0 Then
                MessageBox.Show("تاريخ المراهق على المسكت خلال فترة التحليل" & " ", _accountof, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                grd__reg_FormSH2.Focus()
                Checkvisble = False
                Exit Function
            End If
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(7).Value, "").Trim.Length = 0 Then
                MessageBox.Show("تاريخ المراهق النهائي " & " ", _accountof, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                grd__reg_FormSH2.Focus()
                Checkvisble = False
                Exit Function
            End If
            ' With a default of "0", a null cell yields "0" and passes; only a value that is
            ' itself blank text fails. Cells 10 and 19 are checked the same way.
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(8).Value, "0").ToString.Trim.Length = 0 Then
                Dim result As DialogResult = MessageBox.Show("المقطعى الاسهم" & " ", _accountof, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                grd__reg_FormSH2.Focus()
                Checkvisble = False
                Exit Function
            End If
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(9).Value, "").Trim.Length = 0 Then
                Dim result As DialogResult = MessageBox.Show("المساهم الاصلي الذي يتحول له الاسهم المملوكة" & " ", _accountof, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                grd__reg_FormSH2.Focus()
                Checkvisble = False
                Exit Function
            End If
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(10).Value, "0").ToString.Trim.Length = 0 Then
                MessageBox.Show("القيمة الاسمية للسهم (ريال)" & " ", _accountof, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                grd__reg_FormSH2.Focus()
                Checkvisble = False
                Exit Function
            End If
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(11).Value, "").ToString.Trim.Length = 0 Then
                Dim result As DialogResult = MessageBox.Show("سعر الإسمي (ريال)" & " ", _accountof, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                grd__reg_FormSH2.Focus()
                Checkvisble = False
                Exit Function
            End If
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(12).Value, "").ToString.Trim.Length = 0 Then
                MessageBox.Show(" مبلغ مكتتب فيه" & " ", _accountof, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                grd__reg_FormSH2.Focus()
                Checkvisble = False
                Exit Function
            End If
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(16).Value, "").Trim.Length > 0 And NullToValue(grd__reg_FormSH2.Rows(i).Cells(18).Value, "").Trim.Length > 0 Then
                date5 = CDate(grd__reg_FormSH2.Rows(i).Cells(16).Value)
                date6 = CDate(grd__reg_FormSH2.Rows(i).Cells(18).Value)
                If date5.Date > date6.Date Then
                    grd__reg_FormSH2.Rows(i).Cells(16).Style.BackColor = Color.Red
                    grd__reg_FormSH2.Rows(i).Cells(18).Style.BackColor = Color.Red
                    Checkvisble = False
                End If
            End If
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(16).Value, "").Trim.Length = 0 Then
                Dim result As DialogResult = MessageBox.Show(" تحال علي  " & " ", _accountof, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                grd__reg_FormSH2.Focus()
                Checkvisble = False
                Exit Function
            End If
            ' Repeats the cell 16/18 comparison from the other side, so it marks the same cells
            ' for the same rows.
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(18).Value, "").Trim.Length > 0 And NullToValue(grd__reg_FormSH2.Rows(i).Cells(16).Value, "").Trim.Length > 0 Then
                date5 = CDate(grd__reg_FormSH2.Rows(i).Cells(18).Value)
                date6 = CDate(grd__reg_FormSH2.Rows(i).Cells(16).Value)
                If date5.Date < date6.Date Then
                    grd__reg_FormSH2.Rows(i).Cells(18).Style.BackColor = Color.Red
                    grd__reg_FormSH2.Rows(i).Cells(16).Style.BackColor = Color.Red
                    Checkvisble = False
                End If
            End If
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(19).Value, "0").ToString.Trim.Length = 0 Then
                Dim result As DialogResult = MessageBox.Show(" قيمة قد استلم ثمن الاسهم" & " ", _accountof, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                grd__reg_FormSH2.Focus()
                Checkvisble = False
                Exit Function
            End If
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(18).Value, "").Trim.Length = 0 Then
                Dim result As DialogResult = MessageBox.Show("تاريخ بداية صحة المستندات" & " ", _accountof, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                grd__reg_FormSH2.Focus()
                Checkvisble = False
                Exit Function
            End If
            If NullToValue(grd__reg_FormSH2.Rows(i).Cells(21).Value, "").Trim.Length = 0 Then
                MessageBox.Show(" بيان التحكم" & " ", _accountof, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                grd__reg_FormSH2.Focus()
                Checkvisble = False
                Exit Function
            End If

        Next

    End Function

    ''' <summary>
    ''' Checks the same date pairs as Checkvisble when the user leaves one of those cells. An
    ''' out-of-order pair shows a warning naming the row's cell 1 but does not cancel the edit; an
    ''' in-order pair turns red cells back to white. The index test excludes the last grid row.
    ''' </summary>
    Private Sub grd__reg_FormSH2_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles grd__reg_FormSH2.CellValidating

        If (e.RowIndex >= 0) And (e.ColumnIndex >= 0) And (e.RowIndex < (grd__reg_FormSH2.Rows.Count - 1)) Then

            If e.ColumnIndex = 5 Or e.ColumnIndex = 6 Then
                If NullToValue(grd__reg_FormSH2.Rows(e.RowIndex).Cells(5).Value, "").Trim.Length > 0 And NullToValue(grd__reg_FormSH2.Rows(e.RowIndex).Cells(6).Value, "").Trim.Length > 0 Then
                    Dim date1 As Date = CDate(grd__reg_FormSH2.Rows(e.RowIndex).Cells(5).Value)
                    Dim date2 As Date = CDate(grd__reg_FormSH2.Rows(e.RowIndex).Cells(6).Value)
                    If date1.Date > date2.Date Then
                        Dim result As DialogResult = MessageBox.Show("يجب ان يكون تاريخ المراهق على المسكت اصغر من  تاريخ الإقفال " & NullToValue(grd__reg_FormSH2.Rows(e.RowIndex).Cells(1).Value, "").Trim, _accountof, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        If grd__reg_FormSH2.Rows(e.RowIndex).Cells(5).Style.BackColor = Color.Red Then
                            grd__reg_FormSH2.Rows(e.RowIndex).Cells(5).Style.BackColor = Color.White
                        End If
                        If grd__reg_FormSH2.Rows(e.RowIndex).Cells(6).Style.BackColor = Color.Red Then
                            grd__reg_FormSH2.Rows(e.RowIndex).Cells(6).Style.BackColor = Color.White
                        End If
                    End If
                End If
            End If

            ' Same pattern for cells 6 and 7; the warning text matches the one used for the 5/6
            ' pair.
            If e.ColumnIndex = 6 Or e.ColumnIndex = 7 Then
                If NullToValue(grd__reg_FormSH2.Rows(e.RowIndex).Cells(6).Value, "").Trim.Length > 0 And NullToValue(grd__reg_FormSH2.Rows(e.RowIndex).Cells(7).Value, "").Trim.Length > 0 Then
                    Dim date3 As Date = CDate(grd__reg_FormSH2.Rows(e.RowIndex).Cells(6).Value)
                    Dim date4 As Date = CDate(grd__reg_FormSH2.Rows(e.RowIndex).Cells(7).Value)
                    If date3.Date > date4.Date Then
                        Dim result As DialogResult = MessageBox.Show("يجب ان يكون تاريخ المراهق على المسكت اصغر من  تاريخ الإقفال " & NullToValue(grd__reg_FormSH2.Rows(e.RowIndex).Cells(1).Value, "").Trim, _accountof, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        If grd__reg_FormSH2.Rows(e.RowIndex).Cells(6).Style.BackColor = Color.Red Then
                            grd__reg_FormSH2.Rows(e.RowIndex).Cells(6).Style.BackColor = Color.White
                        End If
                        If grd__reg_FormSH2.Rows(e.RowIndex).Cells(7).Style.BackColor = Color.Red Then
                            grd__reg_FormSH2.Rows(e.RowIndex).Cells(7).Style.BackColor = Color.White
                        End If
                    End If
                End If
            End If

            If e.ColumnIndex = 16 Or e.ColumnIndex = 18 Then
                If NullToValue(grd__reg_FormSH2.Rows(e.RowIndex).Cells(16).Value, "").Trim.Length > 0 And NullToValue(grd__reg_FormSH2.Rows(e.RowIndex).Cells(18).Value, "").Trim.Length > 0 Then
                    Dim date5 As Date = CDate(grd__reg_FormSH2.Rows(e.RowIndex).Cells(16).Value)
                    Dim date6 As Date = CDate(grd__reg_FormSH2.Rows(e.RowIndex).Cells(18).Value)
                    If date5.Date > date6.Date Then
                        Dim result As DialogResult = MessageBox.Show("يجب ان يكون تاريخ صحة البداية اصغر من  تاريخ المقابلة الترخيص للسهم " & NullToValue(grd__reg_FormSH2.Rows(e.RowIndex).Cells(1).Value, "").Trim, _accountof, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        If grd__reg_FormSH2.Rows(e.RowIndex).Cells(16).Style.BackColor = Color.Red Then
                            grd__reg_FormSH2.Rows(e.RowIndex).Cells(16).Style.BackColor = Color.White
                        End If
                        If grd__reg_FormSH2.Rows(e.RowIndex).Cells(18).Style.BackColor = Color.Red Then
                            grd__reg_FormSH2.Rows(e.RowIndex).Cells(18).Style.BackColor = Color.White
                        End If
                    End If
                End If
            End If

            ' Mirrors the 16/18 check above with the operands swapped, so the same rows pass or
            ' warn.
            If e.ColumnIndex = 16 Or e.ColumnIndex = 18 Then
                If NullToValue(grd__reg_FormSH2.Rows(e.RowIndex).Cells(18).Value, "").Trim.Length > 0 And NullToValue(grd__reg_FormSH2.Rows(e.RowIndex).Cells(16).Value, "").Trim.Length > 0 Then
                    Dim date7 As Date = CDate(grd__reg_FormSH2.Rows(e.RowIndex).Cells(18).Value)
                    Dim date8 As Date = CDate(grd__reg_FormSH2.Rows(e.RowIndex).Cells(16).Value)
                    If date7.Date < date8.Date Then
                        Dim result As DialogResult = MessageBox.Show("يجب ان يكون تاريخ المقابلة الترخيص للسهم  بعد من تاريخ صحة البداية " & NullToValue(grd__reg_FormSH2.Rows(e.RowIndex).Cells(1).Value, "").Trim, _accountof, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        If grd__reg_FormSH2.Rows(e.RowIndex).Cells(18).Style.BackColor = Color.Red Then
                            grd__reg_FormSH2.Rows(e.RowIndex).Cells(18).Style.BackColor = Color.White
                        End If
                        If grd__reg_FormSH2.Rows(e.RowIndex).Cells(16).Style.BackColor = Color.Red Then
                            grd__reg_FormSH2.Rows(e.RowIndex).Cells(16).Style.BackColor = Color.White
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Close()

    End Sub

    ''' <summary>
    ''' Opens princhg modally with the "NewRec" option and both pickers; nothing on this form is
    ''' reloaded afterwards.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim f As New princhg
        f.sendoption("NewRec", dtp_Dated, dtp_from)
        f.ShowDialog()
        f = Nothing
    End Sub

    ''' <summary>
    ''' Parameterless delegate used to marshal LoadData through Invoke and BeginInvoke.
    ''' </summary>
    Private Delegate Sub de()

End Class
