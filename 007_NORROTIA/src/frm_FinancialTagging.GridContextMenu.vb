Imports Brasatia.Web.WebUtil23AC
Imports System.Data.SqlClient
Imports System.Linq
Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop
Imports System.Windows.Forms

Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to True only when the user confirms a file in the import dialog, and to False when they
    ''' cancel. Nothing shown here reads it back.
    ''' </summary>
    Private IsImportExcel As Boolean
    ''' <summary>
    ''' Holds the latest wait form. The import handler and the save handler each replace it with a
    ''' new instance before showing it.
    ''' </summary>
    Private Frm_Wait1 As frm_wait
#Region "Private Methods"


#End Region
    ''' <summary>
    ''' On a right click, four menu entries are shown or hidden together, depending on a check of
    ''' the current node's first tag element against gsXbrlDefTag. Both branches then show the same
    ''' menu at CellMouseX/CellMouseY, the position recorded by the grid's MouseClick handler.
    ''' </summary>
    Private Sub RadGridView_CellMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles RadGridView.CellMouseClick
        If e.Button = MouseButtons.Right Then
            If ea.vxv(RadGridView.CurrentNode.Tag(0), gsXbrlDefTag) = 1 Then
                Button22.Visible = True
                RadMenuItem14.Visible = True
                PoPEdit.Visible = True
                Button7.Visible = True
                Me.ContextMenuStrip5.Show(Me.RadGridView, CellMouseX, CellMouseY)
            Else
                Button22.Visible = False
                RadMenuItem14.Visible = False
                PoPEdit.Visible = False
                Button7.Visible = False
                Me.ContextMenuStrip5.Show(Me.RadGridView, CellMouseX, CellMouseY)
            End If
            ' CMBSwap is offered only when the fifth cell (index 4) of the current node, trimmed,
            ' equals "C508" or "C119". Any other value hides it.
            If ea.aazp(RadGridView.CurrentNode.Cells(4).Value).Trim = "C508" Or ea.aazp(RadGridView.CurrentNode.Cells(4).Value).Trim = "C119" Then
                CMBSwap.Visible = True
            Else
                CMBSwap.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Records the click point relative to the grid for placing the context menu, then runs
    ''' AfterGridMouseClick.
    ''' </summary>
    Private Sub RadGridView_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles RadGridView.MouseClick
        CellMouseX = e.X
        CellMouseY = e.Y
        AfterGridMouseClick()
    End Sub

    ''' <summary>
    ''' Opens the chosen workbook in Excel, saves it under the startup folder as a temporary
    ''' xlWorkbookNormal file, and loads that file's text into Xpgrid.XMLData. If any step throws,
    ''' the fallback reopens the original file and copies each worksheet's used range into grid
    ''' sheets one by one.
    ''' </summary>
    Private Sub RadMenuItem5_Click() Handles Xpgrid.ClickEvent

        Dim oExcel As Excel.Application
        oExcel = New Excel.Application
        Dim path As String = ""
        Dim processes As System.Diagnostics.Process()
        Dim proc As System.Diagnostics.Process
        Dim oBookx As Excel.Workbook = Nothing
        Dim oSheets As Excel.Sheets, oSheet As Excel.Worksheet
        Try

            Dim od As OpenFileDialog = New OpenFileDialog
            od.Title = gsXbrlImportData
            od.Filter = gsXbrlImportExcelFilter
            Dim sfile As String = ""
            ' Cancelling exits here, but the Finally block still runs, so protection on the active
            ' sheet is re-enabled even though it was never turned off.
            If od.ShowDialog = Windows.Forms.DialogResult.OK Then
                sfile = od.FileName

                path = sfile
                IsImportExcel = True
            Else
                IsImportExcel = False
                Exit Sub
            End If
            Frm_Wait1 = New frm_wait
            Frm_Wait1.Show()
            Frm_Wait1.Refresh()

            ' DoEvents lets the wait form paint before the blocking Excel work starts.
            System.Windows.Forms.Application.DoEvents()
            Xpgrid.ActiveSheet.Protection.Enabled = False
            oBookx = oExcel.Workbooks.Open(sfile)

            Try
                ' A leftover temporary file is removed first so SaveAs writes a fresh copy. A
                ' failed delete is ignored and SaveAs runs regardless.
                If System.IO.File.Exists(Application.StartupPath & gsXbrlTempXlsFile) = True Then
                    System.IO.File.Delete(Application.StartupPath & gsXbrlTempXlsFile)
                End If
            Catch ex As Exception
            End Try
            oBookx.SaveAs(Application.StartupPath & gsXbrlTempXlsFile, Excel.XlFileFormat.xlWorkbookNormal)

            oBookx.Close()
            oExcel.Quit()

            Dim releaseme As Object

            ' Workbook and application COM references are released after Quit so this process
            ' stops holding the Excel instance.
            releaseme = Runtime.InteropServices.Marshal.ReleaseComObject(oBookx)
            releaseme = Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
            oBookx = Nothing
            oExcel = Nothing

            ' The saved file is read as one string and assigned to XMLData. Afterwards the
            ' temporary copy is deleted, and a failed delete is only reported; it does not undo
            ' the load.
            Dim _broadFile As String = System.IO.File.ReadAllText(Application.StartupPath & gsXbrlTempXlsFile)
            Xpgrid.XMLData = _broadFile
            Try
                System.IO.File.Delete(Application.StartupPath & gsXbrlTempXlsFile)
            Catch ex As Exception
                MessageBox.Show(gsXbrlDeleteTempFileError & ex.Message)
            End Try
        Catch ex As Exception

            ' Fallback: the earlier workbook and Excel objects are closed and released, ignoring
            ' errors because they may already be gone. A fresh Excel instance then reopens the
            ' original path.
            Try
                Try
                    oBookx.Close()
                    oExcel.Quit()
                    Dim releaseme As Object

                    releaseme = Runtime.InteropServices.Marshal.ReleaseComObject(oBookx)
                    releaseme = Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
                    oBookx = Nothing
                    oExcel = Nothing
                Catch ex2 As Exception

                End Try
                oExcel = New Excel.Application
                Try
                    oBookx = oExcel.Workbooks.Open(path)

                Catch ex3 As Exception
                    Dim db As DialogResult = MessageBox.Show(gsXbrlSelectNewTab)
                End Try

                oSheets = oBookx.Worksheets
                Dim newSheetIndex As String = ""
                ' The first worksheet goes to grid sheet 2, and each later worksheet gets a new
                ' grid sheet added after the previous one. For example, three worksheets fill grid
                ' sheets 2, 3 and 4, with 3 and 4 created by Sheets.Add.
                Dim sheetIndex As Integer = 2
                For Each oSheet In oSheets
                    Dim oSheet2 As Excel.Worksheet = oSheet
                    Try
                        ' Makes Excel and its first window visible. A failure only shows a
                        ' message.
                        oExcel.Visible = True
                        Dim ee As Excel.Window = oExcel.Parent.Windows.Item(1)
                        ee.Visible = True
                    Catch ex2 As Exception
                        MessageBox.Show(ex.Message)
                    End Try


                    Dim usedRange As Excel.Range = oSheet2.UsedRange
                    Dim row As Integer = 0

                    Dim o1 As Object = usedRange.Cells.Copy


                    If sheetIndex > 2 Then
                        Dim tmpSheet As Object = Xpgrid.Sheets.Add(, Xpgrid.Sheets(sheetIndex - 1))
                    End If
                    Try
                        Xpgrid.Sheets(sheetIndex).Name = oSheet2.Name

                        ' Rows 1 to 5 of the target sheet are hidden and row 2 is excluded from
                        ' printing. Errors anywhere in this block are swallowed, so one failing
                        ' sheet does not stop the loop.
                        Xpgrid.Sheets(sheetIndex).Rows(1).HeaderStyle = True
                        Xpgrid.Sheets(sheetIndex).Rows(1).Visible = False
                        Xpgrid.Sheets(sheetIndex).Rows(2).Style.EnableMerge = True
                        Xpgrid.Sheets(sheetIndex).Rows(2).Visible = False
                        Xpgrid.Sheets(sheetIndex).Rows(3).Visible = False
                        Xpgrid.Sheets(sheetIndex).Rows(4).Visible = False
                        Xpgrid.Sheets(sheetIndex).Rows(5).Visible = False
                        Xpgrid.Sheets(sheetIndex).Rows(2).Style.ShowOnPrint = False

                        ' row stays 0, so each used-range column is written into grid row 1,
                        ' shifted one column right, as General type. A three-column range fills
                        ' cells (1,2), (1,3) and (1,4).
                        For field As Integer = 1 To usedRange.Columns.Count

                            Xpgrid.Sheets(sheetIndex).Cells(row + 1, field + 1).Style.CellType = "General"

                            Xpgrid.Sheets(sheetIndex).Cells(row + 1, field + 1).Value = usedRange.Columns(field).Value


                        Next
                    Catch ex4 As Exception

                    End Try
                    ' Rows 1 and 2 are hidden again outside the Try, so they stay hidden even if
                    ' the block above stopped partway.
                    Xpgrid.Sheets(sheetIndex).Rows("2").Visible = False
                    Xpgrid.Sheets(sheetIndex).Rows("1").Visible = False
                    Xpgrid.Sheets(sheetIndex).Rows("2").Style.ShowOnPrint = False
                    sheetIndex = sheetIndex + 1
                    ' Each worksheet reference is released before the loop moves on to the next
                    ' one.
                    Runtime.InteropServices.Marshal.ReleaseComObject(oSheet)

                Next

                ' The workbook is closed with SaveChanges True, then Excel quits, and the sheets,
                ' workbook and application references are released in that order.
                oBookx.Close(True)
                oExcel.Quit()

                Dim releaseme1 As Object
                releaseme1 = Runtime.InteropServices.Marshal.ReleaseComObject(oSheets)
                releaseme1 = Runtime.InteropServices.Marshal.ReleaseComObject(oBookx)
                releaseme1 = Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)

                oBookx = Nothing
                oExcel = Nothing
            Catch ex5 As Exception
                processes = System.Diagnostics.Process.GetProcessesByName("")
                For Each proc In processes
                    proc.Kill()
                Next
                oBookx = Nothing
                oExcel = Nothing
            End Try

        Finally
            ' Runs on every exit, including cancel and errors. Protection is switched back on
            ' while column and row formatting stay allowed.
            Xpgrid.ActiveSheet.Protection.Enabled = True
            Xpgrid.ActiveSheet.Protection.AllowFormattingColumns = True
            Xpgrid.ActiveSheet.Protection.AllowFormattingRows = True
            ' The wait window shown for the import closes however the import ends.
            If Frm_Wait1 IsNot Nothing Then Frm_Wait1.Dispose()
            ' Forces a collection so COM wrappers that are no longer referenced can be finalized.
            GC.Collect()
        End Try

    End Sub

    ''' <summary>
    ''' Handles both the menu click and the grid's CellMouseEnter, so it also runs each time the
    ''' pointer enters a cell. It shows the wait form, and if SaveToDB returns True it refreshes the
    ''' grid and closes the form. The form is disposed in either case.
    ''' </summary>
    Private Sub RadMenuItem11_Click(sender As Object, e As System.EventArgs) Handles RadGridView.CellMouseEnter, RadMenuItem11.Click
        Frm_Wait1 = New frm_wait
        Frm_Wait1.Show()
        Frm_Wait1.Refresh()
        Application.DoEvents()

        If SaveToDB Then
            ReFreshGrid()

            Frm_Wait1.Close()
            Frm_Wait1.Refresh()
            System.Windows.Forms.Application.DoEvents()
        End If
        Frm_Wait1.Dispose()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Holds the table named by gsXbrlForm, which RadMenuItem14 filters by idForm.
    ''' </summary>
    Private dsColumn As DataSet
    ''' <summary>
    ''' Concatenated into the select expression after gsXbrlUOICODESequenceEquals and followed by a
    ''' closing quote.
    ''' </summary>
    Private idForm As Integer

    Private CellMouseX As Integer
    Private CellMouseY As Integer

    ''' <summary>
    ''' Double-clicking any grid cell runs addformTag.
    ''' </summary>
    Private Sub Xpgrid_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RadGridView.CellDoubleClick
        addformTag()
    End Sub


    ''' <summary>
    ''' Calls add_hypercube with the gsXbrlUOICODE value of every row in the gsXbrlForm table that
    ''' matches idForm. Zero matches means no calls. Any exception ends the loop silently, so rows
    ''' after a failing one are skipped.
    ''' </summary>
    Private Sub RadMenuItem14_Click() Handles RadMenuItem14.Click
        Try
            Dim rs As DataRow()
            rs = dsColumn.Tables(gsXbrlForm).Select(gsXbrlUOICODESequenceEquals & idForm & "'")
            For Each dr As DataRow In rs
                add_hypercube(dr.Item(gsXbrlUOICODE))
            Next
        Catch ex As Exception
        End Try
    End Sub

End Class
