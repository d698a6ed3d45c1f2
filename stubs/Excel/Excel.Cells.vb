' Stand-in for more of the Excel automation host (Microsoft.Office.Interop.Excel), for the
' workbooks that 007 reads and writes (directly and through the DSOFramer stand-in): a new
' workbook, the active sheet, cells read and written by address or by row and column, whole rows
' and columns, and the window settings the callers set. Cells live in the same XML Spreadsheet 2003
' document as in Excel.vb, so SaveAs writes what was set and Open reads it back.
Imports System.Xml

Namespace Microsoft.Office.Interop.Excel

    Partial Public Class Application
        Public Property DisplayAlerts As Boolean = True
        Public Property ScreenUpdating As Boolean = True
        Public Property DisplayFormulaBar As Boolean = True
        Public Property EditDirectlyInCell As Boolean = True
        ''' <summary>
        ''' ActiveWindow is a separate Window from Windows(1) here, so a setting made through one is
        ''' not seen through the other; in Excel the active window is one of the Windows collection.
        ''' </summary>
        Public ReadOnly Property ActiveWindow As New Window()
        ''' <summary>The range last selected (Range.Select) in any workbook of this application.</summary>
        Public Property Selection As Object
        ''' <summary>Excel's Parent is the Application itself.</summary>
        Public ReadOnly Property Parent As Application
            Get
                Return Me
            End Get
        End Property
        ''' <summary>
        ''' Windows always holds exactly one window here, whatever workbooks are open, where Excel
        ''' lists the windows of the open workbooks.
        ''' </summary>
        Public ReadOnly Property Windows As New Windows()
    End Class

    Public Class Window
        Public Property Visible As Boolean = True
        Public Property DisplayWorkbookTabs As Boolean = True
        Public Property DisplayFormulas As Boolean
    End Class

    Public Class Windows
        Private ReadOnly _list As New List(Of Window) From {New Window()}
        Default Public ReadOnly Property Item(Index As Object) As Window
            Get
                Return _list(CInt(Index) - 1)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property
    End Class

    Partial Public Class Workbooks
        ''' <summary>A new workbook with one empty sheet, "Sheet1".</summary>
        Public Function Add(Optional Template As Object = Nothing) As Workbook
            ' A template path opens that file itself here, so a later Save writes over the
            ' template; Excel's Add makes a new, unsaved workbook from it.
            If Template IsNot Nothing AndAlso Not TypeOf Template Is System.Reflection.Missing AndAlso TypeOf Template Is String Then
                Return Open(CStr(Template))
            End If
            Return New Workbook(app)
        End Function
    End Class

    Partial Public Class Workbook
        Private _active As Integer = 1

        Friend Sub New(app As Application)
            doc.LoadXml("<?xml version=""1.0""?><Workbook xmlns=""" & SS & """ xmlns:ss=""" & SS & """><Worksheet ss:Name=""Sheet1""><Table/></Worksheet></Workbook>")
            ' FullName of a new workbook is an empty string here, where Excel gives its default
            ' name such as Book1.
            fileName = ""
            Application = app
            Sheets = New Sheets(New List(Of Worksheet) From {New Worksheet(Me, CType(doc.DocumentElement.FirstChild, XmlElement))})
        End Sub

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return Sheets.Item(_active)
            End Get
        End Property

        Friend Sub Activate(sheet As Worksheet)
            _active = Sheets.IndexOf(sheet)
        End Sub

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return Sheets
            End Get
        End Property

        Public ReadOnly Property FullName As String
            Get
                Return fileName
            End Get
        End Property

        Public Sub Save()
            SaveAs(fileName)
        End Sub
    End Class

    Partial Public Class Sheets
        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property

        ''' <summary>By 1-based position or by sheet name.</summary>
        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                ' A name that no sheet has raises InvalidOperationException from First here, where
                ' Excel raises a COM error.
                If TypeOf Index Is String Then Return list.First(Function(s) String.Equals(s.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                Return list(CInt(Index) - 1)
            End Get
        End Property

        Friend Function IndexOf(sheet As Worksheet) As Integer
            Return list.IndexOf(sheet) + 1
        End Function
    End Class

    Partial Public Class Worksheet
        Friend ReadOnly Hidden As New HashSet(Of String)
        Friend ReadOnly Locked As New Dictionary(Of (Row As Integer, Col As Integer), Boolean)

        Public Property Name As String
            Get
                Return element.GetAttribute("Name", Workbook.SS)
            End Get
            Set(value As String)
                element.SetAttribute("Name", Workbook.SS, value)
            End Set
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return Book.Sheets.IndexOf(Me)
            End Get
        End Property

        ''' <summary>mysheet("B5") is mysheet.Range("B5").</summary>
        Default Public ReadOnly Property Item(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Return Range(Cell1, Cell2)
            End Get
        End Property

        ''' <summary>Range("A1"), Range("A1:C4"), Range("B:B"), Range("3:5") or Range(cell1, cell2).</summary>
        Public Function Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Dim a As Range = If(TypeOf Cell1 Is Range, CType(Cell1, Range), Address.Parse(Me, CStr(Cell1)))
            If Cell2 Is Nothing OrElse TypeOf Cell2 Is System.Reflection.Missing Then Return a
            Dim b As Range = If(TypeOf Cell2 Is Range, CType(Cell2, Range), Address.Parse(Me, CStr(Cell2)))
            Return New Range(Me, Math.Min(a.Row, b.Row), Math.Min(a.Column, b.Column), Math.Max(a.LastRow, b.LastRow), Math.Max(a.LastColumn, b.LastColumn))
        End Function

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, Address.MaxRow, Address.MaxCol)
            End Get
        End Property

        Public ReadOnly Property Rows(Optional RowIndex As Object = Nothing) As Object
            Get
                Dim all As Range = Cells.Rows
                If RowIndex Is Nothing Then Return all
                Return all.Item(RowIndex)
            End Get
        End Property

        Public ReadOnly Property Columns(Optional ColumnIndex As Object = Nothing) As Object
            Get
                Dim all As Range = Cells.Columns
                If ColumnIndex Is Nothing Then Return all
                Return all.Item(ColumnIndex)
            End Get
        End Property

        Public Sub Activate()
            Book.Activate(Me)
        End Sub

        Public Sub [Select](Optional Replace As Object = Nothing)
            Book.Activate(Me)
        End Sub

        ''' <summary>
        ''' Protect and Unprotect do nothing here, so locked cells stay writable; Excel protects the
        ''' sheet and refuses edits to locked cells.
        ''' </summary>
        Public Sub Protect(Optional Password As Object = Nothing)
        End Sub

        Public Sub Unprotect(Optional Password As Object = Nothing)
        End Sub

        ''' <summary>The Cell element at (row, col), made (with its Row) when create is set.</summary>
        Friend Function CellAt(row As Integer, col As Integer, create As Boolean) As XmlElement
            Dim found As XmlElement = Nothing
            If CellMap().TryGetValue((row, col), found) OrElse Not create Then Return found
            Dim doc As XmlDocument = element.OwnerDocument
            Dim table As XmlElement = Workbook.Children(element, "Table").FirstOrDefault()
            If table Is Nothing Then table = CType(element.PrependChild(doc.CreateElement("Table", Workbook.SS)), XmlElement)
            Numbered(table)
            table.RemoveAttribute("ExpandedRowCount", Workbook.SS)
            table.RemoveAttribute("ExpandedColumnCount", Workbook.SS)
            Dim rowEl As XmlElement = Nothing
            Dim before As XmlNode = Nothing
            For Each r As XmlElement In Workbook.Children(table, "Row")
                Dim n As Integer = CInt(r.GetAttribute("Index", Workbook.SS))
                If n = row Then rowEl = r : Exit For
                If n > row Then before = r : Exit For
            Next
            If rowEl Is Nothing Then
                rowEl = doc.CreateElement("Row", Workbook.SS)
                rowEl.SetAttribute("Index", Workbook.SS, row.ToString())
                If before Is Nothing Then table.AppendChild(rowEl) Else table.InsertBefore(rowEl, before)
            End If
            before = Nothing
            For Each c As XmlElement In Workbook.Children(rowEl, "Cell")
                If CInt(c.GetAttribute("Index", Workbook.SS)) > col Then before = c : Exit For
            Next
            Dim cell As XmlElement = doc.CreateElement("Cell", Workbook.SS)
            cell.SetAttribute("Index", Workbook.SS, col.ToString())
            If before Is Nothing Then rowEl.AppendChild(cell) Else rowEl.InsertBefore(cell, before)
            Return cell
        End Function

        ''' <summary>Gives every Row and Cell its ss:Index, so new ones can go in their places.</summary>
        Private Shared Sub Numbered(table As XmlElement)
            Dim r As Integer = 0
            For Each row As XmlElement In Workbook.Children(table, "Row")
                r = If(row.HasAttribute("Index", Workbook.SS), CInt(row.GetAttribute("Index", Workbook.SS)), r + 1)
                row.SetAttribute("Index", Workbook.SS, r.ToString())
                Dim c As Integer = 0
                For Each cell As XmlElement In Workbook.Children(row, "Cell")
                    c = If(cell.HasAttribute("Index", Workbook.SS), CInt(cell.GetAttribute("Index", Workbook.SS)), c + 1)
                    cell.SetAttribute("Index", Workbook.SS, c.ToString())
                    If cell.HasAttribute("MergeAcross", Workbook.SS) Then c += CInt(cell.GetAttribute("MergeAcross", Workbook.SS))
                Next
            Next
        End Sub
    End Class

    Partial Public Class Range
        ''' <summary>0: cells; 1: a list of rows; 2: a list of columns (what Count and Item go by).</summary>
        Private _mode As Integer

        ''' <summary>The number format the caller asks for ("@" for text); kept on the range, not written to the file.</summary>
        Public Property NumberFormat As Object

        Private Function [With](mode As Integer) As Range
            Dim r As New Range(sheet, row1, col1, row2, col2)
            r._mode = mode
            Return r
        End Function

        Public ReadOnly Property Row As Integer
            Get
                Return row1
            End Get
        End Property

        Public ReadOnly Property Column As Integer
            Get
                Return col1
            End Get
        End Property

        Friend ReadOnly Property LastRow As Integer
            Get
                Return row2
            End Get
        End Property

        Friend ReadOnly Property LastColumn As Integer
            Get
                Return col2
            End Get
        End Property

        Public ReadOnly Property Worksheet As Worksheet
            Get
                Return sheet
            End Get
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return sheet.Book.Application
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return [With](1)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return [With](2)
            End Get
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return [With](0)
            End Get
        End Property

        Public ReadOnly Property EntireRow As Range
            Get
                Return New Range(sheet, row1, 1, row2, Address.MaxCol).With(1)
            End Get
        End Property

        Public ReadOnly Property EntireColumn As Range
            Get
                Return New Range(sheet, 1, col1, Address.MaxRow, col2).With(2)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Select Case _mode
                    Case 1 : Return row2 - row1 + 1
                    Case 2 : Return col2 - col1 + 1
                    Case Else : Return (row2 - row1 + 1) * (col2 - col1 + 1)
                End Select
            End Get
        End Property

        ''' <summary>Item(row, col) relative to the range; Item(n) is the n-th row, column or cell, or a
        ''' column letter / address as Columns("D") and Rows("3") take.</summary>
        Default Public ReadOnly Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                If ColumnIndex IsNot Nothing AndAlso Not TypeOf ColumnIndex Is System.Reflection.Missing Then
                    Dim c As Integer = If(TypeOf ColumnIndex Is String, Address.ColumnNumber(CStr(ColumnIndex)), CInt(ColumnIndex))
                    Return New Range(sheet, row1 + CInt(RowIndex) - 1, col1 + c - 1, row1 + CInt(RowIndex) - 1, col1 + c - 1)
                End If
                If TypeOf RowIndex Is String AndAlso Not IsNumeric(RowIndex) Then
                    Dim s As String = CStr(RowIndex)
                    If _mode = 2 AndAlso Not s.Contains(":") Then s = s & ":" & s
                    Return Address.Parse(sheet, s).With(_mode)
                End If
                Dim n As Integer = CInt(RowIndex)
                Select Case _mode
                    Case 1 : Return New Range(sheet, row1 + n - 1, col1, row1 + n - 1, col2).With(1)
                    Case 2 : Return New Range(sheet, row1, col1 + n - 1, row2, col1 + n - 1).With(2)
                    Case Else
                        Dim w As Integer = col2 - col1 + 1
                        Return New Range(sheet, row1 + (n - 1) \ w, col1 + (n - 1) Mod w, row1 + (n - 1) \ w, col1 + (n - 1) Mod w)
                End Select
            End Get
        End Property

        ''' <summary>One cell: its value (Double, String, Boolean, Date or Nothing). More cells: a 1-based
        ''' two-dimensional array, as Excel gives. Setting puts one value in every cell, or an array's values.</summary>
        Public Property Value(Optional RangeValueDataType As Object = Nothing) As Object
            Get
                ' RangeValueDataType is ignored here, where Excel uses it to choose the form of
                ' the value it returns.
                If row1 = row2 AndAlso col1 = col2 Then Return CellValue(row1, col1)
                Dim a(,) As Object = CType(Array.CreateInstance(GetType(Object), New Integer() {row2 - row1 + 1, col2 - col1 + 1}, New Integer() {1, 1}), Object(,))
                For r As Integer = row1 To row2
                    For c As Integer = col1 To col2
                        a(r - row1 + 1, c - col1 + 1) = CellValue(r, c)
                    Next
                Next
                Return a
            End Get
            Set(v As Object)
                Dim arr As Array = TryCast(v, Array)
                For r As Integer = row1 To Math.Min(row2, row1 + 65535)
                    For c As Integer = col1 To Math.Min(col2, col1 + 255)
                        If arr IsNot Nothing AndAlso arr.Rank = 2 Then
                            Dim i As Integer = arr.GetLowerBound(0) + r - row1, j As Integer = arr.GetLowerBound(1) + c - col1
                            If i > arr.GetUpperBound(0) OrElse j > arr.GetUpperBound(1) Then Continue For
                            SetCell(r, c, arr.GetValue(i, j))
                        Else
                            SetCell(r, c, v)
                        End If
                    Next
                Next
            End Set
        End Property

        ''' <summary>
        ''' Value2 gives the same as Value here, so dates come back as Date; Excel's Value2 gives
        ''' them as serial Double numbers.
        ''' </summary>
        Public Property Value2 As Object
            Get
                Return Value
            End Get
            Set(v As Object)
                Value = v
            End Set
        End Property

        ''' <summary>
        ''' Text is the top-left cell's value through Convert.ToString and ignores NumberFormat;
        ''' Excel gives the displayed text, and Null for a multi-cell range whose cells show
        ''' different text.
        ''' </summary>
        Public ReadOnly Property Text As Object
            Get
                Dim v As Object = CellValue(row1, col1)
                Return If(v Is Nothing, "", Convert.ToString(v))
            End Get
        End Property

        Public Function [Select]() As Object
            sheet.Book.Application.Selection = Me
            sheet.Activate()
            Return True
        End Function

        Public Function Activate() As Object
            Return [Select]()
        End Function

        Public Function ClearContents() As Object
            For Each kv In sheet.CellMap()
                If kv.Key.Row >= row1 AndAlso kv.Key.Row <= row2 AndAlso kv.Key.Col >= col1 AndAlso kv.Key.Col <= col2 Then
                    kv.Value.RemoveAttribute("Formula", Workbook.SS)
                    For Each d As XmlElement In Workbook.Children(kv.Value, "Data")
                        kv.Value.RemoveChild(d)
                    Next
                End If
            Next
            Return True
        End Function

        ''' <summary>Hidden rows/columns are kept by this program while the workbook is open.</summary>
        Public Property Hidden As Object
            Get
                ' A range reads as hidden only if the same rows or columns were hidden as one
                ' range: after Rows("3:5").Hidden = True, Rows(4).Hidden reads False here but True
                ' in Excel.
                Return sheet.Hidden.Contains(Key())
            End Get
            Set(v As Object)
                If CBool(v) Then sheet.Hidden.Add(Key()) Else sheet.Hidden.Remove(Key())
            End Set
        End Property

        Public Property Locked As Object
            Get
                Dim v As Boolean
                Return Not sheet.Locked.TryGetValue((row1, col1), v) OrElse v
            End Get
            Set(v As Object)
                ' Setting Locked reaches at most 1001 rows of the range, so Cells.Locked = False
                ' leaves rows from 1002 down locked, where Excel sets every cell; the getter reads
                ' only the top-left cell, where Excel gives Null for mixed cells.
                For r As Integer = row1 To Math.Min(row2, row1 + 1000)
                    For c As Integer = col1 To Math.Min(col2, col1 + 255)
                        sheet.Locked((r, c)) = CBool(v)
                    Next
                Next
            End Set
        End Property

        Private Function Key() As String
            Return _mode & ":" & row1 & ":" & col1 & ":" & row2 & ":" & col2
        End Function

        Private Function CellValue(r As Integer, c As Integer) As Object
            Dim cell As XmlElement = sheet.CellAt(r, c, False)
            If cell Is Nothing Then Return Nothing
            Dim data As XmlElement = Workbook.Children(cell, "Data").FirstOrDefault()
            If data Is Nothing Then Return Nothing
            Dim s As String = data.InnerText
            Select Case data.GetAttribute("Type", Workbook.SS)
                Case "Number" : Return Double.Parse(s, Globalization.CultureInfo.InvariantCulture)
                Case "Boolean" : Return s = "1"
                Case "DateTime" : Return Date.Parse(s, Globalization.CultureInfo.InvariantCulture)
                Case Else : Return s
            End Select
        End Function

        Private Sub SetCell(r As Integer, c As Integer, v As Object)
            Dim cell As XmlElement = sheet.CellAt(r, c, True)
            cell.RemoveAttribute("Formula", Workbook.SS)
            For Each d As XmlElement In Workbook.Children(cell, "Data")
                cell.RemoveChild(d)
            Next
            If v Is Nothing OrElse IsDBNull(v) OrElse (TypeOf v Is String AndAlso CStr(v) = "") Then Return
            If TypeOf v Is String AndAlso CStr(v).StartsWith("=") Then
                ' The formula is stored but never calculated, so Value reads Nothing for this cell
                ' afterwards; Excel gives the computed result at once.
                cell.SetAttribute("Formula", Workbook.SS, CStr(v))
                Return
            End If
            Dim data As XmlElement = cell.OwnerDocument.CreateElement("Data", Workbook.SS)
            If TypeOf v Is Boolean Then
                data.SetAttribute("Type", Workbook.SS, "Boolean") : data.InnerText = If(CBool(v), "1", "0")
            ElseIf TypeOf v Is Date Then
                data.SetAttribute("Type", Workbook.SS, "DateTime") : data.InnerText = CDate(v).ToString("yyyy-MM-ddTHH:mm:ss.fff")
            ElseIf TypeOf v Is String OrElse TypeOf v Is Char Then
                ' A leading apostrophe only marks the entry as text, as in Excel: it is not kept in the value.
                data.SetAttribute("Type", Workbook.SS, "String") : data.InnerText = If(CStr(v).StartsWith("'"), CStr(v).Substring(1), CStr(v))
            Else
                data.SetAttribute("Type", Workbook.SS, "Number") : data.InnerText = Convert.ToDouble(v).ToString("R", Globalization.CultureInfo.InvariantCulture)
            End If
            cell.PrependChild(data)
        End Sub
    End Class

    ''' <summary>A1-style addresses.</summary>
    Friend Module Address
        ''' <summary>
        ''' Cells, whole rows and whole columns end at 65536 rows and 256 columns here, the .xls
        ''' sheet size; .xlsx sheets in Excel have 1,048,576 rows and 16,384 columns.
        ''' </summary>
        Friend Const MaxRow As Integer = 65536
        Friend Const MaxCol As Integer = 256

        Friend Function ColumnNumber(letters As String) As Integer
            Dim n As Integer = 0
            For Each ch As Char In letters.ToUpperInvariant()
                n = n * 26 + (AscW(ch) - AscW("A"c) + 1)
            Next
            Return n
        End Function

        ''' <summary>"A1", "A1:B5", "$A$1", "B:B" (whole columns) or "3:5" (whole rows).</summary>
        Friend Function Parse(sheet As Worksheet, text As String) As Range
            Dim parts As String() = text.Replace("$", "").Trim().Split(":"c)
            Dim a = One(parts(0)), b = One(parts(parts.Length - 1))
            Dim r1 As Integer = If(a.Row = 0, 1, a.Row), r2 As Integer = If(b.Row = 0, MaxRow, b.Row)
            Dim c1 As Integer = If(a.Col = 0, 1, a.Col), c2 As Integer = If(b.Col = 0, MaxCol, b.Col)
            Return New Range(sheet, Math.Min(r1, r2), Math.Min(c1, c2), Math.Max(r1, r2), Math.Max(c1, c2))
        End Function

        Private Function One(s As String) As (Row As Integer, Col As Integer)
            Dim i As Integer = 0
            While i < s.Length AndAlso Char.IsLetter(s(i)) : i += 1 : End While
            Dim col As Integer = If(i = 0, 0, ColumnNumber(s.Substring(0, i)))
            Dim row As Integer = If(i < s.Length, Integer.Parse(s.Substring(i)), 0)
            If s.Length = 0 Then Throw New ArgumentException("Bad cell address.")
            Return (row, col)
        End Function
    End Module

End Namespace
