Imports W23ACBLL
Imports BrasatiaException
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_GenerateXml
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form disposal always runs, even if disposing the
        ' component container throws. That way the window and its child controls are still
        ' released.
        Try
            ' disposing is False when the call comes from the finalizer, where other managed
            ' objects may already be finalized, so the container is disposed only on an explicit
            ' Dispose call. components stays Nothing when no designer-added component needed a
            ' container, hence the null check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Form's own Dispose releases the native window and disposes every control in its
            ' Controls collection, so the control fields below need no separate disposal here.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields let event handlers bind through Handles clauses. Assigning a new object to
    ''' one of these fields moves those handlers onto it, and setting the field to Nothing detaches
    ''' them.
    ''' </summary>
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents lbl_frmAuthCapital As System.Windows.Forms.Label
    Friend WithEvents lbl_frmNumOfMembers As System.Windows.Forms.Label
    Friend WithEvents txt_frmNumOfMembers As WebControl.WebTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_frmAuthCapital As WebControl.WebTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' The financial-year period is held in this From picker and the To picker declared below.
    ''' Nothing in these declarations makes From come before To, so any ordering rule has to be
    ''' checked wherever the two values are read.
    ''' </summary>
    Friend WithEvents dt_finyearPeriodFRom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_finyearPeriodTo As System.Windows.Forms.Label
    Friend WithEvents lbl_finyearPeriodFRom As System.Windows.Forms.Label
    Friend WithEvents dt_finyearPeriodTo As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Like every DateTimePicker on this form, this one always carries a Value, even if the user
    ''' never opens it. An untouched date field therefore still yields a date rather than an empty
    ''' answer.
    ''' </summary>
    Friend WithEvents dt_frmBalanceShtApprDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_frmBalanceShtApprDate As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    ''' <summary>
    ''' Balance-sheet details are held as rows in a grid rather than as single fields, so code
    ''' reading them has to walk the grid's rows instead of reading one value.
    ''' </summary>
    Friend WithEvents gdv_BalSheet As GenericDataGridView.GenericDataGridView
    Friend WithEvents Label46 As System.Windows.Forms.Label
    ''' <summary>
    ''' Yes/No answers on this form are held in two separate RadioButtons. If neither of a pair is
    ''' checked, both report False, so looking only at the Yes button cannot tell an unanswered
    ''' question from a No.
    ''' </summary>
    Friend WithEvents rb_frmWhthrAGMHeldYes As System.Windows.Forms.RadioButton
    Friend WithEvents rb_frmWhthrAGMHeldNO As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The AGM due date and the actual AGM date are independent pickers. Any comparison between
    ''' them, such as whether the meeting was held late, has to be made where the values are read.
    ''' </summary>
    Friend WithEvents dt_frmDueDateAGM As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_frmAGMDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_frmDueDateAGM As System.Windows.Forms.Label
    Friend WithEvents lbl_frmAGMDate As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lbl_frmWhthrAGMHeld As System.Windows.Forms.Label
    Friend WithEvents dt_frmBalanceShtDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_frmBalanceShtDate As System.Windows.Forms.Label
    Friend WithEvents gdv_Boardrpt As GenericDataGridView.GenericDataGridView
    Friend WithEvents lbl_Name_holdingComp9 As System.Windows.Forms.Label
    Friend WithEvents lbl_Sec_Comp_bcom As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lbl_CIN_holdingComp9 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txt_Name_holdingComp9 As WebControl.WebTextBox
    Friend WithEvents txt_CIN_holdingComp9 As WebControl.WebTextBox
    ''' <summary>
    ''' This Yes/No pair sits alongside dt_dueAGM_Grant_Extension below. Both pickers hold a value
    ''' whichever button is checked, so readers must consult the pair to decide whether the
    ''' extension date applies.
    ''' </summary>
    Friend WithEvents rb_frmWhthrExtnsnNo As System.Windows.Forms.RadioButton
    Friend WithEvents rb_frmWhthrExtnsnYes As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These radio buttons and DateTimePicker11 keep the designer's numbered names, so their
    ''' meaning is not carried by the name. Check their labels in the layout before reusing or
    ''' reading them.
    ''' </summary>
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents DateTimePicker11 As System.Windows.Forms.DateTimePicker
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Like the other pickers, this always holds a date even when no extension was granted.
    ''' </summary>
    Friend WithEvents dt_dueAGM_Grant_Extension As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_AGM_Acc_adop_Shareholdr As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_frmWhthrExtnsn As System.Windows.Forms.Label
    Friend WithEvents lbl_AGM_Acc_adop_Shareholdr As System.Windows.Forms.Label
    Friend WithEvents lbl_dueAGM_Grant_Extension As System.Windows.Forms.Label
    Friend WithEvents gp_Detail As System.Windows.Forms.GroupBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbl_frmBoardOfDirsDate As System.Windows.Forms.Label
    Friend WithEvents dt_frmBoardOfDirsDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lbl_SRN_frm66 As System.Windows.Forms.Label
    Friend WithEvents txt_SRN_frm66 As WebControl.WebTextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The two CAG questions below are each a separate Yes/No pair. The detail and reply text boxes
    ''' that follow are independent controls, so they keep whatever text they hold regardless of the
    ''' answers.
    ''' </summary>
    Friend WithEvents rb_Whtr_CAG_Sec_619_3_No As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Whtr_CAG_Sec_619_3_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_CAG_Section619_4No As System.Windows.Forms.RadioButton
    Friend WithEvents rb_CAG_Section619_4Yes As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_provide_Detail_Of_Cmnt As System.Windows.Forms.Label
    Friend WithEvents lbl_Whtr_CAG_Sec_619_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Directorreply_CAG_of_India As System.Windows.Forms.Label
    Friend WithEvents txt_provide_Detail_Of_Cmnt As WebControl.WebTextBox
    Friend WithEvents txt_Directorreply_CAG_of_India As WebControl.WebTextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents lbl_CAG_Section619_4 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so it must not touch any control declared here. Results
    ''' reach the UI through RunWorkerCompleted or ProgressChanged, which run on the UI thread when
    ''' the worker is started from it. Calling RunWorkerAsync while IsBusy is True throws
    ''' InvalidOperationException.
    ''' </summary>
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    Friend WithEvents gdv_Auditor As GenericDataGridView.GenericDataGridView
    ''' <summary>
    ''' Despite its name, this is a check-box column. A cell that was never set can hold Nothing
    ''' rather than False, so reading its Value should not assume a Boolean.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Despite its name, this is a plain text-box column: it offers no drop-down list and accepts
    ''' any typed text.
    ''' </summary>
    Friend WithEvents DataGridViewComboBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Not declared WithEvents, so no Handles clause can attach to this column. Its CalendarColumn
    ''' type comes from WebControlCS.GroupDataGridView, which is a different type from DOBColumn1
    ''' further down.
    ''' </summary>
    Friend DOBColumn As WebControlCS.GroupDataGridView.CalendarColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_Whthr_mandated_Cntrl_Govt_sec233B_No As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Whthr_mandated_Cntrl_Govt_sec233B_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Whthr_maintnance_sec_209_D_No As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Whthr_maintnance_sec_209_D_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_Whthr_mandated_Cntrl_Govt_sec233B As System.Windows.Forms.Label
    Friend WithEvents lbl_Names_Prdct_actvty_Group As System.Windows.Forms.Label
    Friend WithEvents txt_Names_Prdct_actvty_Group As WebControl.WebTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbl_Whthr_maintnance_sec_209_D As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents dt_Pre_reprting_perd_from As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_Pre_reprting_perd_to As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Pre_reprting_perd_to As System.Windows.Forms.Label
    Friend WithEvents lbl_Pre_reprting_perd_from As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Another check-box column; as with the one above, an unset cell can hold Nothing instead of a
    ''' Boolean.
    ''' </summary>
    Friend WithEvents chek As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' Also not WithEvents. This CalendarColumn is the GenericDataGridView type rather than the
    ''' WebControlCS one, so the two date columns are different types, and code written against one
    ''' does not automatically apply to the other.
    ''' </summary>
    Friend DOBColumn1 As GenericDataGridView.GenericDataGridView.CalendarColumn
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The auditor-report Yes/No pair is independent of the remarks and director-comment text boxes
    ''' declared below. Those boxes keep their text whichever answer is checked.
    ''' </summary>
    Friend WithEvents rb_IsAudtrReptQualfd_NO As System.Windows.Forms.RadioButton
    Friend WithEvents rb_IsAudtrReptQualfd_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_IsAudtrReptQualfd As System.Windows.Forms.Label
    Friend WithEvents lbl_AuditrRemrks As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txt_DirCommnts As WebControl.WebTextBox
    Friend WithEvents lbl_DirCommnts As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txt_AuditrRemrks As WebControl.WebTextBox
    Friend WithEvents lbl_WhthrCmpnyOrderAppl As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_WhthrCmpnyOrderAppl_No As System.Windows.Forms.RadioButton
    Friend WithEvents rb_WhthrCmpnyOrderAppl_Yes As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Despite the txt prefix, this is a WebCombo, not a WebTextBox, so it is read as a selection
    ''' control.
    ''' </summary>
    Friend WithEvents txt_Sec_Comp_bcom As WebControl.WebCombo
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbl_dated As System.Windows.Forms.Label
    ''' <summary>
    ''' The board resolution number is free text, while its date comes from dtp_dated below, which
    ''' always holds a date even when no number is entered.
    ''' </summary>
    Friend WithEvents txt_BoardResNo As WebControl.WebTextBox
    Friend WithEvents lbl_BoardResNo As System.Windows.Forms.Label
    Friend WithEvents dtp_dated As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmb_signdby As WebControl.WebCombo
    Friend WithEvents lbl_Signedby As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents cmb_Certificate As WebControl.WebCombo
    Friend WithEvents lbl_Certificate As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_PreYearApp_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents rb_PreYearApp_No As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_PreYearApp As System.Windows.Forms.Label

    ''' <summary>
    ''' Private and not WithEvents, so no Handles clause binds to it. It stays Nothing until some
    ''' code creates the wait form, so it must be checked before use.
    ''' </summary>
    Private frm As frm_wait
    ''' <summary>
    ''' Class-level Dim fields are Private. The constructor does not create these objects, so each
    ''' one stays Nothing until it is assigned elsewhere.
    ''' </summary>
    Dim XMLdataBll As XMLdata_BLL
    Dim DsgnDtaBLL As DesignationMaster
    Dim GenInfoBll As GeneralInfo_BLL
    ''' <summary>
    ''' Despite the Tbl suffix, this holds a whole DataSet, so a table has to be picked from it by
    ''' index or name.
    ''' </summary>
    Dim XMLdataTbl As DataSet
    Dim ws As BrasatiaException.BrasatiaException
    Dim dsComparison As DataSet
    ''' <summary>
    ''' Starts at 0 and, as a field, keeps its value between method calls, so any per-run count has
    ''' to reset it first.
    ''' </summary>
    Dim cnt As Integer
    ''' <summary>
    ''' A String despite its counter-like name. It starts as Nothing.
    ''' </summary>
    Dim error_cntr As String
    ''' <summary>
    ''' Starts as False until code sets it.
    ''' </summary>
    Dim show_msg As Boolean
    ''' <summary>
    ''' Both DataSet fields start as Nothing; reading their tables before they are assigned throws
    ''' NullReferenceException.
    ''' </summary>
    Dim ds_mca_comparison_person As DataSet
    Dim dsData As DataSet

    ''' <summary>
    ''' InitializeComponent must run first because it creates every control declared above. Code
    ''' added after it can use those controls, while code placed before it would find them Nothing.
    ''' </summary>
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
End Class
