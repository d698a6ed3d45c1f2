' Members that the pieces of frm_FormGNL3_NewOrUpdate use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_FormGNL3_NewOrUpdate
    Friend NotInheritable Class CUtilHelper
        Public Shared Function AutoResizeColumns(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function CheckDBNull(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Friend NotInheritable Class GlobalVariableCs
        Public Const WinForm As String = ""
        Public Shared frm_formGNL3 As Object
    End Class
    Friend NUM_ZERO As Object
    Friend rangeChoisi As Object
    Friend NotInheritable Class Registrant
        Public Shared Function getBussinessPartnerCode(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property registrationMessageTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Friend Const STR_Arial As String = "Arial"
    Friend Const STR_CONFIRM_DELETE_FISCAL_YEAR As String = ""
    Friend Const STR_FISCALYEAR_CAN_NOT_DELETE As String = ""
    Friend Const STR_FISCALYEAR_DELETE_SUCCESSFULLY As String = ""
    Friend Const STR_SELECT_AT_LEAST_ONE_ROW_FISCAL_YEAR As String = ""
End Class
