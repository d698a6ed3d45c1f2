Imports System.Security.Cryptography.X509Certificates
Imports System.Data.SqlTypes

Imports W23ACBLL
Imports BrasatiaException
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports WebUtil23AC
Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Form18
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base class release its window handle and resources even if
        ' disposing the component list throws partway through.
        Try
            ' The disposing flag is False when the finalizer runs, and then other managed objects
            ' may already be finalized, so the component list is touched only on an explicit
            ' Dispose call. A form whose designer never created the container leaves components as
            ' Nothing, and the null check skips it.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container releases every non-visual component added to it in one
                ' call. Controls are released separately by the base Form through its Controls
                ' collection.
                components.Dispose()
            End If
        Finally
            ' This runs last on both paths, so the form's own cleanup always happens after its
            ' components are gone, whatever the outcome of the lines above.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents control is Nothing until it is assigned. Assigning a new instance to one of
    ''' these fields unhooks every Handles-bound event handler from the old object and attaches it
    ''' to the new one. Replacing a control at run time therefore moves its handlers without extra
    ''' wiring.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents grpBox_FormFor As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_NewCompany As WebControl.WebRadioButton
    Friend WithEvents rdb_ExistingCompany As WebControl.WebRadioButton
    Friend WithEvents lbl_FormFor As System.Windows.Forms.Label
    Friend WithEvents lbl_Date_AddrsOfRegdOffice As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl_Addrs_LineI As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker's Value is always a real DateTime and can never be empty. A date the user
    ''' never touched still reads back as the picker's default rather than as a missing value.
    ''' </summary>
    Friend WithEvents dtp_Date_AddrsOfRegdOffice As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Addrs_State As System.Windows.Forms.Label
    Friend WithEvents lbl_Addrs_District As System.Windows.Forms.Label
    Friend WithEvents txt_Addrs_City As WebControl.WebTextBox
    Friend WithEvents lbl_Addrs_City As System.Windows.Forms.Label
    Friend WithEvents txt_Addrs_LineII As WebControl.WebTextBox
    Friend WithEvents lbl_Addrs_LineII As System.Windows.Forms.Label
    Friend WithEvents txt_Addrs_LineI As WebControl.WebTextBox
    Friend WithEvents grpBox_RegdOffice As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_OwnedByOtherEntity As WebControl.WebRadioButton
    Friend WithEvents rdb_TakenOnLease As WebControl.WebRadioButton
    Friend WithEvents rdb_OwnedByComp As WebControl.WebRadioButton
    Friend WithEvents rdb_OwnedByDirector As WebControl.WebRadioButton
    Friend WithEvents lbl_RegdOffice As System.Windows.Forms.Label
    Friend WithEvents txt_Addrs_EmailID As WebControl.WebTextBox
    Friend WithEvents lbl_Addrs_EmailID As System.Windows.Forms.Label
    Friend WithEvents txt_Addrs_PinCode As WebControl.WebTextBox
    Friend WithEvents lbl_Addrs_PinCode As System.Windows.Forms.Label
    Friend WithEvents cmb_Addrs_Country As WebControl.WebCombo
    Friend WithEvents lbl_Addrs_Country As System.Windows.Forms.Label
    Friend WithEvents cmb_Addrs_State As WebControl.WebCombo
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents grpBox_PurposeOfForm As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_ChangeInStateOutside As WebControl.WebRadioButton
    Friend WithEvents rdb_ChangeInState As WebControl.WebRadioButton
    Friend WithEvents rdb_ChangeInOffice As WebControl.WebRadioButton
    Friend WithEvents rdb_ChangeWithinLocalLimits As WebControl.WebRadioButton
    Friend WithEvents rdb_ChangeOutsideLocalLimits As WebControl.WebRadioButton
    Friend WithEvents lbl_PurposeOfForm As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents cmb_DigiSignBy As WebControl.WebCombo
    Friend WithEvents lbl_DigiSignedBy As System.Windows.Forms.Label
    Friend WithEvents lbl_CertifiedBy As System.Windows.Forms.Label
    Friend WithEvents cmb_CertifiedBy As WebControl.WebCombo
    ''' <summary>
    ''' Like the other pickers, this one always supplies a date. Code reading it cannot tell an
    ''' accepted default from a deliberately chosen date.
    ''' </summary>
    Friend WithEvents dtp_Dated As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Dated As System.Windows.Forms.Label
    Friend WithEvents txt_ResoNum As WebControl.WebTextBox
    Friend WithEvents lbl_ResoNum As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txt_PetitionNumber As WebControl.WebTextBox
    ''' <summary>
    ''' The order date is read the same way as the other pickers, so it always yields a DateTime
    ''' even when no order applies.
    ''' </summary>
    Friend WithEvents dtp_DateOfOrder As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_PetitionNumber As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents lbl_DateOfOrder As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents txt_SRN_Num_2_28 As WebControl.WebTextBox
    Friend WithEvents lbl_SRN_Num_2_28 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents txt_SRN_Num_7_14 As WebControl.WebTextBox
    Friend WithEvents lbl_SRN_Num_7_14 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents txt_PoliceStnAddrs_PinCode As WebControl.WebTextBox
    Friend WithEvents lbl_PoliceStnAddrs_PinCode As System.Windows.Forms.Label
    Friend WithEvents txt_NameOfPoliceStn As WebControl.WebTextBox
    Friend WithEvents lbl_PoliceStnAddrs_State As System.Windows.Forms.Label
    Friend WithEvents txt_PoliceStnAddrs_City As WebControl.WebTextBox
    Friend WithEvents lbl_PoliceStnAddrs_City As System.Windows.Forms.Label
    Friend WithEvents txt_PoliceStnAddrs_LineII As WebControl.WebTextBox
    Friend WithEvents lbl_PoliceStnAddrs_LineII As System.Windows.Forms.Label
    Friend WithEvents txt_PoliceStnAddrs_LineI As WebControl.WebTextBox
    Friend WithEvents lbl_PoliceStnAddrs_LineI As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lbl_NameOfPoliceStn As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmb_PoliceStnAddrs_State As WebControl.WebCombo
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txt_Name_OfficeOfROC As WebControl.WebTextBox
    Friend WithEvents lbl_Name_OfficeOfROC As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txt_SRN_Num_2_26 As WebControl.WebTextBox
    Friend WithEvents lbl_SRN_Num_2_26 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents txt_Name_OfficeOfExistingROC As WebControl.WebTextBox
    Friend WithEvents lbl_Name_OfficeOfExistingROC As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txt_AddrsOfRegdOffice As WebControl.WebTextBox
    Friend WithEvents lbl_AddrsOfRegdOffice As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents cmb_Particulars_USB As WebControl.WebCombo
    Friend WithEvents lbl_Particulars_USB As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cmb_Name_OfficeOfROC As WebControl.WebCombo
    Friend WithEvents btn_GeneratePDF As System.Windows.Forms.Button
    Friend WithEvents cmb_Addrs_District As WebControl.WebCombo
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Txt_stdPh As WebControl.WebTextBox
    Friend WithEvents lbl_phone As System.Windows.Forms.Label
    Friend WithEvents lblPhonewith As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Txt_phone As WebControl.WebTextBox
    Friend WithEvents btn_UplTemp As System.Windows.Forms.Button

    ''' <summary>
    ''' Declared without New, so it stays Nothing until an instance is assigned. Showing or closing
    ''' it before that raises NullReferenceException.
    ''' </summary>
    Private _Frm_Wait As frm_wait

    ''' <summary>
    ''' Holds no object until assigned. Every call through this field depends on an earlier
    ''' assignment.
    ''' </summary>
    Private _Form18_BLL As Form18_BLL
    ''' <summary>
    ''' Starts as Nothing. It holds a reference of the BrasatiaException type rather than a thrown
    ''' exception, so nothing is raised merely by storing one here.
    ''' </summary>
    Private _tmp_BrasatiaException As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' A Dim field in a class body is Private. As a String with no initializer it begins as
    ''' Nothing, not as an empty string, so string methods called on it before assignment throw.
    ''' </summary>
    Dim formNameCode As String
    ''' <summary>
    ''' Integer fields default to 0, so a read before assignment yields 0 rather than an error.
    ''' </summary>
    Dim CompanyDesgCIN As Integer
    Dim DesignationMaster As W23ACBLL.DesignationMaster
    Dim Ds_DirectorDetail As DataSet
    Dim Ds_CompanyDetail As DataSet
    ''' <summary>
    ''' As New creates an empty DataSet with no tables for each form instance while the instance is
    ''' constructed, before the constructor body runs. Indexing Tables(0) before a table is added
    ''' throws, so callers must check Tables.Count or fill it first.
    ''' </summary>
    Dim Ds_DirCount As New DataSet
    ''' <summary>
    ''' Like the other As New DataSets, this one exists from construction and is private to this
    ''' form instance. Two open forms never share its contents.
    ''' </summary>
    Dim DsState As New DataSet
    ''' <summary>
    ''' Defaults to 0 until assigned, so any comparison against it before then uses 0 as the limit.
    ''' </summary>
    Dim Maxlimit As Integer
    ''' <summary>
    ''' Allocated empty at construction, like the other As New DataSets. Its table list stays empty
    ''' until something fills it.
    ''' </summary>
    Dim DsDistrict As New DataSet
    ''' <summary>
    ''' This one also begins empty with no tables, so reads must follow whatever fills it.
    ''' </summary>
    Dim DsCommom As New DataSet
    ''' <summary>
    ''' Same type as _XBRL_Form18_BLL below, but a separate field. Both start as Nothing, and they
    ''' refer to one shared object only if the same instance is assigned to both.
    ''' </summary>
    Dim _xmlStr As XmlStructureMas_BLL

    ''for xbrl file

    Private DtTableForm18 As New DataSet
    ''' <summary>
    ''' Created empty with the form, so it holds no tables until filled. Indexing it earlier fails
    ''' in the same way as the other DataSets.
    ''' </summary>
    Private DtDirector As New DataSet
    ''' <summary>
    ''' Begins as Nothing. It is independent of _xmlStr despite the shared type.
    ''' </summary>
    Private _XBRL_Form18_BLL As XmlStructureMas_BLL
    ''' <summary>
    ''' Qualified with the W23ACBLL namespace and declared without New, so it is Nothing until
    ''' assigned.
    ''' </summary>
    Private _Company_BLL As W23ACBLL.CompanyMaster
    ''' <summary>
    ''' Exists from construction as an empty DataSet. Any table read from it assumes an earlier
    ''' fill.
    ''' </summary>
    Private Ds_CompanyInfo As New DataSet
    ''' <summary>
    ''' String field starting as Nothing. Comparisons with = treat Nothing as equal to an empty
    ''' string, but instance method calls on it throw.
    ''' </summary>
    Dim _strFLGFORM As String
    ''' <summary>
    ''' Defaults to 0, which is also a valid first row index. An unset position cannot be told apart
    ''' from row zero.
    ''' </summary>
    Dim _RowPos As Integer
    ''' <summary>
    ''' Like _strFLGFORM, this String stays Nothing until assigned.
    ''' </summary>
    Dim _FormVer As String

    ''' <summary>
    ''' The WithEvents controls above remain Nothing until InitializeComponent creates and assigns
    ''' them. Any setup that touches a control must therefore come after this call, never before it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
