' Members that the pieces of clsprntcontract use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Clsprntcontract
    Private Sub FillNodeInputText(ByVal p1 As Object)
    End Sub
    Private Sub FillNodeInputTextForm(ByVal p1 As Object, ByVal p2 As Object)
    End Sub
    Private Sub FillNodeText(ByVal p1 As Object, ByVal p2 As Object)
    End Sub
    Private Sub FillTable(ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object)
    End Sub
    Private Function FldExtract(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function vxm() As Object
        Return Nothing
    End Function
End Class
