' Members that the pieces of Frm_Cos use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class Frm_Cos
    Friend NotInheritable Class web_session
        Public Const dbConn As String = ""
    End Class
End Class
