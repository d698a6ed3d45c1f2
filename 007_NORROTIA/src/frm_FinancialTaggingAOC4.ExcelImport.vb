Imports System.IO
Imports System.Collections.Generic
Imports System.Drawing.Imaging
Imports W23ACBLL
Imports W23ACEntity
Imports System.Xml.XPath

Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel

Imports Brasatia
Imports Brasatia.Web
Imports WebControlCS
Imports WebWinFormsUI.Docking
Imports Brasatia.Windows.Forms
Imports Brasatia.Windows.Forms.Tree
Imports Brasatia.Windows.Forms.Navigator
Imports Brasatia.Windows.Forms.FormPager
Imports Brasatia.Windows.Forms.FormCont
Imports System.Diagnostics
Imports OWC11
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices

Partial Public Class frm_FinancialTaggingAOC4
    ''' <summary>
    ''' mnb is read as the path of the workbook to import, and nothing runs unless it holds
    ''' non-blank text.
    ''' </summary>
    Dim mnb As String

    ''' <summary>
    ''' Loads the workbook into fpSpread12 in one of two ways: through a temporary XML export, or,
    ''' if any step of that throws, by pasting each worksheet in turn.
    ''' </summary>
    Private Sub btnImportFromExcel_Click() Handles btnImportFromExcel.Click
        If mnb.Trim.Length > 0 Then
            Dim inputWb As Excel.Workbook
            Dim xlApp As Excel.Application
            Dim tmpClsid = New Guid("00024500-0000-0000-C000-000000000046")
            Dim excelIdsBefore As New List(Of Integer)
            For Each existing As Process In System.Diagnostics.Process.GetProcessesByName("EXCEL")
                excelIdsBefore.Add(existing.Id)
            Next

            ' Starts a COM server from the CLSID through late binding and treats the result as an
            ' Excel.Application.
            xlApp = Activator.CreateInstance(Type.GetTypeFromCLSID(tmpClsid))
            '' Excel File Save Code starts here
            Dim strtmp As String = System.Windows.Forms.Application.StartupPath & "\Temp"

            Try
                ' Turns protection off first so the loaded data can replace what the active grid
                ' sheet holds.
                fpSpread12.ActiveSheet.Protection.Enabled = False
                inputWb = xlApp.Workbooks.Open(mnb)
                ' The temporary file sits under the startup folder's Temp directory and is named
                ' from UtilHelper.DateTimeToNumber for the current time.
                Dim exportfilepath As String = strtmp & "\" & UtilHelper.DateTimeToNumber(DateTime.Now).ToString & ".xls"

                ' Errors while creating the folder or deleting an old file are ignored, so a bad
                ' path only shows up when SaveAs throws and sends control to the fallback.
                Try
                    If System.IO.Directory.Exists(strtmp + "") = False Then
                        Dim dirInfo As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(strtmp)
                    End If

                    ' Check if file already exists. If yes, delete it.
                    If File.Exists(exportfilepath) Then
                        File.Delete(exportfilepath)
                    End If
                Catch ex As Exception

                End Try

                ' Saves in the XML Spreadsheet format because the grid's XMLData takes that text
                ' directly.
                inputWb.SaveAs(exportfilepath, Excel.XlFileFormat.xlXMLSpreadsheet)
                inputWb.Close()
                ' Excel is quit and its references released before the file is read, so no
                ' instance is left running if reading or loading fails.
                xlApp.Quit()
                Dim intRef As Integer = Marshal.ReleaseComObject(inputWb)
                Marshal.ReleaseComObject(xlApp)
                inputWb = Nothing
                xlApp = Nothing
                Dim str As String = File.ReadAllText(exportfilepath)
                ' Setting XMLData replaces the whole grid content with the exported workbook.
                fpSpread12.XMLData = str
                Try
                    ' By now the grid is already loaded, so a failed delete only shows a message
                    ' and leaves the temp file behind.
                    File.Delete(exportfilepath)
                Catch ex As Exception
                    Dim dlgr As DialogResult = MessageBox.Show("Error in excel file processing:" & ex.Message)
                End Try

            Catch ex As Exception
                Try
                    ' Cleanup of the first attempt swallows its own errors, because the workbook
                    ' or application may never have been opened.
                    Try
                        inputWb.Close()
                        xlApp.Quit()
                        Dim intRef2 As Integer = Marshal.ReleaseComObject(inputWb)
                        Dim appRef2 As Integer = Marshal.ReleaseComObject(xlApp)
                        inputWb = Nothing
                        xlApp = Nothing
                    Catch ex1 As Exception
                    End Try

                    tmpClsid = New Guid("00024500-0000-0000-C000-000000000046")
                    ' The fallback uses a new instance so nothing is left over from the failed
                    ' attempt.
                    xlApp = Activator.CreateInstance(Type.GetTypeFromCLSID(tmpClsid))
                    Dim xlBooks As Excel.Workbooks = xlApp.Workbooks
                    Try
                        inputWb = xlBooks.Open(mnb)
                    Catch exo As Exception
                        Dim dlgr As DialogResult = MessageBox.Show("Error in excel file reading")
                        Throw
                    End Try
                    Dim WKS As Excel.Sheets = inputWb.Worksheets
                    Dim SheetName As String = ""
                    ' intVal is the 1-based grid sheet index kept in step with worksheet order, so
                    ' the third worksheet goes into Sheets(3), which is added after Sheets(2).
                    Dim intVal As Integer = 1
                    For Each XWS As Excel.Worksheet In WKS
                        With XWS
                            Try
                                xlApp.Visible = False
                                xlApp.Parent.Windows(1).Visible = False
                            Catch exc As Exception
                                MessageBox.Show(exc.Message)
                            End Try
                        End With
                        Dim ss As Excel.Range = XWS.UsedRange
                        ' Copies only the UsedRange and pastes it at Cells(1, 1), so a range that
                        ' starts lower or further right in Excel still starts at the grid's
                        ' top-left cell.
                        ss.Cells.Copy()
                        ' The first worksheet reuses the existing grid sheet. Each later one gets
                        ' a new sheet inserted after the previous one.
                        If intVal > 1 Then
                            Me.fpSpread12.Sheets.Add(, Me.fpSpread12.Sheets(intVal - 1))
                        End If
                        ' Any failure while naming, pasting or copying column IDs is ignored,
                        ' which can leave that grid sheet partly filled.
                        Try
                            Me.fpSpread12.Sheets(intVal).Name = XWS.Name
                            Me.fpSpread12.Sheets(intVal).Cells(1, 1).Select()
                            Me.fpSpread12.Sheets(intVal).Cells(1, 1).Paste()
                            Me.fpSpread12.Sheets(intVal).Cells(1, 1).Select()
                            Dim intCount As Integer = ss.Columns.Count
                            For intLoop As Integer = 1 To intCount
                                Me.fpSpread12.Sheets(intVal).Columns(intLoop).ColumnID() = ss.Columns(intLoop).ColumnID
                            Next
                        Catch exp As Exception
                        End Try
                        intVal += 1
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(ss)
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(XWS)
                    Next
                    ' Close(False) discards any changes so the source workbook is left as it was.
                    inputWb.Close(False)
                    xlApp.Quit()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(WKS)

                    Dim intRef As Integer = Marshal.ReleaseComObject(inputWb)
                    Marshal.ReleaseComObject(xlBooks)
                    Dim appRef As Integer = Marshal.ReleaseComObject(xlApp)
                    inputWb = Nothing
                    xlApp = Nothing

                Catch ex2 As Exception
                    'clear the excel application
                    Dim xlProcess() As Process = System.Diagnostics.Process.GetProcessesByName("EXCEL")

                    ' As a last resort, every process named EXCEL that was not already running
                    ' before this import started is killed.
                    For Each Process As Process In xlProcess
                        If Not excelIdsBefore.Contains(Process.Id) Then
                            Process.Kill()
                        End If
                    Next
                    inputWb = Nothing
                    xlApp = Nothing
                End Try
            End Try

            ' Both paths end here, leaving the active sheet unprotected and with column and row
            ' formatting disallowed.
            fpSpread12.ActiveSheet.Protection.Enabled = False
            fpSpread12.ActiveSheet.Protection.AllowFormattingColumns = False
            fpSpread12.ActiveSheet.Protection.AllowFormattingRows = False
            ' Forces a garbage collection so COM wrappers that were not released explicitly are
            ' finalized.
            System.GC.Collect()
        End If
    End Sub
End Class
