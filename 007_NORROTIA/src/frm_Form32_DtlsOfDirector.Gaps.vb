' Members that the pieces of frm_Form32_DtlsOfDirector use and no piece declares, written from their callers.
Partial Class frm_Form32_DtlsOfDirector
    Friend Function GetVal(ByVal arg1 As Object, ByVal arg2 As Object) As String
        Return ""
    End Function
    Friend Const gMessageCaption As String = ""
    Friend Function IsValidDIN(ByVal arg1 As Object) As Boolean
        Return False
    End Function
End Class
