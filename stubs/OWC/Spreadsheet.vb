' Stand-in for the Office Web Components 11 spreadsheet objects (Microsoft.Office.Interop.Owc11:
' Worksheet, Range, Protection, Sheets). There is no OWC here: a sheet's cells are held in memory
' (row, column -> value) and read/written as XML Spreadsheet 2003 through the control's XMLData.
' The control itself is in AxSpreadsheet.vb.
Imports System.Globalization
Imports System.Xml

Namespace Microsoft.Office.Interop.Owc11

    Public Class Protection
        Public Property Enabled As Boolean
        Public Property AllowInsertingColumns As Boolean = True
        Public Property AllowDeletingColumns As Boolean = True
        Public Property AllowInsertingRows As Boolean = True
        Public Property AllowDeletingRows As Boolean = True
        Public Property AllowFiltering As Boolean = True
        Public Property AllowFormattingColumns As Boolean = True
        Public Property AllowFormattingRows As Boolean = True
        Public Property AllowSorting As Boolean = True
    End Class

    Public Class Font
        Public Property Bold As Boolean
        Public Property Italic As Boolean
        Public Property Color As Object
        Public Property Size As Object = 10
        Public Property Name As String = "Arial"
    End Class

    Public Class Interior
        Public Property Color As Object
    End Class

    Public Class Worksheet
        Friend ReadOnly Owner As SheetBook
        Friend ReadOnly Cells0 As New Dictionary(Of (Row As Integer, Col As Integer), Object)
        Friend ReadOnly HiddenRows As New HashSet(Of Integer)
        Friend ReadOnly HiddenCols As New HashSet(Of Integer)
        Friend ReadOnly Widths As New Dictionary(Of Integer, Double)
        Friend ReadOnly Unlocked As New HashSet(Of (Row As Integer, Col As Integer))

        Friend Sub New(owner As SheetBook, name As String)
            Me.Owner = owner
            Me.Name = name
        End Sub

        Public Property Name As String
        Public ReadOnly Property Protection As New Protection()

        Public ReadOnly Property Index As Integer
            Get
                Return Owner.List.IndexOf(Me) + 1
            End Get
        End Property

        Public ReadOnly Property [Next] As Worksheet
            Get
                Return If(Index < Owner.List.Count, Owner.List(Index), Nothing)
            End Get
        End Property

        Public ReadOnly Property Previous As Worksheet
            Get
                Return If(Index > 1, Owner.List(Index - 2), Nothing)
            End Get
        End Property

        Public Sub Activate()
            Owner.Active = Me
        End Sub

        Public Sub [Select]()
            Activate()
        End Sub

        ''' <summary>ActiveSheet("B5") is ActiveSheet.Range("B5").</summary>
        Default Public ReadOnly Property Item(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Return Range(Cell1, Cell2)
            End Get
        End Property

        Public Function Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Dim a As Range = If(TypeOf Cell1 Is _Range, CType(Cell1, Range), A1.Parse(Me, CStr(Cell1)))
            If Cell2 Is Nothing OrElse TypeOf Cell2 Is System.Reflection.Missing Then Return a
            Dim b As Range = If(TypeOf Cell2 Is _Range, CType(Cell2, Range), A1.Parse(Me, CStr(Cell2)))
            Return New Range(Me, Math.Min(a.Row, b.Row), Math.Min(a.Column, b.Column), Math.Max(a.R2, b.R2), Math.Max(a.C2, b.C2), 0)
        End Function

        Public ReadOnly Property Cells(Optional RowIndex As Object = Nothing, Optional ColumnIndex As Object = Nothing) As Range
            Get
                Dim all As New Range(Me, 1, 1, A1.MaxRow, A1.MaxCol, 0)
                If RowIndex Is Nothing Then Return all
                Return CType(all.Item(RowIndex, ColumnIndex), Range)
            End Get
        End Property

        Public ReadOnly Property Rows(Optional RowIndex As Object = Nothing) As Range
            Get
                Dim all As New Range(Me, 1, 1, A1.MaxRow, A1.MaxCol, 1)
                If RowIndex Is Nothing Then Return all
                Return CType(all.Item(RowIndex), Range)
            End Get
        End Property

        Public ReadOnly Property Columns(Optional ColumnIndex As Object = Nothing) As Range
            Get
                Dim all As New Range(Me, 1, 1, A1.MaxRow, A1.MaxCol, 2)
                If ColumnIndex Is Nothing Then Return all
                Return CType(all.Item(ColumnIndex), Range)
            End Get
        End Property

        Public ReadOnly Property UsedRange As Range
            Get
                Dim keys = Cells0.Keys.Where(Function(k) k.Row > 0).ToList()
                If keys.Count = 0 Then Return New Range(Me, 1, 1, 1, 1, 0)
                Return New Range(Me, keys.Min(Function(k) k.Row), keys.Min(Function(k) k.Col),
                                 keys.Max(Function(k) k.Row), keys.Max(Function(k) k.Col), 0)
            End Get
        End Property

        Friend Function GetCell(r As Integer, c As Integer) As Object
            Dim v As Object = Nothing
            Cells0.TryGetValue((r, c), v)
            Return v
        End Function

        Friend Sub SetCell(r As Integer, c As Integer, v As Object)
            If v Is Nothing OrElse IsDBNull(v) OrElse (TypeOf v Is String AndAlso CStr(v) = "") Then
                Cells0.Remove((r, c))
            Else
                Cells0((r, c)) = v
            End If
            Owner.Changed(Me, r, c)
        End Sub

        ''' <summary>
        ''' Only the cell values move up. Hidden rows and unlocked cells keep their old row numbers,
        ''' whereas deleting real rows takes each row's settings along with it.
        ''' </summary>
        Friend Sub DeleteRows(r1 As Integer, r2 As Integer)
            Dim n As Integer = r2 - r1 + 1
            Dim moved = Cells0.Where(Function(kv) kv.Key.Row >= r1).ToList()
            For Each kv In moved : Cells0.Remove(kv.Key) : Next
            For Each kv In moved
                If kv.Key.Row > r2 Then Cells0((kv.Key.Row - n, kv.Key.Col)) = kv.Value
            Next
            Owner.Changed(Me, 0, 0)
        End Sub
    End Class

    ''' <summary>OWC's _Range: cells of one sheet, [Row..R2] x [Column..C2]; Count/Item go by cells, rows or columns.</summary>
    Public Class _Range
        Friend ReadOnly Sheet As Worksheet
        Friend ReadOnly R1, C1, R2, C2, Mode As Integer

        Friend Sub New(sheet As Worksheet, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer, mode As Integer)
            Me.Sheet = sheet : Me.R1 = r1 : Me.C1 = c1 : Me.R2 = r2 : Me.C2 = c2 : Me.Mode = mode
        End Sub

        ''' <summary>The number format the caller asks for ("@" for text); kept on the range only.</summary>
        Public Property NumberFormat As Object

        Public ReadOnly Property Row As Integer
            Get
                Return R1
            End Get
        End Property

        Public ReadOnly Property Column As Integer
            Get
                Return C1
            End Get
        End Property

        Public ReadOnly Property Worksheet As Worksheet
            Get
                Return Sheet
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Select Case Mode
                    Case 1 : Return R2 - R1 + 1
                    Case 2 : Return C2 - C1 + 1
                    Case Else : Return (R2 - R1 + 1) * (C2 - C1 + 1)
                End Select
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Sheet, R1, C1, R2, C2, 1)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Sheet, R1, C1, R2, C2, 2)
            End Get
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Sheet, R1, C1, R2, C2, 0)
            End Get
        End Property

        Public ReadOnly Property EntireRow As Range
            Get
                Return New Range(Sheet, R1, 1, R2, A1.MaxCol, 1)
            End Get
        End Property

        Public ReadOnly Property EntireColumn As Range
            Get
                Return New Range(Sheet, 1, C1, A1.MaxRow, C2, 2)
            End Get
        End Property

        ''' <summary>Item(row, col) relative to the range, Item(n) by the range's mode, or Item("D") / Item("A1").</summary>
        Default Public ReadOnly Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                If ColumnIndex IsNot Nothing AndAlso Not TypeOf ColumnIndex Is System.Reflection.Missing Then
                    Dim c As Integer = If(TypeOf ColumnIndex Is String AndAlso Not IsNumeric(ColumnIndex), A1.ColumnNumber(CStr(ColumnIndex)), CInt(ColumnIndex))
                    Dim r As Integer = R1 + CInt(RowIndex) - 1
                    Return New Range(Sheet, r, C1 + c - 1, r, C1 + c - 1, 0)
                End If
                If TypeOf RowIndex Is String AndAlso Not IsNumeric(RowIndex) Then
                    Dim s As String = CStr(RowIndex)
                    If Mode = 2 AndAlso Not s.Contains(":") AndAlso Not s.Any(AddressOf Char.IsDigit) Then s = s & ":" & s
                    Dim a As Range = A1.Parse(Sheet, s)
                    Return New Range(Sheet, a.R1, a.C1, a.R2, a.C2, Mode)
                End If
                Dim n As Integer = CInt(RowIndex)
                Select Case Mode
                    Case 1 : Return New Range(Sheet, R1 + n - 1, C1, R1 + n - 1, C2, 1)
                    Case 2 : Return New Range(Sheet, R1, C1 + n - 1, R2, C1 + n - 1, 2)
                    Case Else
                        Dim w As Integer = C2 - C1 + 1
                        Return New Range(Sheet, R1 + (n - 1) \ w, C1 + (n - 1) Mod w, R1 + (n - 1) \ w, C1 + (n - 1) Mod w, 0)
                End Select
            End Get
        End Property

        ''' <summary>One cell: its value. More: a 1-based 2-D array. Setting fills every cell (or from an array).</summary>
        Public Property Value As Object
            Get
                If R1 = R2 AndAlso C1 = C2 Then Return Sheet.GetCell(R1, C1)
                ' A read of more than one cell is cut at the used range's last row and column, and
                ' never to fewer than one row and one column. So for A1:Z100 on a sheet whose data
                ' reaches only C4, the array is 4 by 3, unlike the real Value, which has one
                ' element per cell of the range.
                Dim rows As Integer = Math.Min(R2, Math.Max(R1, Sheet.UsedRange.R2)) - R1 + 1
                Dim cols As Integer = Math.Min(C2, Math.Max(C1, Sheet.UsedRange.C2)) - C1 + 1
                Dim a As Array = Array.CreateInstance(GetType(Object), New Integer() {rows, cols}, New Integer() {1, 1})
                For r As Integer = 1 To rows
                    For c As Integer = 1 To cols
                        a.SetValue(Sheet.GetCell(R1 + r - 1, C1 + c - 1), r, c)
                    Next
                Next
                Return a
            End Get
            Set(v As Object)
                Dim arr As Array = TryCast(v, Array)
                ' A single value fills at most 65536 rows and 256 columns from the range's first
                ' cell, so cells beyond that are left as they were. The real Value sets every cell
                ' of the range.
                Dim lastR As Integer = If(arr IsNot Nothing AndAlso arr.Rank = 2, Math.Min(R2, R1 + arr.GetLength(0) - 1), Math.Min(R2, R1 + 65535))
                Dim lastC As Integer = If(arr IsNot Nothing AndAlso arr.Rank = 2, Math.Min(C2, C1 + arr.GetLength(1) - 1), Math.Min(C2, C1 + 255))
                For r As Integer = R1 To lastR
                    For c As Integer = C1 To lastC
                        If arr IsNot Nothing AndAlso arr.Rank = 2 Then
                            Sheet.SetCell(r, c, arr.GetValue(arr.GetLowerBound(0) + r - R1, arr.GetLowerBound(1) + c - C1))
                        Else
                            Sheet.SetCell(r, c, v)
                        End If
                    Next
                Next
            End Set
        End Property

        Public Property Value2 As Object
            Get
                Return Value
            End Get
            Set(v As Object)
                Value = v
            End Set
        End Property

        ''' <summary>
        ''' A formula is stored and read back as the plain value and is never calculated, unlike the
        ''' real spreadsheet, which evaluates text such as "=A1+1".
        ''' </summary>
        Public Property Formula As Object
            Get
                Return Value
            End Get
            Set(v As Object)
                Value = v
            End Set
        End Property

        ''' <summary>
        ''' The text comes from the raw value with the current culture and ignores NumberFormat. The
        ''' real Text gives the cell's displayed, formatted text.
        ''' </summary>
        Public ReadOnly Property Text As Object
            Get
                Dim v As Object = Sheet.GetCell(R1, C1)
                Return If(v Is Nothing, "", Convert.ToString(v, CultureInfo.CurrentCulture))
            End Get
        End Property

        Public Property Hidden As Object
            Get
                Return If(Mode = 2, Sheet.HiddenCols.Contains(C1), Sheet.HiddenRows.Contains(R1))
            End Get
            Set(v As Object)
                For i As Integer = If(Mode = 2, C1, R1) To If(Mode = 2, C2, R2)
                    Dim s As HashSet(Of Integer) = If(Mode = 2, Sheet.HiddenCols, Sheet.HiddenRows)
                    If CBool(v) Then s.Add(i) Else s.Remove(i)
                Next
                Sheet.Owner.Changed(Sheet, 0, 0)
            End Set
        End Property

        Public Property ColumnWidth As Object
            Get
                Dim w As Double = 8.43
                Sheet.Widths.TryGetValue(C1, w)
                Return w
            End Get
            Set(v As Object)
                For c As Integer = C1 To Math.Min(C2, A1.MaxCol)
                    Sheet.Widths(c) = CDbl(v)
                Next
                Sheet.Owner.Changed(Sheet, 0, 0)
            End Set
        End Property

        Public Property Locked As Object
            Get
                Return Not Sheet.Unlocked.Contains((R1, C1))
            End Get
            Set(v As Object)
                ' Locking is changed for at most 1001 rows from the range's first row, so
                ' whole-column ranges leave the rows below unchanged. The real property applies to
                ' every cell.
                For r As Integer = R1 To Math.Min(R2, R1 + 1000)
                    For c As Integer = C1 To Math.Min(C2, A1.MaxCol)
                        If CBool(v) Then Sheet.Unlocked.Remove((r, c)) Else Sheet.Unlocked.Add((r, c))
                    Next
                Next
            End Set
        End Property

        ''' <summary>
        ''' Each Range object gets fresh Font and Interior objects, so what is set on them reaches
        ''' no cell and is lost with that object. The real ones format the cells themselves.
        ''' </summary>
        Public ReadOnly Property Font As New Font()
        Public ReadOnly Property Interior As New Interior()

        Public Function [Select]() As Object
            Sheet.Owner.Active = Sheet
            Sheet.Owner.Selected = CType(Me, Range)
            Return True
        End Function

        Public Function Activate() As Object
            Return [Select]()
        End Function

        Public Function ClearContents() As Object
            For Each k In Sheet.Cells0.Keys.Where(Function(x) x.Row >= R1 AndAlso x.Row <= R2 AndAlso x.Col >= C1 AndAlso x.Col <= C2).ToList()
                Sheet.SetCell(k.Row, k.Col, Nothing)
            Next
            Return True
        End Function

        ''' <summary>Deletes whole rows (the rows below move up); on other ranges, clears them.</summary>
        Public Function Delete(Optional Shift As Object = Nothing) As Object
            If Mode = 1 Then Sheet.DeleteRows(R1, R2) Else ClearContents()
            Return True
        End Function

        ''' <summary>Copies the values to this program's own clipboard; Paste puts them from this range's first cell on.</summary>
        Public Sub Copy(Optional Destination As Object = Nothing)
            Dim taken = Sheet.Cells0.Where(Function(kv) kv.Key.Row >= R1 AndAlso kv.Key.Row <= R2 AndAlso kv.Key.Col >= C1 AndAlso kv.Key.Col <= C2) _
                                   .Select(Function(kv) New KeyValuePair(Of (Row As Integer, Col As Integer), Object)((kv.Key.Row - R1, kv.Key.Col - C1), kv.Value)).ToList()
            SheetBook.Clip = taken
            If Destination IsNot Nothing AndAlso TypeOf Destination Is _Range Then CType(Destination, _Range).Paste()
        End Sub

        Public Sub Paste()
            If SheetBook.Clip Is Nothing Then Return
            For Each kv In SheetBook.Clip
                Sheet.SetCell(R1 + kv.Key.Row, C1 + kv.Key.Col, kv.Value)
            Next
        End Sub
    End Class

    Public Class Range
        Inherits _Range
        Friend Sub New(sheet As Worksheet, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer, mode As Integer)
            MyBase.New(sheet, r1, c1, r2, c2, mode)
        End Sub
    End Class

    Public Class Sheets
        Implements IEnumerable
        Private ReadOnly _book As SheetBook
        Friend Sub New(book As SheetBook)
            _book = book
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _book.List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                If TypeOf Index Is String AndAlso Not IsNumeric(Index) Then Return _book.List.First(Function(s) String.Equals(s.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                Return _book.List(CInt(Index) - 1)
            End Get
        End Property

        ''' <summary>A new sheet before Before or after After (else after the active sheet).</summary>
        Public Function Add(Optional Before As Object = Nothing, Optional After As Object = Nothing,
                            Optional Count As Object = Nothing, Optional Type As Object = Nothing) As Object
            ' Count and Type are ignored, and exactly one worksheet is added, where the real Add
            ' adds Count sheets.
            Dim ws As New Worksheet(_book, "Sheet" & (_book.List.Count + 1))
            Dim at As Integer
            If TypeOf Before Is Worksheet Then
                at = _book.List.IndexOf(CType(Before, Worksheet))
            ElseIf TypeOf After Is Worksheet Then
                at = _book.List.IndexOf(CType(After, Worksheet)) + 1
            Else
                at = _book.List.IndexOf(_book.Active) + 1
            End If
            _book.List.Insert(at, ws)
            _book.Active = ws
            Return ws
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _book.List.ToList().GetEnumerator()
        End Function
    End Class

    ''' <summary>The sheets of one spreadsheet control, and their XML Spreadsheet 2003 form.</summary>
    Friend Class SheetBook
        Friend Shared Clip As List(Of KeyValuePair(Of (Row As Integer, Col As Integer), Object))
        Friend ReadOnly List As New List(Of Worksheet)
        Private _active As Worksheet
        Friend Selected As Range
        Friend Event CellChanged(sheet As Worksheet, row As Integer, col As Integer)

        Friend Sub New()
            List.Add(New Worksheet(Me, "Sheet1"))
            _active = List(0)
        End Sub

        Friend Property Active As Worksheet
            Get
                Return _active
            End Get
            Set(value As Worksheet)
                _active = value
                Selected = Nothing
                RaiseEvent CellChanged(value, 0, 0)
            End Set
        End Property

        Friend Sub Changed(sheet As Worksheet, row As Integer, col As Integer)
            RaiseEvent CellChanged(sheet, row, col)
        End Sub

        Private Const SS As String = "urn:schemas-microsoft-com:office:spreadsheet"

        Friend Property Xml As String
            Get
                ' Only cell values and sheet names are written. Column widths, hidden rows and
                ' columns, locking, protection and formats are not, so they do not survive a round
                ' trip through this text, unlike the real XMLData, which carries them.
                Dim o As New Text.StringBuilder("<?xml version=""1.0""?>" & vbCrLf & "<Workbook xmlns=""" & SS & """ xmlns:ss=""" & SS & """>" & vbCrLf)
                For Each ws In List
                    o.Append("<Worksheet ss:Name=""").Append(Security.SecurityElement.Escape(ws.Name)).Append("""><Table>")
                    For Each r In ws.Cells0.Keys.Select(Function(k) k.Row).Distinct().OrderBy(Function(x) x)
                        o.Append("<Row ss:Index=""").Append(r).Append(""">")
                        For Each k In ws.Cells0.Keys.Where(Function(x) x.Row = r).OrderBy(Function(x) x.Col)
                            Dim v As Object = ws.Cells0(k)
                            Dim t As String = If(TypeOf v Is String OrElse TypeOf v Is Char, "String", If(TypeOf v Is Boolean, "Boolean", If(TypeOf v Is Date, "DateTime", "Number")))
                            Dim s As String
                            Select Case t
                                Case "Boolean" : s = If(CBool(v), "1", "0")
                                Case "DateTime" : s = CDate(v).ToString("yyyy-MM-ddTHH:mm:ss.fff")
                                Case "Number" : s = Convert.ToDouble(v).ToString("R", CultureInfo.InvariantCulture)
                                Case Else : s = CStr(v)
                            End Select
                            o.Append("<Cell ss:Index=""").Append(k.Col).Append("""><Data ss:Type=""").Append(t).Append(""">") _
                             .Append(Security.SecurityElement.Escape(s)).Append("</Data></Cell>")
                        Next
                        o.Append("</Row>")
                    Next
                    o.Append("</Table></Worksheet>" & vbCrLf)
                Next
                Return o.Append("</Workbook>").ToString()
            End Get
            Set(value As String)
                Dim doc As New XmlDocument() With {.XmlResolver = Nothing}
                doc.LoadXml(value)
                List.Clear()
                For Each wsEl As XmlElement In doc.DocumentElement.ChildNodes.OfType(Of XmlElement)().Where(Function(e) e.LocalName = "Worksheet")
                    Dim ws As New Worksheet(Me, wsEl.GetAttribute("Name", SS))
                    Dim r As Integer = 0
                    For Each rowEl As XmlElement In wsEl.GetElementsByTagName("Row", SS)
                        r = If(rowEl.HasAttribute("Index", SS), CInt(rowEl.GetAttribute("Index", SS)), r + 1)
                        Dim c As Integer = 0
                        For Each cellEl As XmlElement In rowEl.ChildNodes.OfType(Of XmlElement)().Where(Function(e) e.LocalName = "Cell")
                            c = If(cellEl.HasAttribute("Index", SS), CInt(cellEl.GetAttribute("Index", SS)), c + 1)
                            Dim data As XmlElement = cellEl.ChildNodes.OfType(Of XmlElement)().FirstOrDefault(Function(e) e.LocalName = "Data")
                            If data IsNot Nothing Then
                                Dim s As String = data.InnerText
                                Select Case data.GetAttribute("Type", SS)
                                    Case "Number" : ws.Cells0((r, c)) = Double.Parse(s, CultureInfo.InvariantCulture)
                                    Case "Boolean" : ws.Cells0((r, c)) = (s = "1")
                                    Case "DateTime" : ws.Cells0((r, c)) = Date.Parse(s, CultureInfo.InvariantCulture)
                                    Case Else : ws.Cells0((r, c)) = s
                                End Select
                            End If
                            If cellEl.HasAttribute("MergeAcross", SS) Then c += CInt(cellEl.GetAttribute("MergeAcross", SS))
                        Next
                    Next
                    List.Add(ws)
                Next
                If List.Count = 0 Then List.Add(New Worksheet(Me, "Sheet1"))
                Active = List(0)
            End Set
        End Property
    End Class

    ''' <summary>A1-style addresses.</summary>
    Friend Module A1
        Friend Const MaxRow As Integer = 65536
        Friend Const MaxCol As Integer = 702

        Friend Function ColumnNumber(letters As String) As Integer
            Dim n As Integer = 0
            For Each ch As Char In letters.Trim().ToUpperInvariant()
                n = n * 26 + (AscW(ch) - AscW("A"c) + 1)
            Next
            Return n
        End Function

        ''' <summary>"A1", "A1:B5", "$A$1", "B:B", "3:5" or "7" (a whole row).</summary>
        Friend Function Parse(sheet As Worksheet, text As String) As Range
            Dim parts As String() = text.Replace("$", "").Trim().Split(":"c)
            ' Letters alone ("F") are no cell address but a defined name: one cell kept apart from
            ' the grid's rows (row 0).
            If parts.Length = 1 AndAlso parts(0).Length > 0 AndAlso parts(0).All(AddressOf Char.IsLetter) Then
                Return New Range(sheet, 0, ColumnNumber(parts(0)), 0, ColumnNumber(parts(0)), 0)
            End If
            Dim a = One(parts(0)), b = One(parts(parts.Length - 1))
            Dim r1 As Integer = If(a.Row = 0, 1, a.Row), r2 As Integer = If(b.Row = 0, MaxRow, b.Row)
            Dim c1 As Integer = If(a.Col = 0, 1, a.Col), c2 As Integer = If(b.Col = 0, MaxCol, b.Col)
            Return New Range(sheet, Math.Min(r1, r2), Math.Min(c1, c2), Math.Max(r1, r2), Math.Max(c1, c2), 0)
        End Function

        Private Function One(s As String) As (Row As Integer, Col As Integer)
            s = s.Trim()
            If s.Length = 0 Then Throw New ArgumentException("Bad cell address.")
            Dim i As Integer = 0
            While i < s.Length AndAlso Char.IsLetter(s(i)) : i += 1 : End While
            Return (If(i < s.Length, Integer.Parse(s.Substring(i)), 0), If(i = 0, 0, ColumnNumber(s.Substring(0, i))))
        End Function
    End Module

End Namespace
