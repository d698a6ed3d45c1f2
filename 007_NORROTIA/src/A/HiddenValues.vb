' Plain stand-in for the hidden-value calls A.k.sj, A.j.re, A.j.aaos and A.j.aaor that the screens
' make. The values they hand out are hidden and nothing here holds them: each returns the empty
' value of its type ("" or 0).
Namespace Global.A

    Friend Module k
        Friend Function sj(ByVal n As Integer) As String
            Return ""
        End Function
    End Module

    Friend Module j
        Friend Function re(ByVal n As Integer) As Integer
            Return 0
        End Function

        Friend Function aaos(ByVal n As Integer) As Double
            Return 0
        End Function

        Friend Function aaor(ByVal n As Integer) As Single
            Return 0
        End Function
    End Module

End Namespace
