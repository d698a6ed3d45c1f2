' Plain stand-in for the hidden-value call Message.GetMessage(n) of the securities-allotted screen.
' The texts it hands out are hidden and nothing here holds them: each is "".
Public NotInheritable Class Message
    Public Shared Function GetMessage(ByVal n As Integer) As String
        Return ""
    End Function
End Class
