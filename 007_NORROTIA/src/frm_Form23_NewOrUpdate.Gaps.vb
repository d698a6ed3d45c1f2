' Members that the pieces of frm_Form23_NewOrUpdate use and no piece declares, written from their callers.
Partial Class frm_Form23_NewOrUpdate
    Friend Sub AutoFitColumnWidth(ByVal arg1 As Object)
    End Sub
    Friend NotInheritable Class ENMR
        Public Shared Resource_Err_Info As Object
    End Class
    Friend frm_menu23AC_xbrl As Object
    Friend NotInheritable Class GlobalVar
        Public Const ApplicationName As String = ""
        Public Const BaseCompanyID As String = ""
        Public Const GetUserID As String = ""
    End Class
End Class
