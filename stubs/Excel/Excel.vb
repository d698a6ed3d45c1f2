' Stand-in for the Microsoft Excel automation host (Microsoft.Office.Interop.Excel); there is no Excel here.
' A workbook is an XML Spreadsheet 2003 file (namespace urn:schemas-microsoft-com:office:spreadsheet), a plain
' XML format that Excel itself opens and saves: a formula cell holds ss:Formula and, in its Data element, the
' value Excel last computed. The stand-in does not recalculate formulas, and it always saves in that format,
' whatever FileFormat says. Only the members the programs call are here.
Imports System.IO
Imports System.Xml

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlPlatform
        xlWindows = 2
    End Enum

    Public Enum XlCorruptLoad
        xlExtractData = 2
    End Enum

    Public Enum XlPasteType
        xlPasteValues = -4163
    End Enum

    Public Enum XlFileFormat
        xlWorkbookNormal = -4143
        xlXMLSpreadsheet = 46
        xlExcel8 = 56
    End Enum

    Public Enum XlSaveAsAccessMode
        xlNoChange = 1
        xlExclusive = 3
    End Enum

    Public Class Application
        Public Property Visible As Boolean
        ' The stand-in has no window, so it has no window handle.
        Public ReadOnly Property Hwnd As Integer
        Public ReadOnly Property Workbooks As Workbooks
        ' Excel's clipboard: what the last Range.Copy took, cell by cell, by place in the copied range.
        Friend Clipboard As List(Of KeyValuePair(Of (Row As Integer, Col As Integer), XmlElement))

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        Public Sub Quit()
            ' Quit only drops the clipboard here; workbooks stay usable and nothing is closed,
            ' where Excel ends and its objects stop working.
            Clipboard = Nothing
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly app As Application

        Friend Sub New(app As Application)
            Me.app = app
        End Sub

        Public Function Open(Filename As String, Optional UpdateLinks As Object = Nothing, Optional [ReadOnly] As Object = Nothing,
                             Optional Format As Object = Nothing, Optional Password As Object = Nothing, Optional WriteResPassword As Object = Nothing,
                             Optional IgnoreReadOnlyRecommended As Object = Nothing, Optional Origin As Object = Nothing, Optional Delimiter As Object = Nothing,
                             Optional Editable As Object = Nothing, Optional Notify As Object = Nothing, Optional Converter As Object = Nothing,
                             Optional AddToMru As Object = Nothing, Optional Local As Object = Nothing, Optional CorruptLoad As Object = Nothing) As Workbook
            ' Every option, ReadOnly and Password included, is ignored here, so a read-only open
            ' can still save over the file; Excel honours them.
            Return New Workbook(app, Filename)
        End Function
    End Class

    Public Class Workbook
        Friend Const SS As String = "urn:schemas-microsoft-com:office:spreadsheet"
        Private ReadOnly doc As New XmlDocument()
        Private fileName As String
        Public ReadOnly Property Application As Application
        Public ReadOnly Property Sheets As Sheets

        Friend Sub New(app As Application, fileName As String)
            doc.Load(fileName)
            If doc.DocumentElement.LocalName <> "Workbook" OrElse doc.DocumentElement.NamespaceURI <> SS Then
                Throw New InvalidDataException("'" & fileName & "' is not an XML Spreadsheet workbook.")
            End If
            Me.fileName = fileName
            Application = app
            Dim list As New List(Of Worksheet)
            For Each el As XmlElement In Children(doc.DocumentElement, "Worksheet")
                list.Add(New Worksheet(Me, el))
            Next
            Sheets = New Sheets(list)
        End Sub

        ' The direct child elements of el named name (in the spreadsheet namespace).
        Friend Shared Function Children(el As XmlElement, name As String) As List(Of XmlElement)
            Return el.ChildNodes.OfType(Of XmlElement)().Where(Function(x) x.LocalName = name AndAlso x.NamespaceURI = SS).ToList()
        End Function

        Public Sub SaveAs(Optional Filename As Object = Nothing, Optional FileFormat As Object = Nothing, Optional Password As Object = Nothing,
                          Optional WriteResPassword As Object = Nothing, Optional ReadOnlyRecommended As Object = Nothing, Optional CreateBackup As Object = Nothing,
                          Optional AccessMode As XlSaveAsAccessMode = XlSaveAsAccessMode.xlExclusive, Optional ConflictResolution As Object = Nothing,
                          Optional AddToMru As Object = Nothing, Optional TextCodepage As Object = Nothing, Optional TextVisualLayout As Object = Nothing,
                          Optional Local As Object = Nothing)
            ' A Missing Filename is not treated as absent here (CStr fails on it), and Password
            ' and the other options are ignored, where Excel applies them.
            If Filename IsNot Nothing Then fileName = CStr(Filename)
            doc.Save(fileName)
        End Sub

        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional Filename As Object = Nothing, Optional RouteWorkbook As Object = Nothing)
            If SaveChanges IsNot Nothing AndAlso Not TypeOf SaveChanges Is System.Reflection.Missing AndAlso CBool(SaveChanges) Then SaveAs(Filename)
        End Sub
    End Class

    Public Class Sheets
        Implements IEnumerable
        Private ReadOnly list As List(Of Worksheet)

        Friend Sub New(list As List(Of Worksheet))
            Me.list = list
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return list.GetEnumerator()
        End Function
    End Class

    Public Class Worksheet
        Friend ReadOnly Book As Workbook
        Private ReadOnly element As XmlElement

        Friend Sub New(book As Workbook, element As XmlElement)
            Me.Book = book
            Me.element = element
        End Sub

        ' The cells the sheet holds, by (row, column), both from 1; ss:Index skips ahead, ss:MergeAcross/ss:MergeDown span.
        Friend Function CellMap() As Dictionary(Of (Row As Integer, Col As Integer), XmlElement)
            Dim map As New Dictionary(Of (Row As Integer, Col As Integer), XmlElement)
            Dim r As Integer = 0
            For Each table As XmlElement In Workbook.Children(element, "Table")
                For Each row As XmlElement In Workbook.Children(table, "Row")
                    r = If(row.HasAttribute("Index", Workbook.SS), CInt(row.GetAttribute("Index", Workbook.SS)), r + 1)
                    Dim c As Integer = 0
                    For Each cell As XmlElement In Workbook.Children(row, "Cell")
                        c = If(cell.HasAttribute("Index", Workbook.SS), CInt(cell.GetAttribute("Index", Workbook.SS)), c + 1)
                        map((r, c)) = cell
                        If cell.HasAttribute("MergeAcross", Workbook.SS) Then c += CInt(cell.GetAttribute("MergeAcross", Workbook.SS))
                    Next
                Next
            Next
            Return map
        End Function

        Public ReadOnly Property UsedRange As Range
            Get
                Dim keys = CellMap().Keys
                If keys.Count = 0 Then Return New Range(Me, 1, 1, 1, 1)
                Return New Range(Me, keys.Min(Function(k) k.Row), keys.Min(Function(k) k.Col), keys.Max(Function(k) k.Row), keys.Max(Function(k) k.Col))
            End Get
        End Property
    End Class

    Public Class Range
        Private ReadOnly sheet As Worksheet
        Private ReadOnly row1, col1, row2, col2 As Integer

        Friend Sub New(sheet As Worksheet, row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer)
            Me.sheet = sheet
            Me.row1 = row1 : Me.col1 = col1 : Me.row2 = row2 : Me.col2 = col2
        End Sub

        ' Puts the current value (Data element) of each cell of the range on the application's clipboard.
        Public Function Copy(Optional Destination As Object = Nothing) As Object
            ' Destination is ignored here, where Excel copies straight to it; the copy goes to
            ' this application, not to the system clipboard.
            Dim taken As New List(Of KeyValuePair(Of (Row As Integer, Col As Integer), XmlElement))
            For Each kv In sheet.CellMap()
                If kv.Key.Row >= row1 AndAlso kv.Key.Row <= row2 AndAlso kv.Key.Col >= col1 AndAlso kv.Key.Col <= col2 Then
                    Dim data = Workbook.Children(kv.Value, "Data")
                    taken.Add(New KeyValuePair(Of (Row As Integer, Col As Integer), XmlElement)((kv.Key.Row - row1, kv.Key.Col - col1),
                              If(data.Count > 0, CType(data(0).CloneNode(True), XmlElement), Nothing)))
                End If
            Next
            sheet.Book.Application.Clipboard = taken
            Return True
        End Function

        ' Pastes the copied values from the range's top-left cell on: each target cell loses its formula and
        ' takes the copied value. The stand-in pastes onto cells the sheet holds (a range pasted back onto itself).
        Public Function PasteSpecial(Paste As XlPasteType, Optional Operation As Object = Nothing, Optional SkipBlanks As Object = Nothing,
                                     Optional Transpose As Object = Nothing) As Object
            ' Operation, SkipBlanks and Transpose are ignored here, and other paste types throw;
            ' Excel applies all of them.
            If Paste <> XlPasteType.xlPasteValues Then Throw New NotSupportedException("The Excel stand-in pastes values only.")
            Dim taken = sheet.Book.Application.Clipboard
            If taken Is Nothing Then Throw New InvalidOperationException("Nothing has been copied.")
            Dim map = sheet.CellMap()
            For Each kv In taken
                Dim target As XmlElement = Nothing
                If Not map.TryGetValue((row1 + kv.Key.Row, col1 + kv.Key.Col), target) Then
                    Throw New NotSupportedException("The Excel stand-in pastes only onto cells the sheet holds.")
                End If
                target.RemoveAttribute("Formula", Workbook.SS)
                For Each old As XmlElement In Workbook.Children(target, "Data")
                    target.RemoveChild(old)
                Next
                If kv.Value IsNot Nothing Then target.PrependChild(target.OwnerDocument.ImportNode(kv.Value, True))
            Next
            Return True
        End Function
    End Class

End Namespace
