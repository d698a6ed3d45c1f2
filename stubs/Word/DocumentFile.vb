' Stand-in for Word's file reading and writing (Open, Save, SaveAs, ExportAsFixedFormat), for the
' Document held in memory (see Document.vb). Reads RTF, .docx (text, tables, bookmarks) and plain
' text; writes RTF (with tables and bookmarks) whatever the extension, as Word can open it; exports
' plain-text PDF. Binary Word 97-2003 files cannot be read here.
Imports System.IO
Imports System.IO.Compression
Imports System.Text
Imports System.Xml

Namespace Microsoft.Office.Interop.Word

    Friend Module DocumentFile

        Friend Sub Read(doc As Document, fileName As String)
            Dim bytes As Byte() = File.ReadAllBytes(fileName)
            ' Word opens binary 97-2003 documents, but this stub throws an IOException for any
            ' file that begins with these four bytes.
            If bytes.Length >= 4 AndAlso bytes(0) = &HD0 AndAlso bytes(1) = &HCF AndAlso bytes(2) = &H11 AndAlso bytes(3) = &HE0 Then
                Throw New IOException("Binary Word 97-2003 documents cannot be read here; save """ & fileName & """ as RTF.")
            End If
            If bytes.Length >= 2 AndAlso bytes(0) = AscW("P"c) AndAlso bytes(1) = AscW("K"c) Then
                ReadDocx(doc, bytes)
                Return
            End If
            Dim text As String = Encoding.Default.GetString(bytes)
            If text.TrimStart().StartsWith("{\rtf", StringComparison.Ordinal) Then
                ReadRtf(doc, text)
            Else
                doc.Buffer.Append(text.Replace(vbCrLf, vbCr).Replace(vbLf, vbCr))
            End If
        End Sub

        ' ---- RTF ----

        Private ReadOnly SkipGroups As New HashSet(Of String) From {
            "fonttbl", "colortbl", "stylesheet", "info", "pict", "header", "headerl", "headerr", "headerf",
            "footer", "footerl", "footerr", "footerf", "listtable", "listoverridetable", "rsidtbl", "generator",
            "xmlnstbl", "themedata", "colorschememapping", "datastore", "latentstyles", "mmathPr", "object",
            "fldinst", "shpinst", "nonshppict", "footnote", "annotation", "filetbl", "revtbl", "pgdsctbl", "template"}

        ''' <summary>
        ''' Word keeps all content and formatting. This reader keeps only the text, with tables as
        ''' cell and row marks, and the bookmarks. Fonts and other formatting are dropped, and
        ''' groups named in SkipGroups (headers, footers, footnotes, annotations, pictures, objects,
        ''' field instructions) are discarded with their contents.
        ''' </summary>
        Private Sub ReadRtf(doc As Document, rtf As String)
            Dim sb As StringBuilder = doc.Buffer
            Dim skip As New Stack(Of Integer)   ' per group: 0 text, 1 skipped, 2 bookmark start name, 3 bookmark end name
            Dim mode As Integer = 0
            Dim name As New StringBuilder()
            Dim opened As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            Dim ucSkip As Integer = 1, pendingSkip As Integer = 0
            Dim cp As Encoding = Encoding.GetEncoding(1252)
            Dim i As Integer = 0
            Dim emit = Sub(s As String)
                           If pendingSkip > 0 Then pendingSkip -= 1 : Return
                           If mode = 0 Then sb.Append(s) Else If mode >= 2 Then name.Append(s)
                       End Sub
            While i < rtf.Length
                Dim c As Char = rtf(i)
                Select Case c
                    Case "{"c
                        skip.Push(mode) : i += 1
                    Case "}"c
                        If mode = 2 Then opened(name.ToString().Trim()) = sb.Length
                        If mode = 3 Then
                            Dim n As String = name.ToString().Trim()
                            If opened.ContainsKey(n) Then doc.Marks.Add(New Bookmark(doc, n, opened(n), sb.Length)) : opened.Remove(n)
                        End If
                        If mode >= 2 Then name.Clear()
                        mode = If(skip.Count > 0, skip.Pop(), 0) : i += 1
                    Case "\"c
                        i += 1
                        If i >= rtf.Length Then Exit While
                        Dim n As Char = rtf(i)
                        If Char.IsLetter(n) Then
                            Dim j As Integer = i
                            While j < rtf.Length AndAlso Char.IsLetter(rtf(j)) : j += 1 : End While
                            Dim word As String = rtf.Substring(i, j - i)
                            Dim k As Integer = j
                            If k < rtf.Length AndAlso (rtf(k) = "-"c OrElse Char.IsDigit(rtf(k))) Then
                                k += 1
                                While k < rtf.Length AndAlso Char.IsDigit(rtf(k)) : k += 1 : End While
                            End If
                            Dim param As Integer = 0
                            Dim hasParam As Boolean = k > j AndAlso Integer.TryParse(rtf.Substring(j, k - j), param)
                            If k < rtf.Length AndAlso rtf(k) = " "c Then k += 1
                            i = k
                            If mode = 1 Then Continue While
                            Select Case word
                                Case "bkmkstart" : mode = 2
                                Case "bkmkend" : mode = 3
                                Case "par", "sect" : emit(vbCr)
                                Case "cell", "nestcell" : emit(vbCr & ChrW(7))
                                Case "row", "nestrow" : emit(ChrW(7).ToString())
                                Case "line" : emit(ChrW(11).ToString())
                                Case "tab" : emit(vbTab)
                                Case "lquote" : emit(ChrW(&H2018))
                                Case "rquote" : emit(ChrW(&H2019))
                                Case "ldblquote" : emit(ChrW(&H201C))
                                Case "rdblquote" : emit(ChrW(&H201D))
                                Case "bullet" : emit(ChrW(&H2022))
                                Case "endash" : emit(ChrW(&H2013))
                                Case "emdash" : emit(ChrW(&H2014))
                                Case "uc" : ucSkip = param
                                Case "u"
                                    emit(ChrW(If(param < 0, param + 65536, param)))
                                    pendingSkip = ucSkip
                                Case Else
                                    If SkipGroups.Contains(word) Then mode = 1
                            End Select
                        ElseIf n = "'"c Then
                            Dim b As Byte = Convert.ToByte(rtf.Substring(i + 1, 2), 16)
                            i += 3
                            If mode <> 1 Then emit(cp.GetString(New Byte() {b}))
                        ElseIf n = "*"c Then
                            i += 1
                            Dim rest As String = rtf.Substring(i, Math.Min(12, rtf.Length - i))
                            If mode = 0 AndAlso Not rest.StartsWith("\bkmkstart") AndAlso Not rest.StartsWith("\bkmkend") Then mode = 1
                        Else
                            i += 1
                            If mode = 1 Then Continue While
                            Select Case n
                                Case "~"c : emit(ChrW(160))
                                Case "_"c : emit("-")
                                Case "\"c, "{"c, "}"c : emit(n.ToString())
                                Case vbCr(0), vbLf(0) : emit(vbCr)
                            End Select
                        End If
                    Case vbCr(0), vbLf(0)
                        i += 1
                    Case Else
                        If mode <> 1 Then emit(c.ToString())
                        i += 1
                End Select
            End While
        End Sub

        ''' <summary>
        ''' Word's SaveAs writes the format given by its FileFormat argument. This always writes RTF
        ''' with one Times New Roman 12-point font, no character formatting, and every table cell
        ''' 2000 twips wide.
        ''' </summary>
        Friend Sub Write(doc As Document, fileName As String)
            Dim t As String = doc.Buffer.ToString()
            Dim starts As New Dictionary(Of Integer, List(Of String))
            Dim ends As New Dictionary(Of Integer, List(Of String))
            For Each b In doc.Marks
                If Not starts.ContainsKey(b.StartPos) Then starts(b.StartPos) = New List(Of String)
                If Not ends.ContainsKey(b.EndPos) Then ends(b.EndPos) = New List(Of String)
                starts(b.StartPos).Add(b.Name) : ends(b.EndPos).Add(b.Name)
            Next
            Dim rowStarts As New Dictionary(Of Integer, Integer)
            For Each tb In TableLayout.Parse(doc)
                For Each r In tb.RowList
                    rowStarts(r.Start) = r.CellList.Count
                Next
            Next
            Dim o As New StringBuilder("{\rtf1\ansi\ansicpg1252\deff0{\fonttbl{\f0 Times New Roman;}}\f0\fs24" & vbCrLf)
            For i As Integer = 0 To t.Length
                If ends.ContainsKey(i) Then
                    For Each n In ends(i) : o.Append("{\*\bkmkend ").Append(Escape(n)).Append("}") : Next
                End If
                If starts.ContainsKey(i) Then
                    For Each n In starts(i) : o.Append("{\*\bkmkstart ").Append(Escape(n)).Append("}") : Next
                End If
                If i = t.Length Then Exit For
                If rowStarts.ContainsKey(i) Then
                    o.Append("\trowd")
                    For c As Integer = 1 To rowStarts(i) : o.Append("\cellx").Append(c * 2000) : Next
                    o.Append("\intbl ")
                End If
                Dim ch As Char = t(i)
                If ch = ChrW(13) AndAlso i + 1 < t.Length AndAlso t(i + 1) = ChrW(7) Then
                    o.Append("\cell ")
                    i += 1
                    Continue For
                End If
                Select Case ch
                    Case ChrW(7) : o.Append("\row\pard" & vbCrLf)
                    Case ChrW(13) : o.Append("\par" & vbCrLf)
                    Case ChrW(10), ChrW(11) : o.Append("\line ")
                    Case ChrW(9) : o.Append("\tab ")
                    Case Else : o.Append(Escape(ch.ToString()))
                End Select
            Next
            o.Append("}")
            File.WriteAllText(fileName, o.ToString(), Encoding.ASCII)
        End Sub

        Private Function Escape(s As String) As String
            Dim o As New StringBuilder()
            For Each ch As Char In s
                If ch = "\"c OrElse ch = "{"c OrElse ch = "}"c Then
                    o.Append("\"c).Append(ch)
                ElseIf AscW(ch) > 126 OrElse AscW(ch) < 32 Then
                    o.Append("\u").Append(CShort(If(AscW(ch) > 32767, AscW(ch) - 65536, AscW(ch)))).Append("?")
                Else
                    o.Append(ch)
                End If
            Next
            Return o.ToString()
        End Function

        ' ---- .docx (read only) ----

        Private Sub ReadDocx(doc As Document, bytes As Byte())
            ' Word opens the whole package, but here only word/document.xml is read. Headers,
            ' footers, footnotes, comments and styles are ignored, and field instructions and
            ' deleted revision text are skipped.
            Dim xml As New XmlDocument()
            Using zip As New ZipArchive(New MemoryStream(bytes), ZipArchiveMode.Read)
                Dim entry = zip.GetEntry("word/document.xml")
                If entry Is Nothing Then Throw New IOException("Not a Word document.")
                Using s = entry.Open()
                    xml.Load(s)
                End Using
            End Using
            Dim open As New Dictionary(Of String, KeyValuePair(Of String, Integer))
            Dim body As XmlNode = xml.GetElementsByTagName("body", W)(0)
            WalkDocx(doc, body, open)
        End Sub

        Private Const W As String = "http://schemas.openxmlformats.org/wordprocessingml/2006/main"

        Private Sub WalkDocx(doc As Document, node As XmlNode, open As Dictionary(Of String, KeyValuePair(Of String, Integer)))
            For Each n As XmlNode In node.ChildNodes
                If n.NamespaceURI <> W Then
                    If n.HasChildNodes Then WalkDocx(doc, n, open)
                    Continue For
                End If
                Select Case n.LocalName
                    Case "t" : doc.Buffer.Append(n.InnerText)
                    Case "tab" : doc.Buffer.Append(vbTab)
                    Case "br", "cr" : doc.Buffer.Append(ChrW(11))
                    Case "p"
                        WalkDocx(doc, n, open)
                        doc.Buffer.Append(vbCr)
                    Case "tc"
                        WalkDocx(doc, n, open)
                        If doc.Buffer.Length > 0 AndAlso doc.Buffer(doc.Buffer.Length - 1) = ChrW(13) Then doc.Buffer.Length -= 1
                        doc.Buffer.Append(vbCr & ChrW(7))
                    Case "tr"
                        WalkDocx(doc, n, open)
                        doc.Buffer.Append(ChrW(7))
                    Case "bookmarkStart"
                        Dim nm As String = n.Attributes("name", W)?.Value
                        If nm IsNot Nothing AndAlso nm <> "_GoBack" Then open(n.Attributes("id", W).Value) = New KeyValuePair(Of String, Integer)(nm, doc.Buffer.Length)
                    Case "bookmarkEnd"
                        Dim id As String = n.Attributes("id", W)?.Value
                        If id IsNot Nothing AndAlso open.ContainsKey(id) Then
                            doc.Marks.Add(New Bookmark(doc, open(id).Key, open(id).Value, doc.Buffer.Length))
                            open.Remove(id)
                        End If
                    Case "instrText", "delText", "sectPr", "pPr", "rPr", "tblPr", "tblGrid", "trPr", "tcPr"
                    Case Else
                        If n.HasChildNodes Then WalkDocx(doc, n, open)
                End Select
            Next
        End Sub
    End Module

    ''' <summary>A minimal PDF writer: the text in Courier, 60 lines a page.</summary>
    Public Module PdfText
        ''' <summary>
        ''' Word's ExportAsFixedFormat renders the laid-out document with its fonts and images. This
        ''' writes only the text, in 10-point Courier, with each paragraph wrapped at 90 characters
        ''' and 60 lines to an A4 page. Table cells run together, and each character outside
        ''' printable ASCII shows as '?'.
        ''' </summary>
        Public Sub Write(fileName As String, text As String)
            Dim lines As New List(Of String)
            For Each para In text.Replace(ChrW(7), "").Split(ChrW(13), ChrW(11), ChrW(10))
                Dim p As String = para
                Do
                    lines.Add(p.Substring(0, Math.Min(90, p.Length)))
                    p = If(p.Length > 90, p.Substring(90), "")
                Loop While p.Length > 0
            Next
            Dim pages As New List(Of String)
            For k As Integer = 0 To Math.Max(0, lines.Count - 1) Step 60
                Dim sb As New StringBuilder("BT /F1 10 Tf 40 800 Td 12 TL" & vbLf)
                For Each l In lines.Skip(k).Take(60)
                    Dim safe As String = New String(l.Select(Function(ch) If(AscW(ch) > 126 OrElse AscW(ch) < 32, "?"c, ch)).ToArray())
                    sb.Append("(").Append(safe.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")).Append(") Tj T*" & vbLf)
                Next
                pages.Add(sb.Append("ET").ToString())
            Next
            Dim objs As New List(Of String)
            Dim kids As String = String.Join(" ", Enumerable.Range(0, pages.Count).Select(Function(p) (4 + p * 2) & " 0 R"))
            objs.Add("<< /Type /Catalog /Pages 2 0 R >>")
            objs.Add("<< /Type /Pages /Kids [" & kids & "] /Count " & pages.Count & " >>")
            objs.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Courier >>")
            For p As Integer = 0 To pages.Count - 1
                objs.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + p * 2) & " 0 R >>")
                objs.Add("<< /Length " & pages(p).Length & " >>" & vbLf & "stream" & vbLf & pages(p) & vbLf & "endstream")
            Next
            Dim o As New StringBuilder("%PDF-1.4" & vbLf)
            Dim offsets As New List(Of Integer)
            For n As Integer = 0 To objs.Count - 1
                offsets.Add(o.Length)
                o.Append(n + 1).Append(" 0 obj" & vbLf).Append(objs(n)).Append(vbLf & "endobj" & vbLf)
            Next
            Dim xref As Integer = o.Length
            o.Append("xref" & vbLf & "0 " & (objs.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each off In offsets : o.Append(off.ToString("0000000000")).Append(" 00000 n " & vbLf) : Next
            o.Append("trailer << /Size " & (objs.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF")
            File.WriteAllText(fileName, o.ToString(), Encoding.ASCII)
        End Sub
    End Module

End Namespace
