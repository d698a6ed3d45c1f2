' Members that the pieces of frm_EquityShareBreakup use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_EquityShareBreakup
    Private Company_Id As Object
    Private MessageCaption As Object
    Private Function YearId() As Object
        Return Nothing
    End Function
End Class
