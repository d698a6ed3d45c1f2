' More members that frm_ShareAllotment uses and no piece declares, written from their callers.
Partial Class frm_ShareAllotment
    ''' <summary>A stored amount or count as a number (an empty or null value reads as 0), for the sums the caller makes.</summary>
    Private Shared Function FormatValue(ByVal value As Object, ByVal currency As Object) As Double
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        Dim d As Double
        If Double.TryParse(value.ToString().Replace(",", "").Trim, d) Then Return d
        Return 0
    End Function
End Class
