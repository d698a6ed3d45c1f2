' Members that the pieces of frm_CertList use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_CertList
    Friend Const compony_Master_dcompany_comp_in As String = ""
    Friend Const compony_Master_dcompany_comp_name As String = ""
    Friend Const compony_Master_TBl As String = ""
    Friend Const directronbrdM_DIRFNAME As String = ""
    Friend Const directronbrdM_DIRLNAME As String = ""
    Friend Const directronbrdM_DIRMNAME As String = ""
    Friend Const directronbrdM_DIRPAN As String = ""
    Friend Const directronbrdM_TBL As String = ""
    Friend NotInheritable Class dummyvariable
        Public Shared glbcompanyID As Object
        Public Shared glbfrmadmpwd As Object
        Public Const glbmessageheader As String = ""
        Public Shared glbopendialog As Object
        Public Shared glbuninst As Object
    End Class
    Friend NotInheritable Class Et_datetocurrent
        ' Dates are stored as ticks.
        Public Shared Function get_date_from_ticks(ByVal ticks As Long) As Date
            Return New Date(ticks)
        End Function
        Public Shared Function get_date_in_ticks(ByVal value As Object) As Long
            Return CDate(value).Ticks
        End Function
    End Class
    Friend NotInheritable Class retrieval_status
        Public Const not_retrieved_ever As String = ""
    End Class
    Friend Const retrival_time_table_name As String = ""
    Friend Const Retrivalct_C1 As String = ""
    Friend Const Retrivalct_C3 As String = ""
    Friend Const Retrivalct_C4 As String = ""
    Friend Function tbl_df_vrfy_ClCs(ByVal arg1 As Object, ByVal arg2 As Object) As String
        Return ""
    End Function
End Class
