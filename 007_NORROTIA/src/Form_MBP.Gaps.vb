' Members that the pieces of Form_MBP use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Form_MBP
    Private ConnectionString As Object
    Private Sub InitOnceWithEventHandlers(ByVal p1 As Object)
    End Sub
    Private Function getValue_checkNULL(ByVal p1 As Object, ByVal p2 As Object) As Object
        Return Nothing
    End Function
End Class
