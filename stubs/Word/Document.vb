' Stand-in for Word's Document (Microsoft.Office.Interop.Word.Document) and the collections the
' callers reach from it. A document here is its text held in memory: paragraphs end in vbCr, a table
' cell ends in vbCr & Chr(7) and a table row ends in a lone Chr(7); bookmarks are named spans of that
' text. Open reads RTF (.rtf/.doc written by Word or by this stand-in), .docx text or plain text;
' Save/SaveAs write RTF with its bookmarks, so a saved file opens again here and in Word.
Imports System.Text

<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("AxDSOFramer")>

Namespace Microsoft.Office.Interop.Word

    Public Class Document
        Friend ReadOnly Buffer As New StringBuilder()
        Friend ReadOnly Marks As New List(Of Bookmark)
        Private ReadOnly _live As New List(Of WeakReference)
        Private ReadOnly _app As Application
        Private _fullName As String = ""
        Private _window As Window
        Friend Sel As Selection
        Private _headers, _footers As HeadersFooters

        Friend ReadOnly Property HeaderStories As HeadersFooters
            Get
                If _headers Is Nothing Then _headers = New HeadersFooters(_app)
                Return _headers
            End Get
        End Property

        Friend ReadOnly Property FooterStories As HeadersFooters
            Get
                If _footers Is Nothing Then _footers = New HeadersFooters(_app)
                Return _footers
            End Get
        End Property

        Friend Saved As Boolean = True

        ''' <summary>Set by the control that shows the document (the DSOFramer stand-in): screen point to text position.</summary>
        Friend PointToPosition As Func(Of Integer, Integer, Integer)

        ''' <summary>Raised after every edit, so a control showing the document can refresh.</summary>
        Friend Event Changed As EventHandler

        Friend Sub RaiseChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Friend Sub New(app As Application)
            _app = If(app, New Application())
            Sel = New Selection(Me)
        End Sub

        ''' <summary>Loads a file into a new document (see the file's top comment for the formats).</summary>
        Friend Shared Function Load(app As Application, fileName As String) As Document
            Dim doc As New Document(app)
            DocumentFile.Read(doc, fileName)
            doc._fullName = System.IO.Path.GetFullPath(fileName)
            doc.Saved = True
            Return doc
        End Function

        Public ReadOnly Property Application As Application
            Get
                Return _app
            End Get
        End Property

        Public ReadOnly Property FullName As String
            Get
                Return _fullName
            End Get
        End Property

        Public ReadOnly Property Name As String
            Get
                ' Every unsaved document is named Document1 here, whereas Word numbers new
                ' documents Document1, Document2 and so on.
                Return If(_fullName = "", "Document1", System.IO.Path.GetFileName(_fullName))
            End Get
        End Property

        Public ReadOnly Property Path As String
            Get
                Return If(_fullName = "", "", System.IO.Path.GetDirectoryName(_fullName))
            End Get
        End Property

        Public Function Range(Optional Start As Object = Nothing, Optional [End] As Object = Nothing) As Range
            Dim s As Integer = If(Given(Start) Is Nothing, 0, CInt(Start))
            Dim e As Integer = If(Given([End]) Is Nothing, Buffer.Length, CInt([End]))
            Return New Range(Me, s, e)
        End Function

        Public ReadOnly Property Content As Range
            Get
                Return New Range(Me, 0, Buffer.Length)
            End Get
        End Property

        Public ReadOnly Property Bookmarks As Bookmarks
            Get
                Return New Bookmarks(Me, 0, Integer.MaxValue)
            End Get
        End Property

        Public ReadOnly Property Sections As Sections
            Get
                Return New Sections(Me)
            End Get
        End Property

        Public ReadOnly Property ActiveWindow As Window
            Get
                If _window Is Nothing Then _window = New Window(Me)
                Return _window
            End Get
        End Property

        Public Sub Activate()
            _app.Current = Me
        End Sub

        Public Sub Save()
            ' Word shows a Save As dialog for a document that has never been saved; this stub
            ' throws instead.
            If _fullName = "" Then Throw New InvalidOperationException("The document has no file name yet; use SaveAs.")
            DocumentFile.Write(Me, _fullName)
            Saved = True
        End Sub

        Public Sub SaveAs(Optional FileName As Object = Nothing, Optional FileFormat As Object = Nothing,
                          Optional LockComments As Object = Nothing, Optional Password As Object = Nothing,
                          Optional AddToRecentFiles As Object = Nothing, Optional WritePassword As Object = Nothing,
                          Optional ReadOnlyRecommended As Object = Nothing, Optional EmbedTrueTypeFonts As Object = Nothing,
                          Optional SaveNativePictureFormat As Object = Nothing, Optional SaveFormsData As Object = Nothing,
                          Optional SaveAsAOCELetter As Object = Nothing, Optional Encoding As Object = Nothing,
                          Optional InsertLineBreaks As Object = Nothing, Optional AllowSubstitutions As Object = Nothing,
                          Optional LineEnding As Object = Nothing, Optional AddBiDiMarks As Object = Nothing)
            ' FileFormat, Password and the other options are ignored, so the file is always
            ' written as RTF, unlike Word, which writes the format asked for.
            If Given(FileName) IsNot Nothing Then _fullName = System.IO.Path.GetFullPath(CStr(FileName))
            Save()
        End Sub

        ''' <summary>Closes the document, saving it first for wdSaveChanges (ByRef parameters, as in Word's interop, for C# callers).</summary>
        Public Sub Close(Optional ByRef SaveChanges As Object = Nothing, Optional ByRef OriginalFormat As Object = Nothing,
                         Optional ByRef RouteDocument As Object = Nothing)
            ' A left-out SaveChanges, or wdPromptToSaveChanges, closes without saving and without
            ' asking, where Word would prompt for a changed document. An unnamed document is never
            ' saved here, where Word would ask for a file name.
            If Given(SaveChanges) IsNot Nothing AndAlso CInt(SaveChanges) = WdSaveOptions.wdSaveChanges AndAlso _fullName <> "" Then Save()
            _app.Forget(Me)
        End Sub

        ''' <summary>Writes the document's text as a PDF (plain text pages).</summary>
        Public Sub ExportAsFixedFormat(OutputFileName As String, ExportFormat As WdExportFormat,
                                       Optional OpenAfterExport As Boolean = False,
                                       Optional OptimizeFor As WdExportOptimizeFor = WdExportOptimizeFor.wdExportOptimizeForPrint,
                                       Optional Range As WdExportRange = WdExportRange.wdExportAllDocument,
                                       Optional From As Integer = 1, Optional [To] As Integer = 1,
                                       Optional Item As WdExportItem = WdExportItem.wdExportDocumentContent,
                                       Optional IncludeDocProps As Boolean = False, Optional KeepIRM As Boolean = True,
                                       Optional CreateBookmarks As WdExportCreateBookmarks = WdExportCreateBookmarks.wdExportCreateNoBookmarks,
                                       Optional DocStructureTags As Boolean = True, Optional BitmapMissingFonts As Boolean = True,
                                       Optional UseISO19005_1 As Boolean = False, Optional ByRef FixedFormatExtClassPtr As Object = Nothing)
            ' Word also exports XPS, which throws here. Word honours the export options, but here
            ' only the plain text goes into the PDF and every other argument is ignored.
            If ExportFormat <> WdExportFormat.wdExportFormatPDF Then Throw New NotSupportedException("Only PDF export is available here.")
            PdfText.Write(OutputFileName, Buffer.ToString())
        End Sub

        ' ---- editing, shared by Range, Selection and Bookmark ----

        Friend Sub Track(r As Range)
            _live.Add(New WeakReference(r))
        End Sub

        Friend Function Clamp(pos As Integer) As Integer
            Return Math.Max(0, Math.Min(pos, Buffer.Length))
        End Function

        ''' <summary>Replaces [start, end) by text, moving live ranges and bookmarks as Word does.</summary>
        Friend Sub Replace(start As Integer, [end] As Integer, text As String)
            start = Clamp(start) : [end] = Clamp([end])
            If [end] < start Then [end] = start
            ' Setting the text of exactly a bookmark's span deletes that bookmark (Word's rule).
            Marks.RemoveAll(Function(b) b.StartPos = start AndAlso b.EndPos = [end] AndAlso [end] > start)
            Buffer.Remove(start, [end] - start)
            Buffer.Insert(start, If(text, ""))
            Dim delta As Integer = If(text, "").Length - ([end] - start)
            For Each b In Marks
                b.StartPos = Shift(b.StartPos, start, [end], delta, False)
                b.EndPos = Shift(b.EndPos, start, [end], delta, True)
            Next
            _live.RemoveAll(Function(w) Not w.IsAlive)
            For Each w In _live
                Dim r As Range = TryCast(w.Target, Range)
                If r Is Nothing Then Continue For
                r.StartPos = Shift(r.StartPos, start, [end], delta, False)
                r.EndPos = Shift(r.EndPos, start, [end], delta, True)
            Next
            Saved = False
            RaiseChanged()
        End Sub

        Private Shared Function Shift(pos As Integer, start As Integer, [end] As Integer, delta As Integer, isEnd As Boolean) As Integer
            If pos < start Then Return pos
            If pos > [end] OrElse (pos = [end] AndAlso ([end] > start OrElse isEnd)) Then Return pos + delta
            Return start
        End Function
    End Class

    Public Class Window
        Private ReadOnly _doc As Document
        Friend Sub New(doc As Document)
            _doc = doc
        End Sub
        Public ReadOnly Property View As New View()

        ''' <summary>The range at a screen point, as the control showing the document maps it (else the selection).</summary>
        Public Function RangeFromPoint(x As Integer, y As Integer) As Object
            Dim pos As Integer = If(_doc.PointToPosition Is Nothing, _doc.Sel.StartPos, _doc.PointToPosition(x, y))
            Return New Range(_doc, pos, pos)
        End Function
        Public ReadOnly Property Selection As Selection
            Get
                Return _doc.Sel
            End Get
        End Property
        Public Sub Activate()
            _doc.Activate()
        End Sub
    End Class

    Public Class View
        Public Property Type As WdViewType = WdViewType.wdPrintView
        Public ReadOnly Property Zoom As New Zoom()
    End Class

    Public Class Zoom
        Public Property Percentage As Integer = 100
    End Class

    Public Class Sections
        Implements IEnumerable
        Private ReadOnly _doc As Document
        Friend Sub New(doc As Document)
            _doc = doc
        End Sub
        ''' <summary>The document is one section here.</summary>
        Public ReadOnly Property Count As Integer
            Get
                Return 1
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Integer) As Section
            Get
                If Index <> 1 Then Throw New ArgumentOutOfRangeException(NameOf(Index))
                Return New Section(_doc)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return New Section() {New Section(_doc)}.GetEnumerator()
        End Function
    End Class

    Public Class Section
        Private ReadOnly _doc As Document
        Friend Sub New(doc As Document)
            _doc = doc
        End Sub
        Public ReadOnly Property Range As Range
            Get
                Return _doc.Content
            End Get
        End Property
        Public ReadOnly Property Headers As HeadersFooters
            Get
                Return _doc.HeaderStories
            End Get
        End Property
        Public ReadOnly Property Footers As HeadersFooters
            Get
                Return _doc.FooterStories
            End Get
        End Property
    End Class

    ''' <summary>A section's headers or footers: each a small story of its own, kept in memory only.</summary>
    Public Class HeadersFooters
        Private ReadOnly _app As Application
        Private ReadOnly _stories As New Dictionary(Of Integer, HeaderFooter)
        Friend Sub New(app As Application)
            _app = app
        End Sub
        Default Public ReadOnly Property Item(Index As Integer) As HeaderFooter
            Get
                ' Any index makes a new empty story here, whereas Word accepts only its three
                ' header and footer index values and raises an error for any other.
                If Not _stories.ContainsKey(Index) Then _stories(Index) = New HeaderFooter(New Document(_app))
                Return _stories(Index)
            End Get
        End Property
    End Class

    Public Class HeaderFooter
        Private ReadOnly _story As Document
        Friend Sub New(story As Document)
            _story = story
        End Sub
        Public ReadOnly Property Range As Range
            Get
                Return _story.Content
            End Get
        End Property
    End Class

End Namespace
