' Members that the pieces of frm_ImportExitCase use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_ImportExitCase
    Friend Chakra_year_Id As Object
    Friend Const GblCCName As String = ""
    Friend Const GblFcYear As String = ""
End Class
