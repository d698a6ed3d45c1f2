' Text helpers the import screens call on a string: Fn_Val2 reads an XML text as a value of the kind
' named ("String" when none is named), ToEMPTYString gives "" for Nothing.
Imports System.Runtime.CompilerServices

Namespace Global.A

    Friend Module TextExtensions
        <Extension()>
        Friend Function Fn_Val2(ByVal text As String, Optional ByVal kind As String = "String") As Object
            Dim value As String = If(text, "").Trim
            Select Case kind
                Case "Double"
                    Return Val(value)
                Case "Integer"
                    Return CInt(Val(value))
                Case Else
                    Return value
            End Select
        End Function

        <Extension()>
        Friend Function ToEMPTYString(ByVal text As String) As String
            Return If(text, "")
        End Function
    End Module

End Namespace
