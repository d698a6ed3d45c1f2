' Stand-in for Word's Range, Selection, Find and Font (Microsoft.Office.Interop.Word): a span
' [Start, End) of a Document's text held in memory (see Document.vb). Ranges stay live: editing the
' document moves them, as in Word.
Imports System.Text.RegularExpressions

Namespace Microsoft.Office.Interop.Word

    Public Class Range
        Friend ReadOnly Doc As Document
        Friend StartPos As Integer
        Friend EndPos As Integer
        Private _font As Font

        Friend Sub New(doc As Document, start As Integer, [end] As Integer)
            Me.Doc = doc
            StartPos = doc.Clamp(Math.Min(start, [end]))
            EndPos = doc.Clamp(Math.Max(start, [end]))
            doc.Track(Me)
        End Sub

        Public Property Start As Integer
            Get
                Return StartPos
            End Get
            Set(value As Integer)
                StartPos = Doc.Clamp(value)
                If EndPos < StartPos Then EndPos = StartPos
            End Set
        End Property

        Public Property [End] As Integer
            Get
                Return EndPos
            End Get
            Set(value As Integer)
                EndPos = Doc.Clamp(value)
                If StartPos > EndPos Then StartPos = EndPos
            End Set
        End Property

        Public Property Text As String
            Get
                Return Doc.Buffer.ToString(StartPos, EndPos - StartPos)
            End Get
            Set(value As String)
                Dim s As Integer = StartPos
                Doc.Replace(StartPos, EndPos, value)
                StartPos = s
                EndPos = s + If(value, "").Length
            End Set
        End Property

        Public ReadOnly Property Document As Document
            Get
                Return Doc
            End Get
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return Doc.Application
            End Get
        End Property

        Public ReadOnly Property Font As Font
            Get
                ' In Word, Font reads and sets the formatting of the range's text. Here each Range
                ' object has its own default Font, not tied to the text, so its settings reach no
                ' other range and are not saved.
                If _font Is Nothing Then _font = New Font()
                Return _font
            End Get
        End Property

        ''' <summary>
        ''' This is kept on this Range object only; unlike in Word, it neither highlights the text
        ''' nor is written to the file.
        ''' </summary>
        Public Property HighlightColorIndex As WdColorIndex = WdColorIndex.wdAuto

        ''' <summary>Copies the range's text to the clipboard (and to this program's own copy, where there is no clipboard).</summary>
        Public Sub Copy()
            Application.Clip = Text
            Try
                ' Word copies formatted content, but only plain text goes to the clipboard here.
                ' An empty range puts a single space there, and clipboard errors are ignored.
                System.Windows.Forms.Clipboard.SetText(If(Text = "", " ", Text))
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>Replaces the range by the clipboard's text; HTML on the clipboard is pasted as its text.</summary>
        Public Sub Paste()
            Dim pasted As String = Application.Clip
            Try
                ' Word pastes HTML with its formatting and tables; here it becomes plain text,
                ' with cells separated by tabs.
                If System.Windows.Forms.Clipboard.ContainsText(System.Windows.Forms.TextDataFormat.Html) Then
                    pasted = HtmlText(System.Windows.Forms.Clipboard.GetText(System.Windows.Forms.TextDataFormat.Html))
                ElseIf System.Windows.Forms.Clipboard.ContainsText() Then
                    pasted = System.Windows.Forms.Clipboard.GetText()
                End If
            Catch ex As Exception
            End Try
            Text = If(pasted, "").Replace(vbCrLf, vbCr).Replace(vbLf, vbCr)
        End Sub

        ''' <summary>The text of an HTML clipboard fragment: block ends become paragraph marks, cells tabs.</summary>
        Private Shared Function HtmlText(html As String) As String
            Dim i As Integer = html.IndexOf("<!--StartFragment-->", StringComparison.OrdinalIgnoreCase)
            Dim j As Integer = html.IndexOf("<!--EndFragment-->", StringComparison.OrdinalIgnoreCase)
            If i >= 0 AndAlso j > i Then
                html = html.Substring(i + 20, j - i - 20)
            ElseIf html.IndexOf("<", StringComparison.Ordinal) > 0 Then
                html = html.Substring(html.IndexOf("<", StringComparison.Ordinal))
            End If
            html = Regex.Replace(html, "<(head|style|script)[^>]*>.*?</\1>", "", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            html = Regex.Replace(html, "\s+", " ")
            html = Regex.Replace(html, "<br[^>]*>|</(p|div|tr|h[1-6]|li|table)>", vbCr, RegexOptions.IgnoreCase)
            html = Regex.Replace(html, "</t[dh]>", vbTab, RegexOptions.IgnoreCase)
            html = Regex.Replace(html, "<[^>]*>", "")
            Return System.Net.WebUtility.HtmlDecode(html)
        End Function

        Public ReadOnly Property Find As Find
            Get
                ' Each access gives a new Find with empty Text and Replacement.Text, so values set
                ' through one access are gone on the next, unlike in Word.
                Return New Find(Me)
            End Get
        End Property

        Public ReadOnly Property Bookmarks As Bookmarks
            Get
                Return New Bookmarks(Doc, StartPos, EndPos)
            End Get
        End Property

        Public Sub [Select]()
            Doc.Sel.StartPos = StartPos
            Doc.Sel.EndPos = EndPos
            Doc.Application.Current = Doc
        End Sub

        ''' <summary>Inserts another document's text (as Word does) at the start of the range.</summary>
        Public Sub InsertFile(FileName As String, Optional Range As Object = Nothing, Optional ConfirmConversions As Object = Nothing,
                              Optional Link As Object = Nothing, Optional Attachment As Object = Nothing)
            ' Range, ConfirmConversions, Link and Attachment are ignored. Unlike in Word, a named
            ' part of the file cannot be picked, and only text and bookmarks arrive.
            Dim other As Document = Document.Load(Doc.Application, FileName)
            Dim at As Integer = StartPos
            Doc.Replace(StartPos, EndPos, other.Buffer.ToString())
            For Each b In other.Marks
                Doc.Marks.RemoveAll(Function(x) String.Equals(x.Name, b.Name, StringComparison.OrdinalIgnoreCase))
                Doc.Marks.Add(New Bookmark(Doc, b.Name, at + b.StartPos, at + b.EndPos))
            Next
            StartPos = at
            EndPos = at + other.Buffer.Length
        End Sub

        Public ReadOnly Property Sentences As Ranges
            Get
                Return New Ranges(Pieces(Function(t, i) ".!?".IndexOf(t(i)) >= 0 OrElse t(i) = ChrW(13) OrElse t(i) = ChrW(7)))
            End Get
        End Property

        ''' <summary>Splits the paragraphs/sentences touched by this range at the characters isEnd marks.</summary>
        Private Function Pieces(isEnd As Func(Of String, Integer, Boolean)) As List(Of Range)
            Dim t As String = Doc.Buffer.ToString()
            Dim list As New List(Of Range)
            Dim s As Integer = StartPos
            While s > 0 AndAlso Not isEnd(t, s - 1)
                s -= 1
            End While
            Dim i As Integer = s
            While i < t.Length
                If isEnd(t, i) Then
                    ' a sentence keeps the spaces after its full stop
                    Dim e As Integer = i + 1
                    While e < t.Length AndAlso t(e) = " "c AndAlso t(i) <> ChrW(13) AndAlso t(i) <> ChrW(7)
                        e += 1
                    End While
                    list.Add(New Range(Doc, s, e))
                    If e >= EndPos AndAlso EndPos > StartPos Then Return list
                    If e > EndPos Then Return list
                    s = e : i = e
                Else
                    i += 1
                End If
            End While
            If s < t.Length OrElse list.Count = 0 Then list.Add(New Range(Doc, s, t.Length))
            Return list
        End Function

        Public ReadOnly Property Tables As Tables
            Get
                Return New Tables(TableLayout.Parse(Doc).Where(Function(tb) tb.Start < Math.Max(EndPos, StartPos + 1) AndAlso tb.End > StartPos).ToList())
            End Get
        End Property

        Public ReadOnly Property Cells As Cells
            Get
                Dim found As New List(Of Cell)
                For Each tb In TableLayout.Parse(Doc)
                    For Each row In tb.RowList
                        For Each c In row.CellList
                            If c.Start <= EndPos AndAlso c.End >= StartPos Then found.Add(c)
                        Next
                    Next
                Next
                Return New Cells(found)
            End Get
        End Property

        Public ReadOnly Property Rows As Rows
            Get
                Dim found As New List(Of Row)
                For Each tb In TableLayout.Parse(Doc)
                    For Each row In tb.RowList
                        If row.Start <= EndPos AndAlso row.End > StartPos Then found.Add(row)
                    Next
                Next
                Return New Rows(Doc, found)
            End Get
        End Property
    End Class

    ''' <summary>Word's Selection: the place in the active document where typing goes.</summary>
    Public Class Selection
        Inherits Range

        Friend Sub New(doc As Document)
            MyBase.New(doc, 0, 0)
        End Sub

        Public ReadOnly Property Range As Range
            Get
                Return New Range(Doc, StartPos, EndPos)
            End Get
        End Property

        Public Sub TypeText(Text As String)
            Doc.Replace(StartPos, EndPos, Text)
            StartPos = StartPos + If(Text, "").Length
            EndPos = StartPos
        End Sub

        ''' <summary>Moves the selection to a bookmark, or to the first or last line of the document.</summary>
        Public Function [GoTo](Optional What As Object = Nothing, Optional Which As Object = Nothing,
                               Optional Count As Object = Nothing, Optional Name As Object = Nothing) As Range
            ' Word also goes to pages, lines and other items by Which and Count. Here anything but
            ' a bookmark or wdGoToLast moves to the document start, and wdGoToLast goes to the
            ' start of the last paragraph.
            Dim what1 As Integer = If(Given(What) Is Nothing, CInt(WdGoToItem.wdGoToPage), CInt(What))
            If what1 = WdGoToItem.wdGoToBookmark Then
                Dim b As Bookmark = Doc.Bookmarks.Item(CStr(Name))
                StartPos = b.StartPos : EndPos = b.EndPos
            ElseIf Given(Which) IsNot Nothing AndAlso CInt(Which) = WdGoToDirection.wdGoToLast Then
                Dim t As String = Doc.Buffer.ToString().TrimEnd(ChrW(13))
                StartPos = t.LastIndexOf(ChrW(13)) + 1 : EndPos = StartPos
            Else
                StartPos = 0 : EndPos = 0
            End If
            Return Range
        End Function

        ''' <summary>Inserts, below the selected table rows, as many empty rows as are selected.</summary>
        Public Sub InsertRowsBelow(Optional NumRows As Object = Nothing)
            Dim sel As Rows = Rows
            If sel.Count = 0 Then Throw New InvalidOperationException("The selection is not in a table.")
            Dim n As Integer = If(Given(NumRows) Is Nothing, sel.Count, CInt(NumRows))
            Dim last As Row = sel.Item(sel.Count)
            Dim blank As String = String.Concat(Enumerable.Repeat(ChrW(13) & ChrW(7), last.CellList.Count)) & ChrW(7)
            Doc.Replace(last.End, last.End, String.Concat(Enumerable.Repeat(blank, n)))
        End Sub
    End Class

    Public Class Font
        Public Property ColorIndex As WdColorIndex = WdColorIndex.wdAuto
        Public Property Color As Integer
        Public Property Size As Single = 12
    End Class

    ''' <summary>Word's Find: searches the range's text; a hit moves the range onto it.</summary>
    Public Class Find
        Private ReadOnly _rng As Range
        Friend Sub New(rng As Range)
            _rng = rng
        End Sub
        Public Property Text As String = ""
        Public ReadOnly Property Replacement As New Replacement()
        Public Sub ClearFormatting()
        End Sub

        Public Function Execute(Optional FindText As Object = Nothing, Optional MatchCase As Object = Nothing,
                                Optional MatchWholeWord As Object = Nothing, Optional MatchWildcards As Object = Nothing,
                                Optional MatchSoundsLike As Object = Nothing, Optional MatchAllWordForms As Object = Nothing,
                                Optional Forward As Object = Nothing, Optional Wrap As Object = Nothing,
                                Optional Format As Object = Nothing, Optional ReplaceWith As Object = Nothing,
                                Optional Replace As Object = Nothing) As Boolean
            ' Unlike Word, this ignores MatchWildcards, MatchSoundsLike, MatchAllWordForms,
            ' Forward, Wrap and Format: the text is matched literally, forward, with no wrap.
            Dim what As String = If(Given(FindText) Is Nothing, Text, CStr(FindText))
            If String.IsNullOrEmpty(what) Then Return False
            Dim cs As Boolean = If(Given(MatchCase) Is Nothing, False, CBool(MatchCase))
            Dim whole As Boolean = If(Given(MatchWholeWord) Is Nothing, False, CBool(MatchWholeWord))
            Dim pattern As String = Regex.Escape(what)
            If whole Then pattern = "\b" & pattern & "\b"
            Dim rx As New Regex(pattern, If(cs, RegexOptions.None, RegexOptions.IgnoreCase))
            Dim withText As String = If(Given(ReplaceWith) Is Nothing, Replacement.Text, CStr(ReplaceWith))
            Dim mode As Integer = If(Given(Replace) Is Nothing, 0, CInt(Replace))
            ' A collapsed range searches on to the end of the document, as Word does.
            Dim limit As Integer = If(_rng.EndPos > _rng.StartPos, _rng.EndPos, _rng.Doc.Buffer.Length)
            Dim from As Integer = _rng.StartPos
            Dim found As Boolean = False
            Do
                Dim m As Match = rx.Match(_rng.Doc.Buffer.ToString(), from)
                If Not m.Success OrElse m.Index + m.Length > limit Then Exit Do
                found = True
                If mode = 0 Then
                    _rng.StartPos = m.Index : _rng.EndPos = m.Index + m.Length
                    Return True
                End If
                _rng.Doc.Replace(m.Index, m.Index + m.Length, withText)
                limit += If(withText, "").Length - m.Length
                from = m.Index + If(withText, "").Length
                If mode = 1 Then Exit Do
            Loop
            Return found
        End Function
    End Class

    Public Class Replacement
        Public Property Text As String = ""
        Public Sub ClearFormatting()
        End Sub
    End Class

    ''' <summary>A list of ranges (Sentences, Words) with Word's 1-based Item, First and Last.</summary>
    Public Class Ranges
        Implements IEnumerable
        Protected ReadOnly List As List(Of Range)
        Friend Sub New(list As List(Of Range))
            Me.List = list
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Integer) As Range
            Get
                Return List(Index - 1)
            End Get
        End Property
        Public ReadOnly Property First As Range
            Get
                Return List(0)
            End Get
        End Property
        Public ReadOnly Property Last As Range
            Get
                Return List(List.Count - 1)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

End Namespace
