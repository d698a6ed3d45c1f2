' Members that the pieces of Frm_Cos use and no piece declares, written from their callers.
Partial Class Frm_Cos
    Friend NotInheritable Class web_session
        Public Const dbConn As String = ""
    End Class
End Class
