' Members that the pieces of frm_ExportList use and no piece declares, written from their callers.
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
        Public Const CDT_Date As String = ""
        Public Const CDT_Meet_ID As String = ""
        Public Const CDT_Place As String = ""
        Public Const CDT_Table As String = ""
        Public Const CDT_Time As String = ""
    End Class
End Class
