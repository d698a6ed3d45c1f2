' Members that the pieces of Frm_split use and no piece declares, written from their callers.
Partial Class Frm_split
    Friend NotInheritable Class DataManager
        Public Shared CurrUsr As Object
    End Class
    Friend Function NVS(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return value
    End Function
End Class
