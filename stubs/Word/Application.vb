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

        ''' <summary>Closes every open document (the parameters are ByRef, as in Word's interop, for C# callers).</summary>
        Public Sub Quit(Optional ByRef SaveChanges As Object = Nothing, Optional ByRef OriginalFormat As Object = Nothing,
                        Optional ByRef RouteDocument As Object = Nothing)
            ' Quit only closes the open documents here. A left-out SaveChanges closes each one
            ' without saving and without asking, whereas Word asks the user about changed
            ' documents before it exits.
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

    Friend Module Args
        ''' <summary>An optional argument's value, Nothing when it was left out (Nothing or Type.Missing).</summary>
        Friend Function Given(o As Object) As Object
            Return If(TypeOf o Is System.Reflection.Missing, Nothing, o)
        End Function
    End Module

    Public Class Options
        Public Property Overtype As Boolean
    End Class

    Public Class Documents
        Private ReadOnly _app As Application
        Friend Sub New(app As Application)
            _app = app
        End Sub

        Public Function Open(ByRef FileName As Object, Optional ByRef ConfirmConversions As Object = Nothing, Optional ByRef [ReadOnly] As Object = Nothing,
                             Optional ByRef AddToRecentFiles As Object = Nothing, Optional ByRef PasswordDocument As Object = Nothing,
                             Optional ByRef PasswordTemplate As Object = Nothing, Optional ByRef Revert As Object = Nothing,
                             Optional ByRef WritePasswordDocument As Object = Nothing, Optional ByRef WritePasswordTemplate As Object = Nothing,
                             Optional ByRef Format As Object = Nothing, Optional ByRef Encoding As Object = Nothing, Optional ByRef Visible As Object = Nothing,
                             Optional ByRef OpenAndRepair As Object = Nothing, Optional ByRef DocumentDirection As Object = Nothing,
                             Optional ByRef NoEncodingDialog As Object = Nothing, Optional ByRef XMLTransform As Object = Nothing) As Document
            ' Every argument but FileName is ignored, so ReadOnly, the passwords and Visible have
            ' no effect, unlike Word, which honours them when it opens the file.
            Return _app.Adopt(Document.Load(_app, CStr(FileName)))
        End Function

        ''' <summary>A new document, empty or holding a copy of the template file's text and bookmarks.</summary>
        Public Function Add(Optional Template As Object = Nothing, Optional NewTemplate As Object = Nothing,
                            Optional DocumentType As Object = Nothing, Optional Visible As Object = Nothing) As Document
            If Given(Template) Is Nothing OrElse CStr(Template) = "" Then Return _app.Adopt(New Document(_app))
            Dim doc As Document = Document.Load(_app, CStr(Template))
            Dim copy As New Document(_app)
            copy.Buffer.Append(doc.Buffer.ToString())
            For Each b In doc.Marks
                copy.Marks.Add(New Bookmark(copy, b.Name, b.StartPos, b.EndPos))
            Next
            Return _app.Adopt(copy)
        End Function

    End Class

End Namespace
