Imports WebControl.WebTextBox
Imports WebControl.WebButton
Imports WebControl.WebCombo
Imports WebControl.WebDataGridView
Imports WebControl.WebDateTimePicker
Imports WebControl.WebRadioButton
Imports WebControl.WebCheckBox
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_ShareApplicationMaster
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method of this class attach to a control's events with a Handles clause.
    ''' Each of these control fields holds Nothing until InitializeComponent assigns it, so no
    ''' control may be read or changed before the constructor has run that call.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents pnl_ApplicantList As System.Windows.Forms.Panel
    ''' <summary>
    ''' Pn_ApplicantList_Top and pnl_ApplicantList_Top differ only in their prefix but are separate
    ''' panels, so a change meant for one must use its exact name.
    ''' </summary>
    Friend WithEvents Pn_ApplicantList_Top As System.Windows.Forms.Panel
    Friend WithEvents btn_CloseApplicantList_Down As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' txt_FirstApplicantName2 is a control distinct from txt_FirstApplicantName further down; the
    ''' two are not linked, and text typed into one does not appear in the other.
    ''' </summary>
    Friend WithEvents txt_FirstApplicantName2 As WebControl.WebTextBox
    ''' <summary>
    ''' A ListView item's SubItems map to these column headers by position in the Columns
    ''' collection, not by the header field names. Reordering the headers therefore shifts which
    ''' value shows under which caption.
    ''' </summary>
    Friend WithEvents listApplicationMaster As System.Windows.Forms.ListView
    Friend WithEvents Id As System.Windows.Forms.ColumnHeader
    Friend WithEvents CategoryofShare As System.Windows.Forms.ColumnHeader
    Friend WithEvents FirstApplicantName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ShareApplied As System.Windows.Forms.ColumnHeader
    Friend WithEvents pnl_ApplicantList_Top As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblPressF2_AppMaster As System.Windows.Forms.Label
    Friend WithEvents btn_Close_pnl_ApplicantList As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_JointApplicantName As WebControl.WebTextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txt_AddressofNominee As WebControl.WebTextBox
    Friend WithEvents GpBox_IsMinor As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn_IsMinorNo As WebControl.WebRadioButton
    Friend WithEvents rbtn_IsMinorYes As WebControl.WebRadioButton
    Friend WithEvents Label36 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker's Value is always a DateTime and can never be empty, so an untouched picker
    ''' still supplies a date.
    ''' </summary>
    Friend WithEvents dtp_DateofNomination As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmb_Categoryofshare As WebControl.WebCombo
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txt_NameofNominee As WebControl.WebTextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txt_ShareApplied As WebControl.WebTextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txt_NameofMinorGuardian As WebControl.WebTextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cmb_Modeofshareheld As WebControl.WebCombo
    Friend WithEvents GPBoxIsJointApplicant As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_IsJointApplicant_No As WebControl.WebRadioButton
    Friend WithEvents rdb_IsJointApplicant_Yes As WebControl.WebRadioButton
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' These amount boxes hold text. Any arithmetic on payable, paid, due or premium values needs a
    ''' numeric conversion that copes with blank or non-numeric input.
    ''' </summary>
    Friend WithEvents txt_AmountOnPremiumIfAny As WebControl.WebTextBox
    Friend WithEvents txt_AmountPayableOnApplication As WebControl.WebTextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txt_CustomerId As WebControl.WebTextBox
    Friend WithEvents txt_AmountPaidOnApplication As WebControl.WebTextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txt_AmountDueOnApplication As WebControl.WebTextBox
    Friend WithEvents txt_DPNo As WebControl.WebTextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents GpBoxAppDetMain As System.Windows.Forms.GroupBox
    Friend WithEvents txt_InCaseOfOtherCategory As WebControl.WebTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmb_CategoryIndian As WebControl.WebCombo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GPBox_Director As System.Windows.Forms.GroupBox
    Friend WithEvents pnl_DirList As System.Windows.Forms.Panel
    Friend WithEvents pnl_Top As System.Windows.Forms.Panel
    Friend WithEvents txt_FirstApplicantName As WebControl.WebTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btn_GPDirectListClose As System.Windows.Forms.Button
    Friend WithEvents cmb_Nationality As WebControl.WebCombo
    Friend WithEvents cmb_Occupation As WebControl.WebCombo
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txt_1stApplicantGurgian As WebControl.WebTextBox
    Friend WithEvents txt_PANNo As WebControl.WebTextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmb_Qualification As WebControl.WebCombo
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txt_AddressLine1 As WebControl.WebTextBox
    Friend WithEvents Cmb_District As WebControl.WebCombo
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txt_City As WebControl.WebTextBox
    Friend WithEvents cmb_State As WebControl.WebCombo
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txt_AddressLine2 As WebControl.WebTextBox
    Friend WithEvents txt_PinCode As WebControl.WebTextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents txt_EmailID As WebControl.WebTextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cmb_country As WebControl.WebCombo
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txt_UniqueIdentificationNo As WebControl.WebTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_PreeFill As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GPBox_InCaseOfIndividual As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_Other As WebControl.WebRadioButton
    Friend WithEvents rdb_Director As WebControl.WebRadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_New As System.Windows.Forms.Button
    Friend WithEvents txt_ApplicationNo As WebControl.WebTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtp_ApplcationDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GpBox_Applicant_NewOrExisting As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_ApplicantExisting As WebControl.WebRadioButton
    Friend WithEvents rdb_ApplicantNew As WebControl.WebRadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btn_ShareAllotment As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_AmountPaidPerShareOnAppl As WebControl.WebTextBox
    Friend WithEvents txt_ApplicantFolio As WebControl.WebTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like listApplicationMaster, the director list binds its values to these four columns by
    ''' position.
    ''' </summary>
    Friend WithEvents lst_DirectorList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents cmb_issuedate As WebControl.WebCombo
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_CIN As WebControl.WebTextBox

    ''' <summary>
    ''' A Hashtable stores keys and values as Object, so every lookup needs a cast. Its indexer
    ''' returns Nothing for a missing key rather than throwing, and a caller must check for that.
    ''' </summary>
    Dim htColFocusMap As Hashtable
    ''' <summary>
    ''' Three separate exception holders are kept, so general, validation and structure-validation
    ''' failures can each be held apart without overwriting one another.
    ''' </summary>
    Dim objException As BrasatiaException.BrasatiaException
    Dim objExceptionValidation As BrasatiaException.BrasatiaException
    Dim objExceptionStructureValidation As BrasatiaException.BrasatiaException
    Dim wait_form As frm_wait
    ''' <summary>
    ''' ApplicationMasterId and iApplicationMasterId are two independent fields; setting one leaves
    ''' the other unchanged.
    ''' </summary>
    Dim ApplicationMasterId As Integer
    Dim iSelectedIndex As Integer
    Dim strMessage As String
    Dim iApplicationMasterId As Integer
    Dim iShareApplicationId As Integer
    Dim iApplicantDetailId As Integer
    Private iListIndex As Integer
    ''' <summary>
    ''' The business-layer objects below are declared without New and stay Nothing until assigned,
    ''' so any call through them before assignment raises NullReferenceException.
    ''' </summary>
    Private LoobjData As W23ACBLL.XmlStructureMas_BLL
    ''' <summary>
    ''' LODTData is the only DataSet here created at construction. Code can reach its Tables
    ''' collection at once, while the other DataSet fields start as Nothing and must be assigned
    ''' first.
    ''' </summary>
    Private LODTData As DataSet = New DataSet
    Private strApplicantId As String
    Private LODTAuthCapital As DataSet
    Private LoobjStrMas As W23ACBLL.XmlStructureMas_BLL
    Private LobjDirectorMaster As W23ACBLL.DirectorMaster
    ''' <summary>
    ''' Instance field initializers run when the object is built, after the base Form constructor
    ''' and before the body of Sub New, so this value is fixed before any control exists.
    ''' </summary>
    Private iFormTypeId As Integer = A.j.re(521196)
    Private LobjAuthCapital As W23ACBLL.AuthCapital_BLL
    Private LobjApplicant As W23ACBLL.ApplicantMas_BLL
    Private LobjShareApplication As W23ACBLL.ShareAppMas_BLL
    Private LobjIssuedCapitalMaster As W23ACBLL.IssuedCapitalMaster_BLL
    Private LobjApplicantFolio As W23ACBLL.ApplcantFolio_MBP1_BLL
    Private LobjShareAllotment As W23ACBLL.ShareAllotment_MBP1_BLL
    ''' <summary>
    ''' The three mode flags are independent Booleans that all start False. Nothing in their type
    ''' stops more than one being True at once, so any code that sets one mode must clear the others
    ''' itself.
    ''' </summary>
    Private bln_NewMode As Boolean
    Private bln_EditMode As Boolean
    Private bln_ViewMode As Boolean
    ''' <summary>
    ''' ApplicationDetId is also set at construction, before InitializeComponent runs.
    ''' </summary>
    Private ApplicationDetId As Integer = A.j.re(521200)
    Private objIssuedCapitalMaster As W23ACBLL.IssuedCapitalMaster_BLL
    ''' <summary>
    ''' isCall starts False, as every Boolean field does, until some code sets it.
    ''' </summary>
    Private isCall As Boolean
    Private LODTNationality As DataSet
    Private LODTOccupation As DataSet
    Private LODTQualification As DataSet
    Private LODTState As DataSet
    Private LODTCountry As DataSet
    Private LODTDistrict As DataSet
    Private LODTModeOfShareHeld As DataSet
    Private LODTCategoryOfShare As DataSet
    ''' <summary>
    ''' Unlike the Hashtable above, a Dictionary indexer throws KeyNotFoundException for a missing
    ''' key, so TryGetValue or ContainsKey is needed when a column may be absent.
    ''' </summary>
    Private dicColumnMapping As Dictionary(Of String, String)
    Private gdt As DataSet
    ''' <summary>
    ''' The paging counters all start at 0, so recordsPerPage must hold a positive value before any
    ''' page figure is derived from it.
    ''' </summary>
    Private pages As Integer
    Private CurrentPage As Integer
    Private recordsPerPage As Integer
    Private LODTListStruct_Validation As DataSet
    ''' <summary>
    ''' These running totals are binary Double values in which amounts such as 0.1 are not exact.
    ''' Equality tests between summed totals therefore need rounding or a tolerance.
    ''' </summary>
    Private AllCashFlow As Double
    Private TotalDueCashFlow As Double

    ''' <summary>
    ''' InitializeComponent must run before anything touches a control field, because it creates and
    ''' lays out every control declared above.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form's Dispose always runs, even if releasing the
        ' component container throws.
        Try
            ' disposing is True for an explicit Dispose call and False on the finalizer path. The
            ' managed container is released only in the first case, since on the finalizer path it
            ' may already have been finalized.
            If disposing Then
                ' components is Nothing when no container was ever assigned, and this check keeps
                ' that case from raising NullReferenceException.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' The base class releases the window handle and child controls here, so this call must
            ' not be skipped or moved out of the Finally block.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
