' Members that the pieces of Frm_split use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class Frm_split
    Friend NotInheritable Class DataManager
        Public Shared CurrUsr As Object
    End Class
    Friend Function NVS(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return value
    End Function
End Class
