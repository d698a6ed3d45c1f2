' The values that the MGT-7 import (ClsImportMGT7) reads from dv under hidden names are plain
' stand-ins giving the type's empty value, not decoded; vph, aazb and aayy are the import's text to
' id conversions (region id, state and country by name).
Namespace Global.A
    Partial Friend Module dv
        Friend NotInheritable Class aava
            Friend Const aaak As Integer = 0
            Friend Const aaam As Integer = 0
        End Class

        Friend NotInheritable Class aavc
            Friend Const aaak As Integer = 0
            Friend Const aaam As Integer = 0
            Friend Const aaan As Integer = 0
            Friend Const aaao As Integer = 0
            Friend Const aakb As Integer = 0
        End Class

        Friend NotInheritable Class vqe
            Friend Const zsw As String = ""
        End Class

        Friend NotInheritable Class vqh
            Friend Const zqu As String = ""
        End Class

        Friend NotInheritable Class vss
            Friend Const aaaa As Integer = 0
            Friend Const aaab As Integer = 0
        End Class

        Friend NotInheritable Class dza
            Friend Const aaag As Integer = 0
        End Class

        Friend Function vph(ByVal text As String) As Integer
            Return CInt(Val(text))
        End Function

        Friend Function aazb(ByVal stateName As String) As Integer
            Return CInt(Val(NORROTIA.StateCountry.GetStateCode(stateName)))
        End Function

        Friend Function aayy(ByVal countryName As String) As Integer
            Return CInt(Val(NORROTIA.StateCountry.GetCountryCode(countryName)))
        End Function
    End Module
End Namespace
