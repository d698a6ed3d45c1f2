Imports System.IO
Public Class Form1

    ''' <summary>
    ''' Excel instance created anew on each click once a file is chosen; the outer Catch calls Quit
    ''' on it, and it is set to Nothing after a normal run.
    ''' </summary>
    Dim exl As Microsoft.Office.Interop.Excel.Application

    Dim Wb As Microsoft.Office.Interop.Excel.Workbook
    Dim ws As Microsoft.Office.Interop.Excel.Worksheet

    Private Sub btn_cnvrt_Click(sender As Object, e As EventArgs) Handles btn_cnvrt.Click
        Try
            Dim opnFileDlg As New OpenFileDialog
            With opnFileDlg
                .Filter = "Excel Files (*.xls;*.xlsx)|*.xls;*.xlsx"

                .ShowDialog()
            End With
            ' ShowDialog's result is ignored, so a cancelled dialog leaves FileName empty and
            ' nothing happens.
            If opnFileDlg.FileName <> "" Then
                exl = New Microsoft.Office.Interop.Excel.Application


                Try
                    Wb = exl.Workbooks.Open(opnFileDlg.FileName, 0, False, 5, "", "", False, _
                                Microsoft.Office.Interop.Excel.XlPlatform.xlWindows, "", True, False, _
                                0, True, False, False)
                Catch ex As Exception
                    ' If the first open throws, Excel is asked to reopen the file with CorruptLoad
                    ' set to extract its data.
                    Wb = exl.Workbooks.Open(opnFileDlg.FileName, IgnoreReadOnlyRecommended:=False, _
                                CorruptLoad:=Microsoft.Office.Interop.Excel.XlCorruptLoad.xlExtractData)
                End Try

                Wb.Application.Visible = True
                For Each ws As Microsoft.Office.Interop.Excel.Worksheet In Wb.Sheets
                    ' Copying the used range and pasting only values onto the same cells replaces
                    ' each formula with its current result, which goes through the system
                    ' clipboard.
                    ws.UsedRange.Copy()
                    ws.UsedRange.PasteSpecial(Microsoft.Office.Interop.Excel.XlPasteType.xlPasteValues)
                Next

                Wb.Application.Visible = False
                Dim SaveFileDlg As New SaveFileDialog
                With SaveFileDlg
                    .Filter = "Excel File (*.xls)|*.xls"

                    .ShowDialog()
                End With
                ' If the save is cancelled, Close(False) below discards the converted sheets.
                If SaveFileDlg.FileName <> "" Then
                    Wb.SaveAs(SaveFileDlg.FileName, FileFormat:=Microsoft.Office.Interop.Excel.XlFileFormat.xlWorkbookNormal, _
                              AccessMode:=Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlExclusive)
                End If
                Clipboard.Clear()
                Wb.Close(False)
                exl.Quit()
                Wb = Nothing
                exl = Nothing
            End If
        Catch exc As Exception

            Try
                If Wb IsNot Nothing Then Wb.Close(False)
            Catch ex As Exception
            End Try

            ' Nested Try swallows any error from Quit, including when exl was never created.
            Try
                exl.Quit()
            Catch ex As Exception
            End Try
            Wb = Nothing
            exl = Nothing

            MessageBox.Show(exc.Message)
        End Try
    End Sub

    
End Class
