' Members that CompanyPrefill uses and no piece declares, written from their callers.
Partial Public Class CompanyPrefill
    ' The prefill trace: each line, with the part of the program it comes from, goes to the
    ' program's trace output.
    Private NotInheritable Class glog
        ' Marks the start of a prefill run in the trace.
        Friend Shared Sub StartLog(ByVal source As String)
            Log("----- start -----", source)
        End Sub
        Friend Shared Sub Log(ByVal message As String, ByVal source As String)
            Trace.WriteLine(Now.ToString("yyyy-MM-dd HH:mm:ss") & " [" & source & "] " & message)
        End Sub
    End Class

    ' An attribute value of the page as plain text (character codes decoded, spaces made single).
    Private Function ga_ConvertText(ByVal value As String) As String
        Return ga_CleanHTMLText(value)
    End Function

    ' The text of an HTML cell: tags dropped, character codes turned back into characters and
    ' runs of white space made one space.
    Private Function ga_CleanHTMLText(ByVal html As String) As String
        Dim text As String = System.Text.RegularExpressions.Regex.Replace(If(html, ""), "<[^>]*>", " ")
        text = System.Net.WebUtility.HtmlDecode(text)
        Return System.Text.RegularExpressions.Regex.Replace(text, "\s+", " ").Trim
    End Function
End Class
