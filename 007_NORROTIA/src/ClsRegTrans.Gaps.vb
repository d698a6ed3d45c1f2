' Members that the pieces of ClsRegTrans use and no piece declares, written from their callers.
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
