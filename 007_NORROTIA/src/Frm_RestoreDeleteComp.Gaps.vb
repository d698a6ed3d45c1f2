' Members that the pieces of Frm_RestoreDeleteComp use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class Frm_RestoreDeleteComp
    Friend NotInheritable Class objEve
        ' The company rows hold their ids as saved (plain), so the text is given as it is.
        Public Shared Function DecryptQueryString(ParamArray args() As Object) As String
            Return Convert.ToString(args(0))
        End Function
        Public Shared Function SendOptions(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
End Class
