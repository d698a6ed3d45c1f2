' Plain stand-in for the hidden-value calls StringTable.dx(n) and ConstantReader.bx(n). The values
' they hand out are hidden and nothing here holds them: each returns the empty value of its type
' ("" and 0).
Namespace Globals

    Friend NotInheritable Class StringTable
        Friend Shared Function dx(ByVal n As Integer) As String
            Return ""
        End Function
    End Class

    Friend NotInheritable Class ConstantReader
        Friend Shared Function bx(ByVal n As Integer) As Integer
            Return 0
        End Function
    End Class

End Namespace
