' Members that the pieces of frm_Form23_NewOrUpdate use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_Form23_NewOrUpdate
    Friend Sub AutoFitColumnWidth(ByVal arg1 As Object)
    End Sub
    Friend NotInheritable Class ENMR
        Public Shared Resource_Err_Info As Object
    End Class
    Friend frm_menu23AC_xbrl As Object
    Friend NotInheritable Class GlobalVar
        Public Const ApplicationName As String = ""
        ' The company whose rows are listed and deleted, and the year GetData takes with it.
        Public Shared ReadOnly Property BaseCompanyID As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
        Public Shared ReadOnly Property GetUserID As Integer
            Get
                Return GlobalVariables.CurrentYear
            End Get
        End Property
    End Class
End Class
