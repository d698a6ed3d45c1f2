' Part of the stand-in for System.Data.OleDb (Microsoft Access through OLE DB): turns the Access
' (Jet) SQL that the code sends into SQLite SQL, and lists which command parameter each
' placeholder takes.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class AccessSql

        Private Enum Kind
            Space
            Word
            Bracket
            Str
            Num
            DateLit
            Param
            Sym
        End Enum

        Private Class Token
            Public K As Kind
            Public T As String
            Public Sub New(ByVal k As Kind, ByVal t As String)
                Me.K = k
                Me.T = t
            End Sub
        End Class

        ' Access functions whose SQLite name differs (left/right are join keywords and isnull an operator in SQLite,
        ' date/time are SQLite functions with other meanings).
        Private Shared ReadOnly Renamed As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
            {"left", "acc_left"}, {"right", "acc_right"}, {"date", "acc_date"}, {"time", "acc_time"},
            {"now", "acc_now"}, {"isnull", "acc_isnull"}, {"left$", "acc_left"}, {"right$", "acc_right"}, {"mid$", "mid"},
            {"format$", "format"}, {"trim$", "trim"}, {"ucase$", "ucase"}, {"lcase$", "lcase"}, {"str$", "str"}}

        Public Shared Function IsPlainName(ByVal text As String) As Boolean
            Return Regex.IsMatch(If(text, "").Trim(), "^(\[[^\]]+\]|[A-Za-z_][A-Za-z0-9_]*)$")
        End Function

        Public Shared Function DateText(ByVal d As DateTime) As String
            Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' Reads a date as stored (yyyy-MM-dd[ HH:mm:ss]) or as the program writes it: the current
        ''' culture first, then m/d/yyyy (Access literal order).
        ''' </summary>
        Public Shared Function TryParseDate(ByVal s As String, ByRef d As DateTime) As Boolean
            s = s.Trim()
            If s.Length = 0 Then Return False
            Dim isoForms() As String = {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFFK", "yyyy-MM-dd HH:mm"}
            If DateTime.TryParseExact(s, isoForms, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return True
            If DateTime.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return True
            Return DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, d)
        End Function

        ''' <summary>An Access #date# literal: month first (m/d/yyyy), as Jet reads it.</summary>
        Private Shared Function DateLiteral(ByVal body As String) As String
            Dim d As DateTime
            If DateTime.TryParse(body.Trim(), CultureInfo.InvariantCulture, DateTimeStyles.None, d) OrElse TryParseDate(body, d) Then
                Return "'" & DateText(d) & "'"
            End If
            Throw New FormatException("Syntax error in date in query expression '#" & body & "#'.")
        End Function

        ''' <summary>
        ''' Translates one Access command text; order receives, for each placeholder of the result,
        ''' the index of the command parameter it takes (OLE DB binds by position).
        ''' </summary>
        Public Shared Function Translate(ByVal sql As String, ByRef order As List(Of Integer)) As String
            Dim toks As List(Of Token) = Tokenize(sql)
            Dim out As New List(Of Token)
            Dim names As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            order = New List(Of Integer)
            Dim nextIndex As Integer = 0
            Dim i As Integer = 0
            While i < toks.Count
                Dim t As Token = toks(i)
                Select Case t.K
                    Case Kind.Param
                        If t.T.StartsWith("@@") Then
                            out.Add(New Token(Kind.Word, "last_insert_rowid()"))
                        Else
                            Dim index As Integer
                            If t.T = "?" Then
                                index = nextIndex : nextIndex += 1
                            ElseIf Not names.TryGetValue(t.T, index) Then
                                index = nextIndex : nextIndex += 1
                                names(t.T) = index
                            End If
                            order.Add(index)
                            out.Add(New Token(Kind.Param, "?"))
                        End If
                    Case Kind.DateLit
                        out.Add(New Token(Kind.Str, DateLiteral(t.T.Substring(1, t.T.Length - 2))))
                    Case Kind.Sym
                        If t.T = "&" Then
                            out.Add(New Token(Kind.Sym, "||"))
                        ElseIf t.T = "+" AndAlso (IsStr(toks, PrevSolid(toks, i - 1)) OrElse IsStr(toks, NextSolid(toks, i + 1))) Then
                            ' 'a' + b joins strings in Access
                            out.Add(New Token(Kind.Sym, "||"))
                        ElseIf t.T = "*" AndAlso PrevWord(out) = "DELETE" Then
                            ' DELETE * FROM t
                        Else
                            out.Add(t)
                        End If
                    Case Kind.Word
                        Dim u As String = t.T.ToUpperInvariant()
                        Dim nxt As Integer = NextSolid(toks, i + 1)
                        Dim nextIsParen As Boolean = nxt >= 0 AndAlso toks(nxt).T = "("
                        If u = "TRUE" AndAlso Not nextIsParen Then
                            out.Add(New Token(Kind.Num, "(-1)"))
                        ElseIf u = "FALSE" AndAlso Not nextIsParen Then
                            out.Add(New Token(Kind.Num, "0"))
                        ElseIf u = "DISTINCTROW" Then
                            out.Add(New Token(Kind.Word, "DISTINCT"))
                        ElseIf u = "MOD" Then
                            out.Add(New Token(Kind.Sym, "%"))
                        ElseIf PrevWord(out) = "DELETE" AndAlso nxt >= 0 AndAlso toks(nxt).T = "." AndAlso NextSolid(toks, nxt + 1) >= 0 AndAlso toks(NextSolid(toks, nxt + 1)).T = "*" Then
                            ' DELETE t.* FROM t
                            i = NextSolid(toks, nxt + 1)
                        ElseIf u = "TOP" AndAlso (PrevWord(out) = "SELECT" OrElse PrevWord(out) = "DISTINCT") AndAlso nxt >= 0 AndAlso toks(nxt).K = Kind.Num Then
                            ' SELECT TOP n ...  ->  SELECT ... LIMIT n (at the end of this query level)
                            Dim n As String = toks(nxt).T
                            Dim after As Integer = nxt + 1
                            Dim pct As Integer = NextSolid(toks, after)
                            ' TOP n PERCENT becomes LIMIT n here, so it gives the first n rows,
                            ' where Access returns the first n percent of the rows.
                            If pct >= 0 AndAlso toks(pct).T.ToUpperInvariant() = "PERCENT" Then after = pct + 1
                            Dim close As Integer = EndOfLevel(toks, after)
                            toks.Insert(close, New Token(Kind.Word, " LIMIT " & n))
                            i = after - 1
                        ElseIf u = "CONVERT" AndAlso nextIsParen Then
                            ' convert(int, x)  ->  CAST(x AS INTEGER)
                            Dim typ As Integer = NextSolid(toks, nxt + 1)
                            Dim comma As Integer = If(typ >= 0, NextSolid(toks, typ + 1), -1)
                            If comma >= 0 AndAlso toks(comma).T = "," Then
                                Dim close As Integer = EndOfLevel(toks, comma + 1)
                                toks.Insert(close, New Token(Kind.Word, " AS " & CastType(toks(typ).T)))
                                out.Add(New Token(Kind.Word, "CAST"))
                                out.Add(New Token(Kind.Sym, "("))
                                i = comma
                            Else
                                out.Add(t)
                            End If
                        ElseIf nextIsParen AndAlso Renamed.ContainsKey(t.T) Then
                            out.Add(New Token(Kind.Word, Renamed(t.T)))
                        Else
                            out.Add(t)
                        End If
                    Case Else
                        out.Add(t)
                End Select
                i += 1
            End While

            UnqualifySetColumns(out)
            Dim result As String = String.Concat(out.Select(Function(x) x.T))
            Return Ddl(result)
        End Function

        Private Shared Function IsStr(ByVal toks As List(Of Token), ByVal index As Integer) As Boolean
            Return index >= 0 AndAlso toks(index).K = Kind.Str
        End Function

        Private Shared Function CastType(ByVal t As String) As String
            Select Case t.Trim("["c, "]"c).ToLowerInvariant()
                Case "int", "integer", "bigint", "smallint", "tinyint", "long"
                    Return "INTEGER"
                Case "float", "real", "double", "decimal", "numeric", "money"
                    Return "REAL"
                Case Else
                    Return "TEXT"
            End Select
        End Function

        ''' <summary>
        ''' Data definition: IDENTITY/COUNTER/AUTOINCREMENT columns become SQLite's
        ''' INTEGER PRIMARY KEY AUTOINCREMENT, "ALTER TABLE t ADD (a memo, b currency)" becomes one
        ''' ADD COLUMN statement per column, and ALTER COLUMN (a type change SQLite does not need,
        ''' its columns take any length) only checks that the column is there. Access type names
        ''' (TEXT(50), MEMO, YESNO, DATETIME, CURRENCY ...) stay: SQLite keeps them as declared.
        ''' </summary>
        Private Shared Function Ddl(ByVal sql As String) As String
            Dim head As String = sql.TrimStart()
            If head.StartsWith("CREATE", StringComparison.OrdinalIgnoreCase) Then
                sql = Regex.Replace(sql, "\bINT(EGER)?\s+PRIMARY\s+KEY\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)", "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
                sql = Regex.Replace(sql, "\b(INT(EGER)?|LONG)\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)(\s+PRIMARY\s+KEY)?", "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
                sql = Regex.Replace(sql, "\bCOUNTER(\s*\(\s*\d+\s*,\s*\d+\s*\))?(\s+PRIMARY\s+KEY)?", "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
                sql = Regex.Replace(sql, "(?<!KEY\s+)\bAUTOINCREMENT(\s*\(\s*\d+\s*,\s*\d+\s*\))?(\s+PRIMARY\s+KEY)?", "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
                Return sql
            End If
            If Not head.StartsWith("ALTER", StringComparison.OrdinalIgnoreCase) Then Return sql
            Dim m As Match = Regex.Match(sql, "^\s*ALTER\s+TABLE\s+(?<t>\[[^\]]+\]|\S+)\s+ADD\s+(COLUMN\s+)?\((?<cols>.*)\)\s*;?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then
                Dim sb As New StringBuilder
                For Each col As String In SplitTopLevel(m.Groups("cols").Value)
                    If col.Trim().Length = 0 Then Continue For
                    sb.Append("ALTER TABLE ").Append(m.Groups("t").Value).Append(" ADD COLUMN ").Append(col.Trim()).Append(";")
                Next
                Return sb.ToString()
            End If
            m = Regex.Match(sql, "^\s*ALTER\s+TABLE\s+(?<t>\[[^\]]+\]|\S+)\s+ALTER\s+(COLUMN\s+)?(?<c>\[[^\]]+\]|\S+)", RegexOptions.IgnoreCase)
            ' An ALTER COLUMN only reads the column here and keeps its declared type, where Access
            ' changes the column to the new type, so ColumnType in OleDbCommand.vb still sees the
            ' old declared type.
            If m.Success Then Return "SELECT " & m.Groups("c").Value & " FROM " & m.Groups("t").Value & " LIMIT 0"
            Return sql
        End Function

        Private Shared Function SplitTopLevel(ByVal s As String) As List(Of String)
            Dim parts As New List(Of String)
            Dim depth As Integer = 0
            Dim start As Integer = 0
            For i As Integer = 0 To s.Length - 1
                Select Case s(i)
                    Case "("c : depth += 1
                    Case ")"c : depth -= 1
                    Case ","c
                        If depth = 0 Then
                            parts.Add(s.Substring(start, i - start))
                            start = i + 1
                        End If
                End Select
            Next
            parts.Add(s.Substring(start))
            Return parts
        End Function

        ''' <summary>
        ''' "UPDATE t SET t.a = 1": SQLite takes no table name before the columns of the SET list.
        ''' </summary>
        Private Shared Sub UnqualifySetColumns(ByVal toks As List(Of Token))
            Dim first As Integer = NextSolid(toks, 0)
            If first < 0 OrElse toks(first).T.ToUpperInvariant() <> "UPDATE" Then Return
            Dim setAt As Integer = toks.FindIndex(Function(t) t.K = Kind.Word AndAlso t.T.ToUpperInvariant() = "SET")
            If setAt < 0 Then Return
            Dim depth As Integer = 0
            Dim j As Integer = setAt + 1
            While j < toks.Count
                Dim t As Token = toks(j)
                If t.T = "(" Then depth += 1
                If t.T = ")" Then depth -= 1
                If depth = 0 AndAlso t.K = Kind.Word AndAlso t.T.ToUpperInvariant() = "WHERE" Then Exit While
                If depth = 0 AndAlso (t.K = Kind.Word OrElse t.K = Kind.Bracket) AndAlso j + 2 < toks.Count AndAlso toks(j + 1).T = "." Then
                    Dim prev As Integer = PrevSolid(toks, j - 1)
                    Dim eq As Integer = NextSolid(toks, j + 3)
                    If (prev = setAt OrElse toks(prev).T = ",") AndAlso eq >= 0 AndAlso toks(eq).T = "=" Then
                        toks.RemoveAt(j)
                        toks.RemoveAt(j)
                        Continue While
                    End If
                End If
                j += 1
            End While
        End Sub

        Private Shared Function PrevWord(ByVal out As List(Of Token)) As String
            For j As Integer = out.Count - 1 To 0 Step -1
                If out(j).K <> Kind.Space Then Return If(out(j).K = Kind.Word, out(j).T.ToUpperInvariant(), "")
            Next
            Return ""
        End Function

        Private Shared Function NextSolid(ByVal toks As List(Of Token), ByVal from As Integer) As Integer
            For j As Integer = Math.Max(from, 0) To toks.Count - 1
                If toks(j).K <> Kind.Space Then Return j
            Next
            Return -1
        End Function

        Private Shared Function PrevSolid(ByVal toks As List(Of Token), ByVal from As Integer) As Integer
            For j As Integer = Math.Min(from, toks.Count - 1) To 0 Step -1
                If toks(j).K <> Kind.Space Then Return j
            Next
            Return -1
        End Function

        ''' <summary>The index of the ")" closing the current level (or the end, or a ";").</summary>
        Private Shared Function EndOfLevel(ByVal toks As List(Of Token), ByVal from As Integer) As Integer
            Dim depth As Integer = 0
            For j As Integer = from To toks.Count - 1
                If toks(j).K = Kind.Sym Then
                    If toks(j).T = "(" Then
                        depth += 1
                    ElseIf toks(j).T = ")" Then
                        If depth = 0 Then Return j
                        depth -= 1
                    ElseIf toks(j).T = ";" AndAlso depth = 0 Then
                        Return j
                    End If
                End If
            Next
            Return toks.Count
        End Function

        Private Shared Function Tokenize(ByVal s As String) As List(Of Token)
            Dim toks As New List(Of Token)
            Dim i As Integer = 0
            While i < s.Length
                Dim c As Char = s(i)
                Dim j As Integer = i + 1
                If Char.IsWhiteSpace(c) Then
                    While j < s.Length AndAlso Char.IsWhiteSpace(s(j)) : j += 1 : End While
                    toks.Add(New Token(Kind.Space, s.Substring(i, j - i)))
                ElseIf c = "'"c OrElse c = """"c Then
                    ' 'text' or "text" (Access takes both as strings); a doubled quote escapes
                    Dim sb As New StringBuilder
                    While j < s.Length
                        If s(j) = c Then
                            If j + 1 < s.Length AndAlso s(j + 1) = c Then
                                sb.Append(c) : j += 2 : Continue While
                            End If
                            j += 1
                            Exit While
                        End If
                        sb.Append(s(j)) : j += 1
                    End While
                    toks.Add(New Token(Kind.Str, "'" & sb.ToString().Replace("'", "''") & "'"))
                ElseIf c = "["c Then
                    While j < s.Length AndAlso s(j) <> "]"c : j += 1 : End While
                    j = Math.Min(j + 1, s.Length)
                    toks.Add(New Token(Kind.Bracket, s.Substring(i, j - i)))
                ElseIf c = "#"c AndAlso s.IndexOf("#"c, j) > j AndAlso Regex.IsMatch(s.Substring(j, s.IndexOf("#"c, j) - j), "^[0-9A-Za-z/\-.:, ]+$") AndAlso Char.IsDigit(s.Substring(j).TrimStart()(0)) Then
                    j = s.IndexOf("#"c, j) + 1
                    toks.Add(New Token(Kind.DateLit, s.Substring(i, j - i)))
                ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso j < s.Length AndAlso Char.IsDigit(s(j))) Then
                    While j < s.Length AndAlso (Char.IsDigit(s(j)) OrElse s(j) = "."c) : j += 1 : End While
                    If j < s.Length AndAlso (s(j) = "e"c OrElse s(j) = "E"c) AndAlso j + 1 < s.Length AndAlso (Char.IsDigit(s(j + 1)) OrElse ((s(j + 1) = "-"c OrElse s(j + 1) = "+"c) AndAlso j + 2 < s.Length AndAlso Char.IsDigit(s(j + 2)))) Then
                        j += 2
                        While j < s.Length AndAlso Char.IsDigit(s(j)) : j += 1 : End While
                    End If
                    toks.Add(New Token(Kind.Num, s.Substring(i, j - i)))
                ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                    While j < s.Length AndAlso (Char.IsLetterOrDigit(s(j)) OrElse s(j) = "_"c) : j += 1 : End While
                    If j < s.Length AndAlso s(j) = "$"c Then j += 1
                    toks.Add(New Token(Kind.Word, s.Substring(i, j - i)))
                ElseIf c = "?"c Then
                    toks.Add(New Token(Kind.Param, "?"))
                ElseIf c = "@"c Then
                    If j < s.Length AndAlso s(j) = "@"c Then j += 1
                    While j < s.Length AndAlso (Char.IsLetterOrDigit(s(j)) OrElse s(j) = "_"c) : j += 1 : End While
                    toks.Add(New Token(Kind.Param, s.Substring(i, j - i)))
                ElseIf (c = "<"c OrElse c = ">"c OrElse c = "!"c OrElse c = "|"c) AndAlso j < s.Length AndAlso (s(j) = "="c OrElse s(j) = ">"c OrElse s(j) = "|"c) Then
                    toks.Add(New Token(Kind.Sym, s.Substring(i, 2)))
                    j = i + 2
                Else
                    toks.Add(New Token(Kind.Sym, c.ToString()))
                End If
                i = j
            End While
            Return toks
        End Function

    End Class

End Namespace
