' Members that the pieces of frm_ExportList use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_ExportList
    Friend NotInheritable Class PublicProcedure
        Public Shared Function CenterScreen(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function NullToString(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function Nz(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Friend NotInheritable Class PublicVariable
        Public Shared frmExtractMinutBM As Object
        Public Const frmMain As String = ""
    End Class
    Friend NotInheritable Class wsConst
        Public Const CDT_Date As String = "CDT_Date"
        Public Const CDT_Meet_ID As String = "CDT_Meet_ID"
        Public Const CDT_Place As String = "CDT_Place"
        Public Const CDT_Table As String = "CDT_Table"
        Public Const CDT_Time As String = "CDT_Time"
    End Class
End Class
