' Members that cls_Generatexml_FormAOC4 uses and no piece declares, written from their callers.
Partial Class cls_Generatexml_FormAOC4

    ''' <summary>The value as trimmed text for the report; Nothing or DBNull gives "".</summary>
    Friend Function FormatValue(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value).Trim
    End Function
End Class
