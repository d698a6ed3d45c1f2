' Members that the pieces of frm_AccountType use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_AccountType
    Friend Const CERTIFICATE_ACCOUNTANT_TYPE As String = "AccountType"
    Friend CERTIFICATE_ASS As Object
    Friend Const CERTIFICATE_ASS_FW As String = "Whthr_Ass_Fw"
    Friend CERTIFICATE_CA As Object
    Friend CERTIFICATE_COA As Object
    Friend CERTIFICATE_CS As Object
    Friend CERTIFICATE_CSJ As Object
    Friend Const CERTIFICATE_DISPLAY_NAME As String = "DisplayName"
    Friend Const CERTIFICATE_FLAGC1 As String = "FlagC1"
    Friend Const CERTIFICATE_FORM_NAME As String = "FormName"
    Friend CERTIFICATE_FW As Object
    Friend Const CERTIFICATE_ID As String = "ID"
    Friend Const CERTIFICATE_MEMBER_NO As String = "Membrshp_Num"
    Friend NotInheritable Class ConstValue
        Public Const Delete As String = ""
        Public Const Undelete As String = ""
    End Class
    ' Passed where the BLL takes the company id.
    Friend ReadOnly Property DBM As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend Function DecodeString(ByVal arg1 As Object) As String
        Return ""
    End Function
    Friend Sub DialogBoxRightToLeft(ByVal arg1 As Object)
    End Sub
    ' The main window that child screens open in.
    Friend ReadOnly Property frm_Main As Form
        Get
            Return gg_MdiMain
        End Get
    End Property
    Friend Sub ListViewRightToLeft(ByVal arg1 As Object)
    End Sub
    Public mdr As System.Windows.Forms.DialogResult
    Friend Const MSG_DeleteCertificateName As String = ""
    Friend Const MSG_NeedCertificateMemberShip As String = ""
    Friend Const MSG_SuccessDeleteRecord As String = ""
    Friend Const MSG_SuccessUpdated As String = ""
    Friend Const MSG_VNeedCertificateDisplayName As String = ""
    Friend Const MSG_VNeedCertificateName As String = ""
    Friend Const MSG_VNeedSelectRecord As String = ""
    Friend ReadOnly Property MsgBoxApplication As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    ' The table and columns Certificate_Master_BLL.GetData and GetDetail return (the CertificateMaster entity's).
    Friend Const TABLE_DESIGNATION As String = "[20D_CertificateMaster]"
    Friend WatchCertificateVideoName As Object
End Class
