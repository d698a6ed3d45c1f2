' Members that the pieces of Frm_RestoreDeleteComp use and no piece declares, written from their callers.
Partial Class Frm_RestoreDeleteComp
    Friend NotInheritable Class objEve
        Public Shared Function DecryptQueryString(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function SendOptions(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
End Class
