' Members that the pieces of Frm_Noticedir12 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_Noticedir12
    Private Function GetrowValue(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Sub fillComboDate(ByVal p1 As Object)
    End Sub
    Private Sub fillComboDateSel(ByVal p1 As Object)
    End Sub
    Private Sub fillCombosal(ByVal p1 As Object)
    End Sub
    Private gLoginName As Object
    Private gloCINNo As Object
End Class
