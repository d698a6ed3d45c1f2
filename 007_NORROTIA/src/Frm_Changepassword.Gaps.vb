' Members that the pieces of Frm_Changepassword use and no piece declares, written from their callers.
Partial Class Frm_Changepassword
    Friend NotInheritable Class Program
        Public Shared glbmsg As Object = M_APP_NAME
    End Class
End Class
