' Members that the piece Form32_Anls.aspx.vb (class frm_Form32) uses and no piece declares,
' written from their callers. The grid column and message names are values the code hides behind
' names: plain stand-ins holding an empty value (0 or "").
Partial Public Class frm_Form32
    Private Const ALERT_XBRL As String = ""
    Private Const NO_CHANGE_RULE_FOR_ADDITION As String = ""
    Private Const NO_DATA_TO_DISPLAY As String = ""
    Private Const __gdv_DIRAPLCHK As Integer = 0
    Private Const __gdv_DIRCODEA As Integer = 0
    Private Const __gdv_DIRDIN_NO As Integer = 0
    Private Const __gdv_DIRIDDNA As Integer = 0
    Private Const __gdv_DIRLAST_DTL As Integer = 0
    Private Const __gdv_DIRTBLCUDTNA As Integer = 0
    Private Const __gdv_ENTITY_NM As Integer = 0
    Private Const __gdv_FOTR_RPTCODE As Integer = 0
    Private Const __gdv_FOTR_RPTCODEA As Integer = 0
    Private Const __gdv_INT_IN_OTH_ENT_CODEA As Integer = 0
    Private Const __gdv_InptPan As Integer = 0
    Private Const __gdv_RNO_TYP_DTLA As Integer = 0
    Private Const __gdv_dirDINdtlsB As Integer = 0
    Private Const __gdv_dirIDDN As Integer = 0
    Private Const __gdv_dirOtsd As Integer = 0
    Private Const __gdv_dir_firstnmdtls As Integer = 0
    Private Const __gdv_dir_firstnmdtlsA As Integer = 0
    Private Const __gdv_dir_firstnmdtlsB As Integer = 0
    Private Const __gdv_dir_lastnmdtlsB As Integer = 0
    Private Const __gdv_dir_middlenmdtlsB As Integer = 0
    Private Const __gdv_dirdt As Integer = 0
    Private Const m_str0000174 As String = ""
    ' True shows the demo form in place of the save dialog: namespace A's demo flag (joined).
    Private ReadOnly Property IsAuditor As Boolean
        Get
            Return Global.A.dy.vvi
        End Get
    End Property
End Class
