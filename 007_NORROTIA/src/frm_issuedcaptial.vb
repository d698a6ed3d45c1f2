Imports W23ACBLL
Imports BrasatiaException
Imports WebControl
Imports Microsoft.VisualBasic
Imports System.Convert
Imports System.IO.Directory
Imports System.IO.FileStream
Imports Brasatia.W23AC.BLL
Imports Brasatia.W23AC.Entity
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_issuedcaptial
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Dtp_DoSIssu As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_ShareIssuOtherThan_cash As WebControl.WebTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmb_CategoryOfShare As WebControl.WebCombo
    Friend WithEvents txt_TotNoOfShareIssued As WebControl.WebTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_P_PSV_FPdUp As WebControl.WebTextBox
    Friend WithEvents txt_A_PSV_FPdUp As WebControl.WebTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lst_Issu As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txt_P_PSV_Tot As WebControl.WebTextBox
    Friend WithEvents txt_A_PSV_Tot As WebControl.WebTextBox
    Friend WithEvents txt_A_PSV_on3Cl As WebControl.WebTextBox
    Friend WithEvents txt_A_PSV_On2Cl As WebControl.WebTextBox
    Friend WithEvents txt_A_PSV_On1Cl As WebControl.WebTextBox
    Friend WithEvents txt_P_PSV_OnApl As WebControl.WebTextBox
    Friend WithEvents txt_A_PSV_OnAlt As WebControl.WebTextBox
    Friend WithEvents txt_A_PSV_OnApl As WebControl.WebTextBox
    Friend WithEvents btn_New As System.Windows.Forms.Button
    Friend WithEvents txt_NoofAuthoriseshares As WebControl.WebTextBox
    Friend WithEvents txt_AuthorisedShareCapital As WebControl.WebTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txt_NominalValue As WebControl.WebTextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txt_P_PSV_on3Cl As WebControl.WebTextBox
    Friend WithEvents txt_P_PSV_On2Cl As WebControl.WebTextBox
    Friend WithEvents txt_P_PSV_On1Cl As WebControl.WebTextBox
    Friend WithEvents txt_P_PSV_OnAlt As WebControl.WebTextBox
    Friend WithEvents txt_ShralreadyissuedOtherThanCash As WebControl.WebTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txt_Sharesalreadyissued As WebControl.WebTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmb_Typeofshares As WebControl.WebCombo
    Friend WithEvents Label27 As System.Windows.Forms.Label

    ''' <summary>
    ''' These business-layer objects have no initializer, so each stays Nothing until code assigns
    ''' it, and any call made through one before then throws a NullReferenceException.
    ''' </summary>
    Dim oIssusCaptal_masterBLL As IssuedCapitalMaster_BLL
    Dim Oauth_BLL As AuthCapital_BLL
    Dim oShareFolio_MBPBLL As ShareFolioSetting_MBP1_BLL
    Dim oShare_Inc_Dec_Detail_BLL As ShareIncDecDetail_BLL
    Dim frm_wait As frm_wait
    Dim wex As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Public so other code can set or read it directly; as an Integer it starts at 0 until
    ''' something assigns it.
    ''' </summary>
    Public Isscap_masterid As Integer
    Dim bln_handle As Integer        'Declaring global variable for a purpose of selecting top s_no
    ''' <summary>
    ''' Field initializers run each time an instance is built, after the base Form constructor and
    ''' before the body of New, so the GetInteger and GetAmount calls all finish before
    ''' InitializeComponent creates any control.
    ''' </summary>
    Dim val_data As Integer = GetInteger(500772)
    ''' <summary>
    ''' Although its prefix suggests a flag, bln_HandleAuth is an Integer, so any test on it
    ''' compares numbers rather than True and False.
    ''' </summary>
    Dim bln_HandleAuth As Integer = GetInteger(500776)

    ''' <summary>
    ''' These two are Double while vmAuthtotal is Decimal. An expression that mixes them needs a
    ''' conversion, and a Double cannot hold most decimal fractions exactly.
    ''' </summary>
    Dim fdiBy2CL As Double = GetAmount(500780)
    Dim fdiByothn3CL As Double = GetAmount(500788)

    Dim vmwhere As Integer = GetInteger(500796)                   'Total number of alloted shares in last FY
    ''' <summary>
    ''' blnPd is True for any nonzero result, such as 1 or -1, and False only when GetInteger
    ''' returns 0.
    ''' </summary>
    Dim blnPd As Boolean = GetInteger(500800) <> 0
    Dim flag As Integer = GetInteger(500804)

    ''' <summary>
    ''' STRID and vmStrValue start as Nothing; the VB string = operator treats Nothing as equal to
    ''' "", so an equality test against "" is True before either is assigned.
    ''' </summary>
    Dim STRID As String
    Dim vmverificationchk As Integer = GetInteger(500808)
    Dim vmStrValue As String
    ''' <summary>
    ''' All three datasets stay Nothing until filled, so reading their Tables before then throws.
    ''' </summary>
    Dim ds_Load As DataSet
    Dim ds_Check As DataSet
    Dim dsinrStock As DataSet
    ''' <summary>
    ''' A Decimal field defaults to 0 until assigned.
    ''' </summary>
    Dim vmAuthtotal As Decimal

    ''' <summary>
    ''' Controls exist only after InitializeComponent returns, so any setup that touches them has to
    ''' come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components holds only designer-created non-control components; the controls themselves
        ' are disposed through the base Form.Dispose.
        Try
            ' When disposing is False the call comes from finalization, and other managed objects
            ' may already be finalized, so they are left alone.
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            ' Sitting in Finally, the base Dispose still runs and releases the window handle and
            ' child controls even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
