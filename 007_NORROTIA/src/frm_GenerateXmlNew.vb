#Region "Option Statements"

Option Explicit On
Option Strict On

#End Region

#Region "Imports Directives"

Imports BrasatiaException
Imports W23ACBLL.XMLdata_BLL
Imports W23ACBLL.DesignationMaster
Imports W23ACBLL.GeneralInfo_BLL
Imports System
Imports System.Web
Imports System.Data.SqlClient
Imports System.Data.DataTable
Imports System.Data.DataSet
Imports System.ComponentModel.BackgroundWorker
Imports GenericDataGridView.GenericDataGridView
Imports W23ACBLL
Imports W23ACEntity
Imports NORROTIA.ProgressBar
Imports Winword = Microsoft.Office.Interop.Word
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.Data.OleDb
Imports System.Math

#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_GenerateXmlNew
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Fields declared WithEvents let this class bind to control events through Handles clauses.
    ''' Assigning a different control to such a field detaches the handlers from the old instance
    ''' and attaches them to the new one, so reassigning a control at run time keeps its handlers
    ''' working. Every field here is Nothing until a control is assigned to it, and any access
    ''' before then throws NullReferenceException.
    ''' </summary>
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_frmAuthCapital As System.Windows.Forms.Label
    Friend WithEvents lbl_frmNumOfMembers As System.Windows.Forms.Label
    ''' <summary>
    ''' The file compiles with Option Strict On, so a value read from an entry control must be
    ''' converted explicitly before numeric use. An empty or non-numeric member count or capital
    ''' entry then fails at that conversion instead of being coerced silently, so validation has to
    ''' run before parsing.
    ''' </summary>
    Friend WithEvents txt_frmNumOfMembers As WebControl.WebTextBox
    ''' <summary>
    ''' TabPage1 through TabPage6 hold the filing's sections. A control keeps its values whichever
    ''' page is selected, so one save can gather fields from every tab.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txt_frmAuthCapital As WebControl.WebTextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The from and to pickers each always hold a date, because DateTimePicker.Value cannot be
    ''' Nothing. The control does not force from to be on or before to, so any ordering rule between
    ''' the two pickers has to be checked by code that reads them.
    ''' </summary>
    Friend WithEvents dt_finyearPeriodFRom As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_finyearPeriodTo As System.Windows.Forms.Label
    Friend WithEvents lbl_finyearPeriodFRom As System.Windows.Forms.Label
    ''' <summary>
    ''' If the user never touches this picker, its Value is still a valid date rather than an empty
    ''' entry. Code reading it cannot tell a deliberate choice from the initial value.
    ''' </summary>
    Friend WithEvents dt_finyearPeriodTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_frmBalanceShtApprDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_frmBalanceShtApprDate As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents gdv_BalSheet As GenericDataGridView.GenericDataGridView
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons clear each other automatically only when they share a parent container:
    ''' checking Yes unchecks No and the reverse. Both can be unchecked at once, for example before
    ''' any choice is made, so a reader of this pair has three states to handle: Yes, No and no
    ''' answer.
    ''' </summary>
    Friend WithEvents rb_frmWhthrAGMHeldYes As System.Windows.Forms.RadioButton
    Friend WithEvents rb_frmWhthrAGMHeldNO As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The due date and the held date are separate pickers, and neither control compares them. Any
    ''' rule between the two, such as which must come first, depends on code reading both Values.
    ''' </summary>
    Friend WithEvents dt_frmDueDateAGM As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_frmAGMDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_frmDueDateAGM As System.Windows.Forms.Label
    Friend WithEvents lbl_frmAGMDate As System.Windows.Forms.Label
    Friend WithEvents lbl_frmWhthrAGMHeld As System.Windows.Forms.Label
    Friend WithEvents dt_frmBalanceShtDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_frmBalanceShtDate As System.Windows.Forms.Label
    Friend WithEvents gdv_Boardrpt As GenericDataGridView.GenericDataGridView
    Friend WithEvents lbl_Name_holdingComp9 As System.Windows.Forms.Label
    Friend WithEvents lbl_Sec_Comp_bcom As System.Windows.Forms.Label
    Friend WithEvents lbl_CIN_holdingComp9 As System.Windows.Forms.Label
    Friend WithEvents txt_Name_holdingComp9 As WebControl.WebTextBox
    Friend WithEvents txt_CIN_holdingComp9 As WebControl.WebTextBox
    ''' <summary>
    ''' These extension buttons follow the same exclusion rule as the other Yes/No pairs. Only a
    ''' shared parent makes them exclusive, and neither being checked is a possible state.
    ''' </summary>
    Friend WithEvents rb_frmWhthrExtnsnNo As System.Windows.Forms.RadioButton
    Friend WithEvents rb_frmWhthrExtnsnYes As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' This picker always holds a date even when the extension buttons say No. Code writing the
    ''' filing must decide from the radio pair, not from the picker, whether the date applies.
    ''' </summary>
    Friend WithEvents dt_dueAGM_Grant_Extension As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_frmWhthrExtnsn As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents lbl_dueAGM_Grant_Extension As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents gp_Detail As System.Windows.Forms.GroupBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents lbl_frmBoardOfDirsDate As System.Windows.Forms.Label
    Friend WithEvents dt_frmBoardOfDirsDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each Yes/No pair is independent of the others only if each sits in its own container. If two
    ''' pairs shared one parent, checking a button in one pair would clear the other pair's choice
    ''' too.
    ''' </summary>
    Friend WithEvents rb_Whtr_CAG_Sec_619_3_No As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Whtr_CAG_Sec_619_3_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents rb_CAG_Section619_4No As System.Windows.Forms.RadioButton
    Friend WithEvents rb_CAG_Section619_4Yes As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_provide_Detail_Of_Cmnt As System.Windows.Forms.Label
    Friend WithEvents lbl_Whtr_CAG_Sec_619_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Directorreply_CAG_of_India As System.Windows.Forms.Label
    Friend WithEvents txt_provide_Detail_Of_Cmnt As WebControl.WebTextBox
    Friend WithEvents txt_Directorreply_CAG_of_India As WebControl.WebTextBox
    Friend WithEvents lbl_CAG_Section619_4 As System.Windows.Forms.Label
    ''' <summary>
    ''' DoWork on a BackgroundWorker runs on a thread-pool thread, so controls on this form must not
    ''' be read or set there. Results are passed back through the event arguments and applied in
    ''' RunWorkerCompleted or ProgressChanged, which return to the thread that called RunWorkerAsync
    ''' when that was the UI thread. Calling RunWorkerAsync again while IsBusy is True throws
    ''' InvalidOperationException.
    ''' </summary>
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    Friend WithEvents gdv_Auditor As GenericDataGridView.GenericDataGridView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_Whthr_mandated_Cntrl_Govt_sec233B_No As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Whthr_mandated_Cntrl_Govt_sec233B_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_Whthr_maintnance_sec_209_D_No As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Whthr_maintnance_sec_209_D_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_Whthr_mandated_Cntrl_Govt_sec233B As System.Windows.Forms.Label
    Friend WithEvents lbl_Names_Prdct_actvty_Group As System.Windows.Forms.Label
    Friend WithEvents txt_Names_Prdct_actvty_Group As WebControl.WebTextBox
    Friend WithEvents lbl_Whthr_maintnance_sec_209_D As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents dt_Pre_reprting_perd_from As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_Pre_reprting_perd_to As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Pre_reprting_perd_to As System.Windows.Forms.Label
    Friend WithEvents lbl_Pre_reprting_perd_from As System.Windows.Forms.Label
    Friend WithEvents lbl_IsAudtrReptQualfd As System.Windows.Forms.Label
    Friend WithEvents lbl_WhthrCmpnyOrderAppl As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_WhthrCmpnyOrderAppl_No As System.Windows.Forms.RadioButton
    Friend WithEvents rb_WhthrCmpnyOrderAppl_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents txt_Sec_Comp_bcom As WebControl.WebCombo
    Friend WithEvents lbl_dated As System.Windows.Forms.Label
    Friend WithEvents txt_BoardResNo As WebControl.WebTextBox
    Friend WithEvents lbl_BoardResNo As System.Windows.Forms.Label
    ''' <summary>
    ''' Like every DateTimePicker here, this one has no empty state. A resolution date is always
    ''' present in Value, whether or not the number box beside it was filled in.
    ''' </summary>
    Friend WithEvents dtp_dated As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmb_signdby As WebControl.WebCombo
    Friend WithEvents lbl_Signedby As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cmb_Certificate As WebControl.WebCombo
    Friend WithEvents lbl_Certificate As System.Windows.Forms.Label
    ''' <summary>
    ''' The previous-year pair has the same three possible states as the other radio pairs: Yes, No,
    ''' or neither checked.
    ''' </summary>
    Friend WithEvents rb_PreYearApp_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents rb_PreYearApp_No As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_PreYearApp As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The qualification answer is a pair of buttons, so code reading it must check which one, if
    ''' either, is checked. Reading only the Yes button treats an unanswered question the same as
    ''' No.
    ''' </summary>
    Friend WithEvents rb_IsAudtrReptQualfd_NO As System.Windows.Forms.RadioButton
    Friend WithEvents rb_IsAudtrReptQualfd_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_date_order As System.Windows.Forms.Label
    Friend WithEvents lbl_SRN_AOC As System.Windows.Forms.Label
    Friend WithEvents Txt_SrnAoc As WebControl.WebTextBox
    Friend WithEvents lbl_Srn As System.Windows.Forms.Label
    Friend WithEvents txt_Srn_INC As WebControl.WebTextBox
    Friend WithEvents lbl_date_adop As System.Windows.Forms.Label
    Friend WithEvents lbl_wether_adop As System.Windows.Forms.Label
    Friend WithEvents lbl_wether_Fin As System.Windows.Forms.Label
    Friend WithEvents lbl_Naqture_rev As System.Windows.Forms.Label
    Friend WithEvents lbl_nat_fin As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    ''' <summary>
    ''' The order and adoption dates are pickers that always carry a value. Whether either date
    ''' belongs in the output has to be decided from the related radio answers.
    ''' </summary>
    Friend WithEvents dtp_order As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_adopted As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' These three buttons offer one choice among three when they share a parent container.
    ''' Checking any one clears the other two, and none checked remains possible until the user
    ''' picks.
    ''' </summary>
    Friend WithEvents rb_Both As System.Windows.Forms.RadioButton
    Friend WithEvents rb_prv_fin As System.Windows.Forms.RadioButton
    Friend WithEvents rb_prv_dirreport As System.Windows.Forms.RadioButton
    Friend WithEvents cmb_natFin As WebControl.WebCombo
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The rb_AgmY and rb_AgmN pair and the rb_wetherFINY and rb_wetherFINN pair below each follow
    ''' the shared-container rule. Each pair must sit in its own group for its answer to stay
    ''' independent of the other.
    ''' </summary>
    Friend WithEvents rb_AgmY As System.Windows.Forms.RadioButton
    Friend WithEvents rb_AgmN As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_wetherFINY As System.Windows.Forms.RadioButton
    Friend WithEvents rb_wetherFINN As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Despite its name, this is a check box column. Its cells hold check states rather than text,
    ''' a cell never set may hold Nothing instead of False, and under Option Strict the value needs
    ''' an explicit conversion before it is used as a Boolean.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Despite its name, this is a text box column. No drop-down list limits what can be typed into
    ''' its cells, so any allowed-value rule must be checked where the cells are read.
    ''' </summary>
    Friend WithEvents DataGridViewComboBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This field lacks WithEvents, so no Handles clause can name it. Any of its events would have
    ''' to be wired with AddHandler.
    ''' </summary>
    Friend DataGridViewCalendarColumn3 As WebControlCS.GroupDataGridView.CalendarColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Rows in a grid are indexed from 0, and the new-row placeholder, when the grid allows adding
    ''' rows, appears as the last row with IsNewRow True. Loops that read every row must skip it or
    ''' they will read empty cells.
    ''' </summary>
    Friend WithEvents grd_Auditor_report As GenericDataGridView.GenericDataGridView
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents rub_discN As System.Windows.Forms.RadioButton
    Friend WithEvents rub_discY As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_dis As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents rubiSecrtNj As System.Windows.Forms.RadioButton
    Friend WithEvents rubiSecrtY As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_sef As System.Windows.Forms.Label
    ''' <summary>
    ''' A context menu appears only on controls whose ContextMenuStrip property points to it. A
    ''' row-delete item acting on a grid must check that a row is current and that it is not the
    ''' new-row placeholder, because removing that placeholder throws.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rb_Notappli As System.Windows.Forms.RadioButton
    Friend WithEvents Rub_Not As System.Windows.Forms.RadioButton
    Friend WithEvents Rub_Notapplic As System.Windows.Forms.RadioButton
    Friend WithEvents btn_prefill As System.Windows.Forms.Button
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents rub_finreqNo As System.Windows.Forms.RadioButton
    Friend WithEvents rub_finreq As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_conFin As System.Windows.Forms.Label
    Friend WithEvents lbl_Tariff As System.Windows.Forms.Label
    Friend WithEvents Txt_Tariff As WebControl.WebTextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is also a text box column despite its name. Its cells accept any typed text.
    ''' </summary>
    Friend WithEvents DataGridViewComboBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btn_pvs As System.Windows.Forms.Button
    Friend WithEvents bin_prev As System.Windows.Forms.Button
    Friend WithEvents btn_Auditor As System.Windows.Forms.Button
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    ''' <summary>
    ''' The chek column's cells hold check states. An untouched cell may hold Nothing, so a reader
    ''' should treat Nothing the same as unchecked.
    ''' </summary>
    Friend WithEvents chek As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This calendar column comes from a different namespace than DataGridViewCalendarColumn3, so
    ''' the two fields have distinct types. Like that field, it has no WithEvents.
    ''' </summary>
    Friend DataGridViewCalendarColumn2 As GenericDataGridView.GenericDataGridView.CalendarColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_Attach As System.Windows.Forms.Button
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_sign As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The PDF and Word buttons choose the attachment format. If they share a container with no
    ''' third option, once one is picked exactly one stays checked. Before that, both can be False,
    ''' and the code producing the attachment must handle that case.
    ''' </summary>
    Friend WithEvents rbn_PDF As System.Windows.Forms.RadioButton
    Friend WithEvents rbn_word As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The consolidation pair, the electric pair below it and the books and register pairs further
    ''' on each use the shared-container rule. Neither button checked means unanswered.
    ''' </summary>
    Friend WithEvents rbjj_cosoN As System.Windows.Forms.RadioButton
    Friend WithEvents rbjj_cosoy As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_consoldate As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_electricN As System.Windows.Forms.RadioButton
    Friend WithEvents rb_electricY As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_electric As System.Windows.Forms.Label
    ''' <summary>
    ''' The new-address entries are read separately when the filing is built. Under Option Strict,
    ''' any numeric use of the pincode or phone entry needs an explicit conversion, and a blank
    ''' entry must be handled before that conversion runs.
    ''' </summary>
    Friend WithEvents Txt_Newline1 As WebControl.WebTextBox
    Friend WithEvents lbl_Newline1 As System.Windows.Forms.Label
    Friend WithEvents Txt_Newline2 As WebControl.WebTextBox
    Friend WithEvents lbl_Newline2 As System.Windows.Forms.Label
    Friend WithEvents Txt_NewCity As WebControl.WebTextBox
    Friend WithEvents lbl_Newcity As System.Windows.Forms.Label
    Friend WithEvents lbl_newstate As System.Windows.Forms.Label
    Friend WithEvents cmb_newsatae As WebControl.WebCombo
    Friend WithEvents Txt_Pincode As WebControl.WebTextBox
    Friend WithEvents lbl_Newpincode As System.Windows.Forms.Label
    Friend WithEvents cmb_newdistrict As WebControl.WebCombo
    Friend WithEvents lbl_district As System.Windows.Forms.Label
    Friend WithEvents Txt_Newph As WebControl.WebTextBox
    Friend WithEvents lbl_NewPh As System.Windows.Forms.Label
    Friend WithEvents cmb_newcountery As WebControl.WebCombo
    Friend WithEvents lbl_Newcountery As System.Windows.Forms.Label
    Friend WithEvents Txt_Newcode As WebControl.WebTextBox
    Friend WithEvents lbl_Newcode As System.Windows.Forms.Label
    Friend WithEvents txt_service As WebControl.WebTextBox
    Friend WithEvents lbl_sevice As System.Windows.Forms.Label
    Friend WithEvents Txt_proto As WebControl.WebTextBox
    Friend WithEvents lbl_Newpro As System.Windows.Forms.Label
    Friend WithEvents Txt_loct As WebControl.WebTextBox
    Friend WithEvents lbl_Newloct As System.Windows.Forms.Label
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_newbooksN As System.Windows.Forms.RadioButton
    Friend WithEvents rb_newbooks As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_books As System.Windows.Forms.Label
    Friend WithEvents Txt_NewAdd As WebControl.WebTextBox
    Friend WithEvents lbl_newAdd As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_ragisN As System.Windows.Forms.RadioButton
    Friend WithEvents rb_ragisY As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_Ragis As System.Windows.Forms.Label
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Adddir As System.Windows.Forms.Button
    Friend WithEvents btn_UplTemp As System.Windows.Forms.Button
    Friend WithEvents lbl_Whtr_CAG_Sec_619_5 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_Whtr_CAG_Sec_619_5_No As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Whtr_CAG_Sec_619_5_Yes As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' This third button gives the 619(4) question a not-applicable answer. If it shares a parent
    ''' with the Yes and No buttons, checking it clears both of them, so a reader of that question
    ''' must test all three buttons.
    ''' </summary>
    Friend WithEvents rb_CAG_Section619_4NA As System.Windows.Forms.RadioButton

#Region "AutoProperty"

#Region "Form Specific"

#End Region

#Region "Variables & Constants"

    ''' <summary>
    ''' Dim at class level declares Private fields. Each reference field here starts as Nothing
    ''' until a method assigns it, so any use before assignment throws NullReferenceException.
    ''' </summary>
    Dim WF_Exit As frm_wait
    Dim XMLdata As XMLdata_BLL
    Dim _ObjDesignationMaster As W23ACBLL.DesignationMaster
    Dim General_BLL As GeneralInfo_BLL
    ''' <summary>
    ''' A DataSet holds its tables by index and by name. Reading Tables(0) or Tables("name") on a
    ''' set that was filled with fewer tables, or with other names, fails at run time, so readers
    ''' depend on the order in which the loading query returns its tables.
    ''' </summary>
    Dim Ds_Data As DataSet
    ''' <summary>
    ''' The exception helper field starts as Nothing and must be created before any handler calls
    ''' through it.
    ''' </summary>
    Dim _WtException As BrasatiaException.BrasatiaException
    Dim _DtDesignation As DataSet
    ''' <summary>
    ''' Until assigned, _IntEdtSignatory is 0, _StrEdtDesigDesc is Nothing and _BlnEdtSts is False.
    ''' Because they are fields, they keep their values between event handlers until reset.
    ''' </summary>
    Dim _IntEdtSignatory As Integer
    Dim _StrEdtDesigDesc As String
    Dim _BlnEdtSts As Boolean
    ''' <summary>
    ''' In VB the As clause applies to every name listed before it, so dsAdd and DsLabel_List are
    ''' both DataSet. The same holds for Ds_esignDetail and DS_officerrevie below.
    ''' </summary>
    Dim dsAdd, DsLabel_List As DataSet
    ''' <summary>
    ''' ArrayList stores elements as Object. With Option Strict On, each element read back needs an
    ''' explicit CType or DirectCast, and an element of another type fails there with
    ''' InvalidCastException rather than at insertion.
    ''' </summary>
    Dim Dt_auddesignation As ArrayList
    Dim Dt_LpAuditor As ArrayList
    Dim rowAdd As Integer
    Dim Ds_esignDetail, DS_officerrevie As DataSet
    Dim dscompany As DataSet
    ''' <summary>
    ''' The type is written with its full namespace, so this field does not depend on the file's
    ''' Imports to resolve.
    ''' </summary>
    Dim XMLStr As W23ACBLL.XmlStructureMas_BLL

    Dim _ComapnyMaster As W23ACBLL.CompanyMaster
    Dim dtTEXTTYPE As DataSet
    Dim dsgrid_signprofile As DataSet

    ''' <summary>
    ''' A Boolean field starts False and keeps its value for the life of the form instance, so any
    ''' check that relies on it must reset it explicitly between uses.
    ''' </summary>
    Private _bln_Check As Boolean

#End Region

#End Region

End Class
