' Stand-in for Word's Bookmarks and Bookmark (Microsoft.Office.Interop.Word): named spans of a
' Document's text held in memory (see Document.vb), listed by name as Word lists them.
Namespace Microsoft.Office.Interop.Word

    Public Class Bookmarks
        Implements IEnumerable
        Private ReadOnly _doc As Document
        Private ReadOnly _from As Integer
        Private ReadOnly _to As Integer

        Friend Sub New(doc As Document, from As Integer, [to] As Integer)
            _doc = doc : _from = from : _to = [to]
        End Sub

        Private Function List() As List(Of Bookmark)
            Return _doc.Marks.Where(Function(b) b.StartPos >= _from AndAlso b.EndPos <= _to) _
                             .OrderBy(Function(b) b.Name, StringComparer.OrdinalIgnoreCase).ToList()
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return List().Count
            End Get
        End Property

        ''' <summary>By 1-based position or by name (Word's Item(Index As Object)).</summary>
        Default Public ReadOnly Property Item(Index As Object) As Bookmark
            Get
                If TypeOf Index Is String Then
                    Dim b As Bookmark = List().FirstOrDefault(Function(x) String.Equals(x.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                    If b Is Nothing Then Throw New ArgumentException("The requested member of the collection does not exist.")
                    Return b
                End If
                Return List()(CInt(Index) - 1)
            End Get
        End Property

        Public Function Exists(Name As String) As Boolean
            Return _doc.Marks.Any(Function(x) String.Equals(x.Name, Name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function Add(Name As String, Optional Range As Object = Nothing) As Bookmark
            Dim r As Range = If(TryCast(Range, Range), _doc.Sel)
            _doc.Marks.RemoveAll(Function(x) String.Equals(x.Name, Name, StringComparison.OrdinalIgnoreCase))
            ' No check is made on the name, so a name with spaces or a leading digit is accepted,
            ' unlike Word, which raises an error for such a name.
            Dim b As New Bookmark(_doc, Name, r.StartPos, r.EndPos)
            _doc.Marks.Add(b)
            _doc.Saved = False
            Return b
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List().GetEnumerator()
        End Function
    End Class

    Public Class Bookmark
        Private ReadOnly _doc As Document
        Friend StartPos As Integer
        Friend EndPos As Integer

        Friend Sub New(doc As Document, name As String, start As Integer, [end] As Integer)
            _doc = doc
            Me.Name = name
            StartPos = start : EndPos = [end]
        End Sub

        Public ReadOnly Property Name As String

        Public ReadOnly Property Start As Integer
            Get
                Return StartPos
            End Get
        End Property

        Public ReadOnly Property [End] As Integer
            Get
                Return EndPos
            End Get
        End Property

        Public ReadOnly Property Range As Range
            Get
                Return New Range(_doc, StartPos, EndPos)
            End Get
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return _doc.Application
            End Get
        End Property

        Public Sub [Select]()
            Range.Select()
        End Sub

        Public Sub Delete()
            _doc.Marks.Remove(Me)
        End Sub
    End Class

End Namespace
