' Members that the pieces of ClsRegTrans use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class ClsRegTrans
    Friend NotInheritable Class clsCrypto
        Public Shared Function Decrypt(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Friend Function GETRTFTEXTNODEDETAILS(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
End Class
