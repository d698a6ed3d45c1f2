' Stand-in for Word's Tables, Table, Rows, Row, Cells and Cell (Microsoft.Office.Interop.Word).
' Tables are read from the document's text held in memory (see Document.vb): each cell's text ends
' in vbCr & Chr(7) and each row ends in a lone Chr(7), as RTF \cell and \row.
Namespace Microsoft.Office.Interop.Word

    Friend Module TableLayout
        Friend ReadOnly CellEnd As String = ChrW(13) & ChrW(7)

        ''' <summary>Finds the tables in the document's text, each with its rows and cells.</summary>
        Friend Function Parse(doc As Document) As List(Of Table)
            Dim t As String = doc.Buffer.ToString()
            Dim tables As New List(Of Table)
            Dim cur As Table = Nothing
            Dim row As Row = Nothing
            Dim paraStart As Integer = 0
            Dim cellStart As Integer = -1
            Dim i As Integer = 0
            While i < t.Length
                Dim ch As Char = t(i)
                If ch = ChrW(13) AndAlso i + 1 < t.Length AndAlso t(i + 1) = ChrW(7) Then
                    If row Is Nothing Then
                        row = New Row(doc, paraStart)
                        If cur Is Nothing Then cur = New Table(doc) : tables.Add(cur)
                        row.Index = cur.RowList.Count + 1
                        cur.RowList.Add(row)
                        cellStart = paraStart
                    End If
                    row.CellList.Add(New Cell(doc, cellStart, i, row.Index, row.CellList.Count + 1))
                    i += 2 : cellStart = i
                    Continue While
                End If
                If ch = ChrW(7) AndAlso row IsNot Nothing Then
                    row.End = i + 1
                    row = Nothing
                    paraStart = i + 1
                ElseIf ch = ChrW(13) AndAlso row Is Nothing Then
                    paraStart = i + 1
                    cur = Nothing
                End If
                i += 1
            End While
            Return tables
        End Function
    End Module

    Public Class Tables
        Implements IEnumerable
        Private ReadOnly _list As List(Of Table)
        Friend Sub New(list As List(Of Table))
            _list = list
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Integer) As Table
            Get
                Return _list(Index - 1)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class Table
        Private ReadOnly _doc As Document
        Friend ReadOnly RowList As New List(Of Row)
        Friend Sub New(doc As Document)
            _doc = doc
        End Sub
        Friend ReadOnly Property Start As Integer
            Get
                Return RowList(0).Start
            End Get
        End Property
        Friend ReadOnly Property [End] As Integer
            Get
                Return RowList(RowList.Count - 1).End
            End Get
        End Property
        ''' <summary>Cell by 1-based row and column, read afresh so rows inserted since are seen.</summary>
        Public Function Cell(Row As Integer, Column As Integer) As Cell
            Dim now As Table = TableLayout.Parse(_doc).FirstOrDefault(Function(tb) tb.Start = Start)
            If now Is Nothing Then now = Me
            Return now.RowList(Row - 1).CellList(Column - 1)
        End Function
        Public ReadOnly Property Rows As Rows
            Get
                ' The rows are those found when this Table was parsed, so rows inserted later are
                ' missing here, unlike Word, whose Rows follows the document; only Cell reads the
                ' text again.
                Return New Rows(_doc, RowList)
            End Get
        End Property
        Public ReadOnly Property Range As Range
            Get
                Return New Range(_doc, Start, [End])
            End Get
        End Property
    End Class

    Public Class Rows
        Implements IEnumerable
        Private ReadOnly _doc As Document
        Private ReadOnly _list As List(Of Row)
        Friend Sub New(doc As Document, list As List(Of Row))
            _doc = doc : _list = list
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Integer) As Row
            Get
                Return _list(Index - 1)
            End Get
        End Property
        Public Sub [Select]()
            If _list.Count = 0 Then Return
            Dim r As New Range(_doc, _list(0).Start, _list(_list.Count - 1).End)
            r.Select()
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class Row
        Private ReadOnly _doc As Document
        Friend ReadOnly CellList As New List(Of Cell)
        Friend Start As Integer
        Friend [End] As Integer
        Friend Sub New(doc As Document, start As Integer)
            _doc = doc : Me.Start = start : Me.End = start
        End Sub
        ''' <summary>
        ''' Settable here, though Word's Row.Index is read-only.
        ''' </summary>
        Public Property Index As Integer
        Public ReadOnly Property Cells As Cells
            Get
                Return New Cells(CellList)
            End Get
        End Property
        Public ReadOnly Property Range As Range
            Get
                Return New Range(_doc, Start, [End])
            End Get
        End Property
        Public Sub [Select]()
            Range.Select()
        End Sub
    End Class

    Public Class Cells
        Implements IEnumerable
        Private ReadOnly _list As List(Of Cell)
        Friend Sub New(list As List(Of Cell))
            _list = list
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Integer) As Cell
            Get
                Return _list(Index - 1)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class Cell
        Private ReadOnly _doc As Document
        Friend ReadOnly Start As Integer
        Friend ReadOnly [End] As Integer
        Friend Sub New(doc As Document, start As Integer, [end] As Integer, row As Integer, column As Integer)
            _doc = doc : Me.Start = start : Me.End = [end]
            RowIndex = row : ColumnIndex = column
        End Sub
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property ColumnIndex As Integer
        ''' <summary>The cell's text, without its end-of-cell mark.</summary>
        Public ReadOnly Property Range As Range
            Get
                ' Unlike Word, whose Cell.Range text ends with Chr(13) & Chr(7), this Range stops
                ' before the Chr(13), because Parse passes that character's index as End.
                Return New Range(_doc, Start, [End])
            End Get
        End Property
    End Class

End Namespace
