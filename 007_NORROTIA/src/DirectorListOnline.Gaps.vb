' Members that the pieces of DirectorListOnline use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class DirectorListOnline
    Friend frmDirectorDIN As Object
    Friend Function HTMLDecodeAndTrim(ParamArray args() As Object) As String
        ' Text of an HTML fragment: entities decoded, then trimmed.
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
        Return System.Net.WebUtility.HtmlDecode(CStr(args(0))).Trim
    End Function
End Class
