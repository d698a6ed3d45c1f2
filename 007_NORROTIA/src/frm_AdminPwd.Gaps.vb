' Members that the pieces of frm_AdminPwd use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_AdminPwd
    ' The "Exit" choice closes the program.
    Friend Sub EndApplication()
        Application.Exit()
    End Sub
    ' The list of installed certificates that frm_CertList keeps under TempFiles.
    Friend Const gc_ActiveCertificateFile As String = "\TempFiles\CertInstall.xml"
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property gc_ApplicationTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    ' The temporary folder beside the exe that frm_CertList uses.
    Friend Const gc_TempFileLocation As String = "\TempFiles"
End Class
