' Members that the pieces of frm_AccountType use and no piece declares, written from their callers.
' Members no caller shows (the right-to-left layout subs, the video name) are left empty.
Partial Class frm_AccountType
    Friend Const CERTIFICATE_ACCOUNTANT_TYPE As String = "AccountType"
    ' The codes saved for the accountant's type and grade (the radio buttons' names), read back on reopening.
    Friend Const CERTIFICATE_ASS As String = "ASS"
    Friend Const CERTIFICATE_ASS_FW As String = "Whthr_Ass_Fw"
    Friend Const CERTIFICATE_CA As String = "CA"
    Friend Const CERTIFICATE_COA As String = "COA"
    Friend Const CERTIFICATE_CS As String = "CS"
    Friend Const CERTIFICATE_CSJ As String = "CSJ"
    Friend Const CERTIFICATE_DISPLAY_NAME As String = "DisplayName"
    Friend Const CERTIFICATE_FLAGC1 As String = "FlagC1"
    Friend Const CERTIFICATE_FORM_NAME As String = "FormName"
    Friend Const CERTIFICATE_FW As String = "FW"
    Friend Const CERTIFICATE_ID As String = "ID"
    Friend Const CERTIFICATE_MEMBER_NO As String = "Membrshp_Num"
    ' The save button's caption for a new record (set on clearing) and for a record opened from the list.
    Friend NotInheritable Class ConstValue
        Public Const Delete As String = "Save"
        Public Const Undelete As String = "Update"
    End Class
    ' Passed where the BLL takes the company id.
    Friend ReadOnly Property DBM As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    ' A stored value (or a list cell) as the text it holds; a missing value gives "".
    Friend Function DecodeString(ByVal arg1 As Object) As String
        Return NullToString(arg1)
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
    Friend Const MSG_DeleteCertificateName As String = "Delete the selected accountant?"
    Friend Const MSG_NeedCertificateMemberShip As String = "Enter the membership number."
    Friend Const MSG_SuccessDeleteRecord As String = "Record deleted successfully."
    Friend Const MSG_SuccessUpdated As String = "Record saved successfully."
    Friend Const MSG_VNeedCertificateDisplayName As String = "Enter the display name."
    Friend Const MSG_VNeedCertificateName As String = "Enter the name."
    Friend Const MSG_VNeedSelectRecord As String = "Select a record."
    Friend ReadOnly Property MsgBoxApplication As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    ' The table and columns Certificate_Master_BLL.GetData and GetDetail return (the CertificateMaster entity's).
    Friend Const TABLE_DESIGNATION As String = "[20D_CertificateMaster]"
    Friend WatchCertificateVideoName As Object
End Class
