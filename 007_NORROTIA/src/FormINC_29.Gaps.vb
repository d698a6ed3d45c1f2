' Members that the pieces of FormINC_29 use and no piece declares, written from their callers.
Partial Class FormINC_29
    Friend Function EncodeToString(ByVal arg1 As Object, ByVal arg2 As Object) As Object
        Return Nothing
    End Function
    Friend NotInheritable Class frmMainForm
        Public Const strProgDesc As String = ""
        Public Const strTaxYear As String = ""
    End Class
    Friend Sub SetFormOptions(ByVal arg1 As Object)
    End Sub
End Class
