' More members that frm_FORM66 uses and no piece declares, written from their callers.
Imports WebControlCS
Partial Public Class frm_FORM66
    ''' <summary>The date a stored value holds: the number Insert wrote through DateToNumber, or a date text.</summary>
    Private Shared Function DateFromString(ByVal value As Object) As Date
        Dim s As String = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString().Trim)
        If IsNumeric(s) Then Return UtilHelper.NumberToDate(s)
        Dim d As Date
        If Date.TryParse(s, d) Then Return d
        Return Date.Today
    End Function
End Class
