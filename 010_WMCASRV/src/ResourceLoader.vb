' Plain stand-in for hidden values: the About form's designer takes its sizes, positions and
' texts from ResourceLoader.dx / ResourceLoader.aau / ResourceHolder.gj, which nothing here holds.
' Each returns the type's empty value (0 or ""); nothing is decoded.
Public NotInheritable Class ResourceLoader
    Private Sub New()
    End Sub

    Public Shared Function dx(ByVal n As Integer) As Integer
        Return 0
    End Function

    Public Shared Function aau(ByVal n As Integer) As Single
        Return 0
    End Function
End Class

Public NotInheritable Class ResourceHolder
    Private Sub New()
    End Sub

    Public Shared Function gj(ByVal n As Integer) As String
        Return ""
    End Function
End Class
