Imports System.IO

Imports System.Runtime.InteropServices
Imports WebControl
Imports W23ACBLL
Imports W23ACEntity.Utilities
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Embedded spreadsheet control that receives the imported workbook, either as a whole through
    ''' XMLData or sheet by sheet in the fallback path.
    ''' </summary>
    Friend WithEvents __nf299791cddd3d6664f667084 As AxOWC11.AxSpreadsheet

    ''' <summary>
    ''' Set to True whether the file dialog is confirmed or cancelled.
    ''' </summary>
    Private mmx As Boolean
    ''' <summary>
    ''' Filter value for the OriginalIndex column when default tags are looked up for the report.
    ''' </summary>
    Private mnc As Integer
    ''' <summary>
    ''' Holds the tbl_XBRL_Tagging_Default table that GetReportDefaultXBRLTagging filters.
    ''' </summary>
    Private mne As DataSet
#Region "Finanical Reporting"

    ''' <summary>
    ''' Wait form shown during long Excel and template work; each handler creates a new one and
    ''' disposes it at the end.
    ''' </summary>
    Private mnq As frm_wait

    Private Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer


    ''' <summary>
    ''' Opens the chosen workbook in Excel, re-saves it as temp.xls in the startup folder and hands
    ''' the file's text to the control's XMLData; if any step throws, the fallback copies each
    ''' worksheet into its own sheet of the control, column by column.
    ''' </summary>
    Private Sub btnImportExcel_Click() Handles __n77adfc95029e73b173f60e55.Click
        Dim xlAppz As New Excel.Application()
        Dim xlWorkbooks As Excel.Workbook
        Dim sourcePath As String = ""
        Try
            Dim openFileDialog1 As OpenFileDialog = New OpenFileDialog
            openFileDialog1.Title = "Select Excel file to import"
            openFileDialog1.Filter = "Excel MSE(*.xls; *.xlsx; *.xlsm)|*.xls;*.xlsx;*.xlsm"
            Dim openFileDialog_ret As String = ""
            If openFileDialog1.ShowDialog() = DialogResult.OK Then
                openFileDialog_ret = openFileDialog1.FileName
                sourcePath = openFileDialog_ret
                mmx = True
            Else
                ' Cancelling returns before the wait form is created, so the closing code at the
                ' end is skipped.
                mmx = True
                xlAppz.Quit()
                Marshal.ReleaseComObject(xlAppz)
                xlAppz = Nothing
                Exit Sub
            End If
            mnq = New frm_wait()
            mnq.Show()
            mnq.Refresh()
            Application.DoEvents()

            ' Protection is lifted so the sheet contents can be replaced, then restored after both
            ' paths finish.
            __nf299791cddd3d6664f667084.ActiveSheet.Protection.Enabled = False

            xlWorkbooks = xlAppz.Workbooks.Open(openFileDialog_ret)

            Try
                ' An old temp.xls is removed first, and a failed delete is ignored.
                If File.Exists(System.Windows.Forms.Application.StartupPath & "\temp.xls") Then
                    File.Delete(System.Windows.Forms.Application.StartupPath & "\temp.xls")
                End If
            Catch ex As Exception

            End Try
            ' Saved as the XML Spreadsheet format with xlNoChange, so the file at this fixed path is
            ' read back below.
            xlWorkbooks.SaveAs(Filename:=System.Windows.Forms.Application.StartupPath & "\temp.xls", FileFormat:=Excel.XlFileFormat.xlXMLSpreadsheet, AccessMode:=Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlNoChange)

            xlWorkbooks.Close()

            xlAppz.Quit()
            ' Releasing the COM references after Quit lets the Excel process end instead of
            ' staying in memory.
            Dim res As Integer = Marshal.ReleaseComObject(xlWorkbooks)
            res = Marshal.ReleaseComObject(xlAppz)
            xlWorkbooks = Nothing
            xlAppz = Nothing

            Dim myFile As String = File.ReadAllText(Application.StartupPath & "\temp.xls")
            __nf299791cddd3d6664f667084.XMLData = myFile

            Try
                File.Delete(System.Windows.Forms.Application.StartupPath & "\temp.xls")


            Catch ex As Exception
                MessageBox.Show("Error : " & ex.Message)
            End Try

        Catch ex As Exception

            ' Fallback: earlier objects are closed quietly, then a new Excel instance reopens the
            ' original file from sourcePath.
            Try
                Try
                    If xlWorkbooks IsNot Nothing Then
                        xlWorkbooks.Close()
                        Marshal.ReleaseComObject(xlWorkbooks)
                        xlWorkbooks = Nothing
                    End If
                    If xlAppz IsNot Nothing Then
                        xlAppz.Quit()
                        Marshal.ReleaseComObject(xlAppz)
                        xlAppz = Nothing
                    End If

                Catch ex3 As Exception

                End Try

                '***** IMPORT THE EXCEL

                xlAppz = New Excel.Application()

                Try
                    xlWorkbooks = xlAppz.Workbooks.Open(sourcePath)
                Catch ex2 As Exception
                    MessageBox.Show("Invalid excel file format.")
                    xlWorkbooks = Nothing
                End Try
                If xlWorkbooks Is Nothing Then
                    xlAppz.Quit()
                    Marshal.ReleaseComObject(xlAppz)
                    xlAppz = Nothing
                    Exit Try
                End If


                Dim xlWorkSheets As Excel.Sheets = xlWorkbooks.Worksheets
                Dim SheetName As String = ""
                ' Sheet numbering starts at 9, so the first worksheet lands in Sheets(9) after
                ' Sheets(8), the second in Sheets(10), and so on.
                Dim cntr As Integer = 9

                For Each xlWorkSheet As Excel.Worksheet In xlWorkSheets
                    Dim xlWorkSheet1 As Excel.Worksheet = xlWorkSheet
                    Try
                        xlAppz.Visible = False
                        xlAppz.Parent.Windows(1).Visible = False
                    Catch ex1 As Exception
                        MessageBox.Show(ex1.Message)
                    End Try
                    Dim xlRange As Excel.Range = xlWorkSheet1.UsedRange
                    xlRange.Cells.Copy()

                    ' cntr starts at 9 and only grows, so a new sheet is always added after the
                    ' previous one.
                    If cntr > 1 Then
                        __nf299791cddd3d6664f667084.Sheets.Add(, __nf299791cddd3d6664f667084.Sheets(cntr - 1))
                    End If
                    Try

                        __nf299791cddd3d6664f667084.Sheets(cntr).SheetName = xlWorkSheet1.Name

                        __nf299791cddd3d6664f667084.Sheets(cntr).Columns(1, 1).Select()
                        __nf299791cddd3d6664f667084.Sheets(cntr).Columns(1, 2).Activate()
                        __nf299791cddd3d6664f667084.Sheets(cntr).Columns(1, 3).Select()
                        __nf299791cddd3d6664f667084.Sheets(cntr).Protection.Enabled = False


                        Dim tlcnt As Integer
                        tlcnt = xlRange.Columns.Count
                        Dim xcntr1 As Integer
                        ' Each column of the used range is written to the same column of the sheet,
                        ' from row 1 down.
                        For xcntr1 = 1 To tlcnt Step 1
                            __nf299791cddd3d6664f667084.Sheets(cntr).Range(__nf299791cddd3d6664f667084.Sheets(cntr).Cells(1, xcntr1), __nf299791cddd3d6664f667084.Sheets(cntr).Cells(xlRange.Rows.Count, xcntr1)).Value = xlRange.Columns(xcntr1).Value
                        Next

                    Catch ex4 As Exception
                    End Try
                    ' Runs even when copying failed, because the errors above are swallowed.
                    __nf299791cddd3d6664f667084.Sheets(cntr).Protection.Enabled = True

                    cntr = cntr + 1
                    Marshal.ReleaseComObject(xlWorkSheet1)
                Next

                xlWorkbooks.Close(True)
                xlAppz.Quit()

                Marshal.ReleaseComObject(xlWorkSheets)

                Marshal.ReleaseComObject(xlWorkbooks)
                Marshal.ReleaseComObject(xlAppz)
                xlWorkbooks = Nothing
                xlAppz = Nothing

            Catch ex5 As Exception
                '***To kill the exact process of Excel***
                Dim excelPid As Integer = 0
                Try
                    If xlAppz IsNot Nothing Then GetWindowThreadProcessId(New IntPtr(xlAppz.Hwnd), excelPid)
                Catch ex6 As Exception
                End Try
                Dim theprocess() As Process = System.Diagnostics.Process.GetProcessesByName("EXCEL")
                For Each proc As Process In theprocess
                    If proc.Id = excelPid Then proc.Kill()
                Next

                xlWorkbooks = Nothing
                xlAppz = Nothing
            End Try
        End Try

        ' Protection returns with row and column formatting still allowed.
        __nf299791cddd3d6664f667084.ActiveSheet.Protection.Enabled = True
        __nf299791cddd3d6664f667084.ActiveSheet.Protection.AllowFormattingColumns = True
        __nf299791cddd3d6664f667084.ActiveSheet.Protection.AllowFormattingRows = True

        GC.Collect()

        mnq.Dispose()
        mnq.Close()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Shows the wait form, runs mpe only when aaso returns True, and disposes the wait form on
    ''' both outcomes.
    ''' </summary>
    Private Sub cmdLoad_Click(sender As Object, e As EventArgs) Handles __nab897fbdedfa502b2d839b6a.Click
        mnq = New frm_wait()
        mnq.Show()
        mnq.Refresh()
        Application.DoEvents()


        If aaso() = True Then
            mpe()
            mnq.Close()
            mnq.Refresh()
            Application.DoEvents()
        End If

        mnq.Dispose()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' A single click and a double click on the grid both lead to mpd.
    ''' </summary>
    Private Sub FpSpread1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles __n4d7b3ef7300acf70c892d832.CellDoubleClick
        mpd()
    End Sub

    Private Sub GetReportDefaultXBRLTagging() Handles __n50cff72c8e550546d661ec23.Click
        Dim mmRow As DataRow
        Try
            ' For example, with mnc set to 3, the filter "OriginalIndex=3" picks the matching
            ' default rows, and each row's SpreadSheetColumnID is passed to aasv; any error, such
            ' as a missing table, is ignored.
            For Each mmRow In mne.Tables("tbl_XBRL_Tagging_Default").Select("OriginalIndex=" & mnc & "")
                aasv(mmRow("SpreadSheetColumnID"))
            Next
        Catch ex As Exception

        End Try

    End Sub

#End Region
End Class
