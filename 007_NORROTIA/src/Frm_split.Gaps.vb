' Members that the pieces of Frm_split use and no piece declares, written from their callers.
Partial Class Frm_split
    Friend NotInheritable Class DataManager
        Public Const CurrUsr As String = ""
    End Class
    Friend Function NVS(ByVal arg1 As Object, ByVal arg2 As Object) As Object
        Return Nothing
    End Function
End Class
