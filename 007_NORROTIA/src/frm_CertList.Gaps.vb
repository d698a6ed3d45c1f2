' Members that the pieces of frm_CertList use and no piece declares, written from their callers.
' The table and column names are those the data layer returns: comaster (GetDataCompanyDetails),
' DirectorMast (GetDirectorList) and Cert_Time (GetCertificateTime). Values the code hides or that no
' caller shows are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_CertList
    Friend Const compony_Master_dcompany_comp_in As String = "id"
    Friend Const compony_Master_dcompany_comp_name As String = "CompanyName"
    Friend Const compony_Master_TBl As String = "comaster"
    Friend Const directronbrdM_DIRFNAME As String = "FName"
    Friend Const directronbrdM_DIRLNAME As String = "LName"
    Friend Const directronbrdM_DIRMNAME As String = "MName"
    Friend Const directronbrdM_DIRPAN As String = "ID"
    Friend Const directronbrdM_TBL As String = "DirectorMast"
    Friend NotInheritable Class dummyvariable
        ' The company worked on, unless PDF signing set another.
        Private Shared m_CompanyID As Object
        Public Shared Property glbcompanyID As Object
            Get
                Return If(m_CompanyID, CLSCompny.c_CompId)
            End Get
            Set(ByVal value As Object)
                m_CompanyID = value
            End Set
        End Property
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
        Public Const not_retrieved_ever As String = "0"
    End Class
    Friend Const retrival_time_table_name As String = "Cert_Time"
    Friend Const Retrivalct_C1 As String = "Cert_Id"
    Friend Const Retrivalct_C3 As String = "Cert_time"
    Friend Const Retrivalct_C4 As String = "Cert_time"
    ' A database value as the named type: "Integer" gives a number (0 for a null), otherwise text ("" for a null).
    Friend Function tbl_df_vrfy_ClCs(ByVal value As Object, ByVal type As Object) As Object
        If type = "Integer" Then Return CInt(Val(If(IsDBNull(value) OrElse value Is Nothing, 0, value)))
        Return If(IsDBNull(value) OrElse value Is Nothing, "", value.ToString)
    End Function
End Class
