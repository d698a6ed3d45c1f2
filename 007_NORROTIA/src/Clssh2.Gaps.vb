' Members that the pieces of Clssh2 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Clssh2
    Private Function GetCurrentDate() As Object
        Return Nothing
    End Function
    Private Function Get_XbrlData_RTFstring(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Sub Write_User_Date(ByVal p1 As Object, ByVal p2 As Object)
    End Sub
    Private Sub Write_User_Logo(ByVal p1 As Object)
    End Sub
    Private Sub Write_User_Name(ByVal p1 As Object, ByVal p2 As Object)
    End Sub
    Private Sub Write_XbrlData_RTFstring(ByVal p1 As Object, ByVal p2 As Object)
    End Sub
    Private gEntityName As Object
    Private gEntityid As Object
End Class
