' Members that the pieces of frm_DircList use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_DircList
    Private Function CltxString(ByVal p1 As Object, ByVal p2 As Object) As Object
        Return Nothing
    End Function
    Private STR__APPLICATIONNAME As Object
    Private frm_DircDtl As Object
End Class
