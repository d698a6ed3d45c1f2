' Plain stand-in for the hidden-value call A.h.bj that XmlStructureMas_DALC makes. The values it
' hands out are hidden and nothing here holds them: it only returns "".
Namespace A
    Friend NotInheritable Class h
        Friend Shared Function bj(ByVal n As Integer) As String
            Return ""
        End Function
    End Class
End Namespace
