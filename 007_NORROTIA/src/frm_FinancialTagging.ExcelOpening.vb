Imports System.IO
Imports Microsoft.Office.Interop
Imports W23ACEntity
Partial Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    Dim XMLFilePath As String

    ''' <summary>
    ''' Runs only when the stored path is longer than five characters after trimming. It first tries
    ''' to load the workbook as spreadsheet XML, and if any step of that fails, it copies the
    ''' workbook sheet by sheet through the clipboard.
    ''' </summary>
    Private Sub OpenExel() Handles btnOpenExcel.Click
        If XMLFilePath.Trim.Length > 5 Then

            Dim oExcel As Microsoft.Office.Interop.Excel.Application
            Dim oBook As Microsoft.Office.Interop.Excel.Workbook
            Dim oSheets As Microsoft.Office.Interop.Excel.Sheets
            Dim owsheet As Microsoft.Office.Interop.Excel.Worksheet

            Dim clsid As System.Guid = _
                New System.Guid("00024500-0000-0000-C000-000000000046")

            Dim excelBefore As New System.Collections.Generic.List(Of Int32)
            For Each prcBefore As Process In System.Diagnostics.Process.GetProcessesByName("EXCEL")
                excelBefore.Add(prcBefore.Id)
            Next
            ' Starts a separate Excel application instance from the fixed class id, so the
            ' workbook opens in an instance this method can close and release.
            oExcel = System.Activator.CreateInstance(System.Type.GetTypeFromCLSID(clsid))
            Dim AppPath As String = System.Windows.Forms.Application.StartupPath & "\Temp"
            Try

                ' The active sheet is unprotected before loading so that new content can be
                ' written into the control.
                DSOFramer1.ActiveSheet.Protection.Enabled = False


                oBook = oExcel.Workbooks.Open(XMLFilePath)

                ' The temporary file sits under the Temp folder below the startup path and is
                ' named with the current time turned into a number.
                Dim _sFile As String = AppPath & "\Temp" & WebControlCS.UtilHelper.DateTimeToNumber(DateTime.Now).ToString & ".xml"

                ' Errors while creating the folder or deleting an old file are ignored. If SaveAs
                ' then fails, control passes to the sheet-by-sheet copy.
                Try
                    If Not System.IO.Directory.Exists(AppPath) Then
                        System.IO.Directory.CreateDirectory(AppPath)
                    End If

                    If System.IO.File.Exists(_sFile) = True Then
                        System.IO.File.Delete(_sFile)
                    End If
                Catch ex As Exception

                End Try

                ' Saving as XML spreadsheet gives text that is assigned straight to the control's
                ' XMLData below.
                oBook.SaveAs(_sFile, FileFormat:=Excel.XlFileFormat.xlXMLSpreadsheet, AccessMode:=Excel.XlSaveAsAccessMode.xlExclusive)


                ' Excel is closed and its objects released before the file is read.
                oBook.Close()
                oExcel.Quit()

                System.Runtime.InteropServices.Marshal.ReleaseComObject(oBook)

                System.Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
                oBook = Nothing
                oExcel = Nothing

                Dim AppPath2 As String = System.IO.File.ReadAllText(_sFile)
                ' One assignment replaces the control's whole content with the saved XML.
                DSOFramer1.XMLData = AppPath2


                ' If the temporary file cannot be deleted, the user is only told. The data already
                ' loaded stays.
                Try
                    System.IO.File.Delete(_sFile)

                Catch ex2 As Exception
                    System.Windows.Forms.MessageBox.Show("Service is busy please retry Error: " & ex2.Message)
                End Try

            Catch ex As Exception
                Try
                    ' Cleans up whatever the first attempt created. Errors are ignored because the
                    ' workbook may never have opened.
                    Try
                        If oBook IsNot Nothing Then oBook.Close()
                        oExcel.Quit()

                        If oBook IsNot Nothing Then System.Runtime.InteropServices.Marshal.ReleaseComObject(oBook)

                        System.Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
                        oBook = Nothing
                        oExcel = Nothing
                    Catch ex1 As Exception

                    End Try

                    clsid = _
                    New System.Guid("00024500-0000-0000-C000-000000000046")
                    oExcel = System.Activator.CreateInstance(System.Type.GetTypeFromCLSID(clsid))
                    Try

                        oBook = oExcel.Workbooks.Open(XMLFilePath)

                    Catch exp2 As Exception
                        System.Windows.Forms.MessageBox.Show("Service is busy please retry")
                        oExcel.Quit()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
                        oExcel = Nothing
                        DSOFramer1.ActiveSheet.Protection.Enabled = True
                        DSOFramer1.ActiveSheet.Protection.AllowFormattingColumns = True
                        DSOFramer1.ActiveSheet.Protection.AllowFormattingRows = True
                        Return
                    End Try

                    oSheets = oBook.Worksheets
                    Dim FirstSheet As String = ""
                    Dim iSeq As Integer = 1
                    ' iSeq is the target sheet index. The first source sheet fills the control's
                    ' existing first sheet, and each later sheet is added after the one before it.
                    For Each owsheet In oSheets

                        Try
                            oExcel.Visible = False
                            oExcel.Parent.Windows(1).Visible = False
                        Catch ex1 As Exception
                            System.Windows.Forms.MessageBox.Show(ex1.Message)
                        End Try

                        Dim currentSheet As Excel.Worksheet = owsheet

                        Dim currentRange As Microsoft.Office.Interop.Excel.Range = currentSheet.UsedRange

                        ' Copies only the used range. It is pasted at A1, whatever its original
                        ' top-left cell was.
                        currentRange.Cells.Copy()

                        If iSeq > 1 Then

                            DSOFramer1.Sheets.Add(After:=DSOFramer1.Sheets(iSeq - 1))

                        End If

                        Try

                            DSOFramer1.Sheets(iSeq).Name = currentSheet.Name

                            DSOFramer1.Sheets(iSeq).Cells(1, 1).Select()
                            DSOFramer1.Sheets(iSeq).Cells(1, 1).Paste()
                            DSOFramer1.Sheets(iSeq).Cells(1, 1).Select()

                            DSOFramer1.Sheets(iSeq).Protection.Enabled = False
                            ' Widths are matched by position. For example, the used range's second
                            ' column sets column 2 of the target sheet.
                            For i As Integer = 1 To currentRange.Columns.Count

                                DSOFramer1.Sheets(iSeq).Columns(i).ColumnWidth = currentRange.Columns(i).ColumnWidth

                            Next
                        Catch ex3 As Exception
                            System.Windows.Forms.MessageBox.Show("Service is busy please retry Error: " & ex3.Message)
                        End Try

                        ' Each sheet is locked again even if its paste or widths failed.
                        DSOFramer1.Sheets(iSeq).Protection.Enabled = True

                        iSeq = iSeq + 1
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(currentSheet)

                    Next

                    ' Close(False) discards any changes to the source workbook before Excel quits.
                    oBook.Close(False)
                    oExcel.Quit()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(oSheets)
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(oBook)
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
                    oBook = Nothing
                    oExcel = Nothing
                Catch ex1 As Exception
                    ' As a last resort, the processes named EXCEL that were not running before
                    ' this method started are killed.
                    Dim pProcess() As Process = System.Diagnostics.Process.GetProcessesByName("EXCEL")
                    For Each pr As Process In pProcess
                        If Not excelBefore.Contains(pr.Id) Then pr.Kill()
                    Next
                    oBook = Nothing
                    oExcel = Nothing
                End Try
            End Try

            ' The final lock applies to the active sheet and still lets rows and columns be
            ' resized.
            DSOFramer1.ActiveSheet.Protection.Enabled = True

            DSOFramer1.ActiveSheet.Protection.AllowFormattingColumns = True
            DSOFramer1.ActiveSheet.Protection.AllowFormattingRows = True

            ' Forces a collection so that any leftover COM wrappers are finalized.
            System.GC.Collect()

        End If
    End Sub

End Class
