''' <summary>
''' Table and column names that Form 17 reads through ConClass.
''' </summary>
Partial Public Class ConClass
    Public Const Form7TblName As String = "Form17"
    Public Const Form7TabColName As String = "Form17"
    Public Const Form7TblNameCHG4 As String = "Form17_2"
    Public Const Form7TabColNameCHG4 As String = "Form17_2"
End Class

Partial Public Class ConClass
    ''' <summary>
    ''' The DALC hands GetDataSet shortened query texts beside the name of the table to fill: ""
    ''' or "*" (all of that table), a clause starting with WHERE or ORDER BY (on that table), a
    ''' table name followed by a clause ("CompanyList where id = 5"), a bare condition on that table
    ''' ("GroupName LIKE 'x'"), a select list with its FROM
    ''' ("x.*, y from T ...") or one table's columns ("T.*"). Each is completed to a full SELECT
    ''' here; a full statement or a bare table name goes on unchanged.
    ''' </summary>
    Friend Shared Function CompleteQuery(ByVal Query As Object, ByVal TableName As Object) As String
        Dim q As String = If(Query Is Nothing, "", CStr(Query)).Trim
        Dim t As String = If(TableName Is Nothing, "", CStr(TableName)).Trim
        Dim lower As String = q.ToLowerInvariant
        If q = "" OrElse q = "*" Then Return "SELECT * FROM " & t
        For Each verb As String In New String() {"select ", "select" & vbTab, "select*", "insert ", "update ", "delete ", "transform ", "("}
            If lower.StartsWith(verb) Then Return q
        Next
        If lower.StartsWith("where ") OrElse lower.StartsWith("order by ") Then Return "SELECT * FROM " & t & " " & q
        Dim firstWord As String = lower.Split(New Char() {" "c, vbTab(0)}, 2)(0)
        Dim rest As String = If(q.Length > firstWord.Length, lower.Substring(firstWord.Length).TrimStart, "")
        If rest.StartsWith("where ") OrElse rest.StartsWith("order by ") Then Return "SELECT * FROM " & q
        ' A bare condition on that table ("GroupName LIKE 'x'"); qualified by another name ("Company_Info.company_id
        ' LIKE '5%'" of BoardMeeting_Word_TB), the table goes by that name.
        Dim asName As String = If(firstWord.Contains(".") AndAlso Not firstWord.StartsWith(t.ToLowerInvariant & "."), " AS " & q.Split("."c)(0), "")
        If System.Text.RegularExpressions.Regex.IsMatch(rest, "^(like |=|<|>|in ?\(|is |between |not )") Then Return "SELECT * FROM " & t & asName & " WHERE " & q
        ' Written without spaces ("Id=12", CertificateMaster_DALC.GetDetail).
        If System.Text.RegularExpressions.Regex.IsMatch(lower, "^\w+(=|<|>)") Then Return "SELECT * FROM " & t & " WHERE " & q
        ' A bare key column, alone or joined with And, is a condition too (CHG_7_DALC.GetData's "Id And ...").
        If lower = "id" OrElse (firstWord = "id" AndAlso rest.StartsWith("and ")) Then Return "SELECT * FROM " & t & " WHERE " & q
        If lower.Contains(" from ") Then Return "SELECT " & q
        If q.EndsWith(".*") AndAlso Not q.Contains(",") Then Return "SELECT " & q & " FROM " & q.Substring(0, q.Length - 2)
        ' One column of the table named, given as "Table.Column" ("Company.Status" of Company).
        If t <> "" AndAlso q.StartsWith(t & ".", StringComparison.OrdinalIgnoreCase) AndAlso System.Text.RegularExpressions.Regex.IsMatch(q, "^[\w\.]+$") Then Return "SELECT " & q & " FROM " & t
        ' A bare name is an Access saved query ("AuthCapLst"): its rows, as the schema's view of that name.
        If System.Text.RegularExpressions.Regex.IsMatch(q, "^\w+$") Then Return "SELECT * FROM " & q
        Return q
    End Function
End Class
