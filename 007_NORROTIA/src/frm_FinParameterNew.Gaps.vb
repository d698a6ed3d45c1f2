' Members that the pieces of frm_FinParameterNew use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_FinParameterNew
    Private FSChoise As Object
    Private Sub FormatObject(ByVal p1 As Object)
    End Sub
    Friend NotInheritable Class ItemTextConst
        Public Shared net_capital_budget_north_america_C1 As Object
        Public Shared manpower_C1 As Object
        Public Shared total_turnover_receive_C1 As Object
        Public Shared comparative_period_restated_because_of_adoption_IFRS8_C1 As Object
    End Class
    Private Sub SetItemRow(ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object, ByVal p4 As Object, ByVal p5 As Object, ByVal p6 As Object, ByVal p7 As Object, ByVal p8 As Object)
    End Sub
    Private Sub SetTitleCell(ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object, ByVal p4 As Object)
    End Sub
    Private WC2013 As Object
    ''' <summary>A stored value; Nothing or DBNull gives 0 for kind "I" and "" otherwise.</summary>
    Private Function astr(ByVal value As Object, Optional ByVal kind As String = "") As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return If(kind = "I", CObj(0), CObj(""))
        Return value
    End Function
    Private orderFin As Object
End Class
