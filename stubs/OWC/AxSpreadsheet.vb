' Stand-in for the Office Web Components 11 spreadsheet ActiveX control as hosted on forms
' (AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet, also imported as AxOWC11.AxSpreadsheet), and its
' event argument classes. There is no OWC here: the control shows the active sheet of the in-memory
' cells (Spreadsheet.vb) in a DataGridView the user can type in, and raises ClickEvent and
' KeyDownEvent from it.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Windows.Forms
Imports Microsoft.Office.Interop.Owc11

Namespace AxMicrosoft.Office.Interop.Owc11

    Public Class ISpreadsheetEventSink_KeyDownEvent
        Public ReadOnly e As KeyEventArgs
        Public Sub New(e As KeyEventArgs)
            Me.e = e
        End Sub
        Public ReadOnly Property KeyCode As Integer
            Get
                Return CInt(e.KeyCode)
            End Get
        End Property
    End Class

    Public Class AxSpreadsheet
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly _book As New SheetBook()
        Private ReadOnly _grid As New DataGridView() With {.Dock = DockStyle.Fill, .VirtualMode = True, .AllowUserToAddRows = False,
                                                          .AllowUserToDeleteRows = False, .RowHeadersWidth = 50}

        Public Event ClickEvent As EventHandler
        Public Event KeyDownEvent As EventHandler(Of ISpreadsheetEventSink_KeyDownEvent)

        Public Sub New()
            Controls.Add(_grid)
            AddHandler _grid.CellValueNeeded, Sub(s, e) e.Value = _book.Active.GetCell(e.RowIndex + 1, e.ColumnIndex + 1)
            AddHandler _grid.CellValuePushed, Sub(s, e) _book.Active.SetCell(e.RowIndex + 1, e.ColumnIndex + 1, Typed(e.Value))
            AddHandler _grid.CellBeginEdit, Sub(s, e) e.Cancel = _book.Active.Protection.Enabled AndAlso
                                                                 Not _book.Active.Unlocked.Contains((e.RowIndex + 1, e.ColumnIndex + 1))
            AddHandler _grid.CellClick, Sub(s, e) RaiseEvent ClickEvent(Me, EventArgs.Empty)
            AddHandler _grid.KeyDown, Sub(s, e) RaiseEvent KeyDownEvent(Me, New ISpreadsheetEventSink_KeyDownEvent(e))
            AddHandler _book.CellChanged, AddressOf Redraw
            Redraw(_book.Active, 0, 0)
        End Sub

        ''' <summary>The designer's saved ActiveX state; the stand-in keeps none.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property OcxState As AxHost.State

        ''' <summary>OWC's data binding source; the stand-in binds nothing.</summary>
        <Browsable(False)>
        Public Property DataSource As Object

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                Return _book.Active
            End Get
        End Property

        Public ReadOnly Property Sheets As Sheets
            Get
                Return New Sheets(_book)
            End Get
        End Property

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return Sheets
            End Get
        End Property

        ''' <summary>The cell the user is on (or the first cell of the range last selected).</summary>
        Public ReadOnly Property ActiveCell As Range
            Get
                If _book.Selected IsNot Nothing AndAlso _grid.CurrentCell Is Nothing Then Return CType(_book.Active.Cells(_book.Selected.Row, _book.Selected.Column), Range)
                Dim cur As DataGridViewCell = _grid.CurrentCell
                If cur Is Nothing Then Return CType(_book.Active.Cells(1, 1), Range)
                Return CType(_book.Active.Cells(cur.RowIndex + 1, cur.ColumnIndex + 1), Range)
            End Get
        End Property

        ''' <summary>The cells the user selected (or the range last selected in code).</summary>
        Public ReadOnly Property Selection As Object
            Get
                Dim cells = _grid.SelectedCells.Cast(Of DataGridViewCell)().ToList()
                If cells.Count = 0 Then Return If(_book.Selected, ActiveCell)
                Return _book.Active.Range(_book.Active.Cells(cells.Min(Function(c) c.RowIndex) + 1, cells.Min(Function(c) c.ColumnIndex) + 1),
                                          _book.Active.Cells(cells.Max(Function(c) c.RowIndex) + 1, cells.Max(Function(c) c.ColumnIndex) + 1))
            End Get
        End Property

        ''' <summary>OWC's Spreadsheet.Application is the spreadsheet itself.</summary>
        Public ReadOnly Property Application As AxSpreadsheet
            Get
                Return Me
            End Get
        End Property

        ''' <summary>The whole workbook as XML Spreadsheet 2003 text (as Excel saves it).</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property XMLData As String
            Get
                Return _book.Xml
            End Get
            Set(value As String)
                _book.Xml = value
            End Set
        End Property

        ''' <summary>Writes the workbook (XML Spreadsheet 2003) to Filename, or to a new file in the temp folder.</summary>
        Public Sub Export(Optional Filename As Object = Nothing, Optional Action As Object = Nothing, Optional Format As Object = Nothing)
            Dim path As String = If(Filename Is Nothing OrElse TypeOf Filename Is System.Reflection.Missing OrElse CStr(Filename) = "",
                                    IO.Path.Combine(IO.Path.GetTempPath(), "Sheet" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".xml"), CStr(Filename))
            IO.File.WriteAllText(path, _book.Xml)
        End Sub

        Private Shared Function Typed(v As Object) As Object
            Dim s As String = TryCast(v, String)
            If s Is Nothing Then Return v
            Dim d As Double
            If Double.TryParse(s, NumberStyles.Float, CultureInfo.CurrentCulture, d) Then Return d
            Return s
        End Function

        Private Sub Redraw(sheet As Worksheet, row As Integer, col As Integer)
            If sheet IsNot _book.Active Then Return
            Dim used As _Range = sheet.UsedRange
            Dim cols As Integer = Math.Max(26, used.C2 + 1)
            If _grid.ColumnCount <> cols Then
                _grid.ColumnCount = cols
                For c As Integer = 0 To cols - 1
                    _grid.Columns(c).HeaderText = ColumnName(c + 1)
                    _grid.Columns(c).SortMode = DataGridViewColumnSortMode.NotSortable
                Next
            End If
            For c As Integer = 0 To cols - 1
                _grid.Columns(c).Visible = Not sheet.HiddenCols.Contains(c + 1)
                Dim w As Double
                If sheet.Widths.TryGetValue(c + 1, w) Then
                    ' A width in characters becomes pixels at a fixed 7 per character plus 5, so
                    ' 10 gives 75, where OWC measures by the sheet's font.
                    If w <= 0 Then _grid.Columns(c).Visible = False Else _grid.Columns(c).Width = CInt(w * 7 + 5)
                End If
            Next
            ' The grid shows at least 100 rows, 20 past the last used one, and never shrinks,
            ' where OWC's sheet scrolls through all its rows.
            Dim rows As Integer = Math.Max(100, used.R2 + 20)
            If _grid.RowCount < rows Then _grid.RowCount = rows
            For Each r In sheet.HiddenRows
                If r <= _grid.RowCount Then _grid.Rows(r - 1).Visible = False
            Next
            _grid.Invalidate()
        End Sub

        Private Shared Function ColumnName(n As Integer) As String
            Dim s As String = ""
            While n > 0
                s = ChrW(AscW("A"c) + (n - 1) Mod 26) & s
                n = (n - 1) \ 26
            End While
            Return s
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace AxOWC11

    ''' <summary>The same control under the name the AxOWC11 wrapper gave it.</summary>
    Public Class AxSpreadsheet
        Inherits Global.AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    End Class

End Namespace
