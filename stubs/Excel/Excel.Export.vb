' Stand-in for Excel's PDF export (Workbook.Activate, Workbook.ExportAsFixedFormat), for 004's
' PdfConverter: each sheet's used cells are written row by row, tab-separated, as a plain-text PDF
' through the Word stand-in's PDF writer.
Imports System.Text

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlFixedFormatType
        xlTypePDF = 0
        xlTypeXPS = 1
    End Enum

    Partial Public Class Workbook
        Public Sub Activate()
        End Sub

        Public Sub ExportAsFixedFormat(Type As XlFixedFormatType, Optional Filename As Object = Nothing, Optional Quality As Object = Nothing,
                                       Optional IncludeDocProperties As Object = Nothing, Optional IgnorePrintAreas As Object = Nothing,
                                       Optional From As Object = Nothing, Optional [To] As Object = Nothing, Optional OpenAfterPublish As Object = Nothing,
                                       Optional FixedFormatExtClassPtr As Object = Nothing)
            ' XPS export throws here, though Excel supports it; Quality, From, To and
            ' OpenAfterPublish are ignored.
            If Type <> XlFixedFormatType.xlTypePDF Then Throw New NotSupportedException("Only PDF export is available here.")
            Dim text As New StringBuilder()
            For Each sheet As Worksheet In Sheets
                Dim cells = sheet.CellMap()
                For Each r In cells.Keys.Select(Function(k) k.Row).Distinct().OrderBy(Function(x) x)
                    text.AppendLine(String.Join(vbTab, cells.Where(Function(kv) kv.Key.Row = r).OrderBy(Function(kv) kv.Key.Col).Select(Function(kv) kv.Value.InnerText)))
                Next
            Next
            Microsoft.Office.Interop.Word.PdfText.Write(CStr(Filename), text.ToString())
        End Sub
    End Class

End Namespace
