' Stand-in for Word.Application and its Documents collection (Microsoft.Office.Interop.Word).
' There is no Word here: an Application keeps the documents it opened in memory (see Document.vb).
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Word

    <ProgId("Word.Application")>
    Public Class Application
        Friend ReadOnly Open As New List(Of Document)
        Friend Current As Document

        Friend Shared Clip As String

        Public Property Visible As Boolean
        Public ReadOnly Property Options As New Options()
        Public Property DisplayAlerts As Integer
        Public Property ScreenUpdating As Boolean = True

        Public ReadOnly Property Documents As Documents
            Get
                Return New Documents(Me)
            End Get
        End Property

        Public ReadOnly Property ActiveDocument As Document
            Get
                If Current Is Nothing Then Throw New COMException("This command is not available because no document is open.")
                Return Current
            End Get
        End Property

        Public ReadOnly Property Selection As Selection
            Get
                Return ActiveDocument.Sel
            End Get
        End Property

        Public Sub Quit(Optional SaveChanges As Object = Nothing, Optional OriginalFormat As Object = Nothing,
                        Optional RouteDocument As Object = Nothing)
            For Each d In Open.ToList()
                d.Close(SaveChanges)
            Next
        End Sub

        Friend Function Adopt(doc As Document) As Document
            Open.Add(doc)
            Current = doc
            Return doc
        End Function

        Friend Sub Forget(doc As Document)
            Open.Remove(doc)
            If Current Is doc Then Current = Open.LastOrDefault()
        End Sub
    End Class

    Public Class Options
        Public Property Overtype As Boolean
    End Class

    Public Class Documents
        Implements IEnumerable
        Private ReadOnly _app As Application
        Friend Sub New(app As Application)
            _app = app
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _app.Open.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Document
            Get
                If TypeOf Index Is String Then Return _app.Open.First(Function(d) String.Equals(d.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                Return _app.Open(CInt(Index) - 1)
            End Get
        End Property

        Public Function Open(FileName As Object, Optional ConfirmConversions As Object = Nothing, Optional [ReadOnly] As Object = Nothing,
                             Optional AddToRecentFiles As Object = Nothing, Optional PasswordDocument As Object = Nothing,
                             Optional PasswordTemplate As Object = Nothing, Optional Revert As Object = Nothing,
                             Optional WritePasswordDocument As Object = Nothing, Optional WritePasswordTemplate As Object = Nothing,
                             Optional Format As Object = Nothing, Optional Encoding As Object = Nothing, Optional Visible As Object = Nothing,
                             Optional OpenAndRepair As Object = Nothing, Optional DocumentDirection As Object = Nothing,
                             Optional NoEncodingDialog As Object = Nothing, Optional XMLTransform As Object = Nothing) As Document
            Return _app.Adopt(Document.Load(_app, CStr(FileName)))
        End Function

        ''' <summary>A new document, empty or holding a copy of the template file's text and bookmarks.</summary>
        Public Function Add(Optional Template As Object = Nothing, Optional NewTemplate As Object = Nothing,
                            Optional DocumentType As Object = Nothing, Optional Visible As Object = Nothing) As Document
            If Template Is Nothing OrElse CStr(Template) = "" Then Return _app.Adopt(New Document(_app))
            Dim doc As Document = Document.Load(_app, CStr(Template))
            Dim copy As New Document(_app)
            copy.Buffer.Append(doc.Buffer.ToString())
            For Each b In doc.Marks
                copy.Marks.Add(New Bookmark(copy, b.Name, b.StartPos, b.EndPos))
            Next
            Return _app.Adopt(copy)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _app.Open.ToList().GetEnumerator()
        End Function
    End Class

End Namespace
