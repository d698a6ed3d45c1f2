' Members that the pieces of Form_MBP use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Form_MBP
    Private ConnectionString As Object
    Private Sub InitOnceWithEventHandlers(ByVal p1 As Object)
    End Sub
    ''' <summary>A stored value; Nothing or DBNull gives 0 for "Integer" and "" for other kinds.</summary>
    Private Function getValue_checkNULL(ByVal value As Object, ByVal kind As String) As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return If(kind = "Integer", CObj(0), CObj(""))
        Return value
    End Function
End Class
