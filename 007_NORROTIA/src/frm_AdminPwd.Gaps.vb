' Members that the pieces of frm_AdminPwd use and no piece declares, written from their callers.
Partial Class frm_AdminPwd
    Friend Sub EndApplication()
    End Sub
    Friend Const gc_ActiveCertificateFile As String = ""
    Friend Const gc_ApplicationTitle As String = ""
    Friend Const gc_TempFileLocation As String = ""
End Class
