' Members that the pieces of frm_multi_import use and no piece declares, written from their callers.
Partial Class frm_multi_import
    Friend Function CleanStr(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend NotInheritable Class Msg
        Public Const vvc As String = ""
    End Class
End Class
