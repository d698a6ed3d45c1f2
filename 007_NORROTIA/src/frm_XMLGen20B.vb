Option Strict Off
Option Explicit On

#Region "    --------Namespace---------  "
Imports W23ACBLL
Imports WebControl
Imports BrasatiaException
Imports W23ACEntity
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports UIComponents
Imports Brasatia.Web.WebUtil23AC
Imports WinHTMLEditorControl
Imports System.Data.OleDb
Imports GenericDataGridView
Imports System.Windows.Forms
Imports System.Net.Mail
Imports RegistrationCommn
Imports System.ComponentModel
#End Region
#Region "    --------Substitute Namespace---------  "

#End Region
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_XMLGen20B
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally guarantees that MyBase.Dispose still runs if releasing the component
        ' container throws, so the form's window handle and child controls are freed either way.
        Try
            ' disposing is True when called through Dispose() and False when called from the
            ' finalizer, and managed objects such as the components container are released only in
            ' the first case. components stays Nothing when no container-owned components were
            ' created, hence the null test.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Form's base Dispose also disposes every control in its Controls collection, so the
            ' control fields below need no separate release here.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these fields through Handles clauses, and assigning a new
    ''' object to such a field moves those bindings to the new object automatically.
    ''' </summary>
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_frmAuthCapital As WebControl.WebTextBox
    Friend WithEvents lbl_frmAuthCapital As System.Windows.Forms.Label
    Friend WithEvents lbl_WhetherListed As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' RadioButtons clear each other only among siblings in the same parent container, so each
    ''' Yes/No pair must sit in its own GroupBox or panel for picking one to uncheck the other.
    ''' </summary>
    Friend WithEvents rb_WhetherListedNo As System.Windows.Forms.RadioButton
    Friend WithEvents rb_WhetherListedYes As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_frmStockExCodeB As System.Windows.Forms.Label
    Friend WithEvents txt_frmStockExCodeB As WebControl.WebTextBox
    Friend WithEvents lbl_frmStockExCodeA As System.Windows.Forms.Label
    Friend WithEvents txt_frmStockExCodeA As WebControl.WebTextBox
    Friend WithEvents lbl_finyearPeriodTo As System.Windows.Forms.Label
    Friend WithEvents dt_finyearPeriodTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_frmWhthrExtnsnNo As System.Windows.Forms.RadioButton
    Friend WithEvents rb_frmWhthrExtnsnYes As System.Windows.Forms.RadioButton
    Friend WithEvents dt_dueAGM_Grant_Extension As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_frmWhthrExtnsn As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents lbl_dueAGM_Grant_Extension As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_frmWhthrAGMHeldYes As System.Windows.Forms.RadioButton
    Friend WithEvents rb_frmWhthrAGMHeldNO As System.Windows.Forms.RadioButton
    Friend WithEvents dt_frmDueDateAGM As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_frmAGMDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_frmDueDateAGM As System.Windows.Forms.Label
    Friend WithEvents lbl_frmAGMDate As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lbl_frmWhthrAGMHeld As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Rows for appointed directors go in this grid, and ceased directors have their own grid
    ''' further down; each grid's cell kinds come from the column fields declared below.
    ''' </summary>
    Friend WithEvents gdv_DirDetail As GenericDataGridView.GenericDataGridView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_frmCrtificateOfPrctsNo As WebControl.WebTextBox
    Friend WithEvents lbl_frmCrtificateOfPrctsNo As System.Windows.Forms.Label
    Friend WithEvents lbl_WhthrAssocorFellw As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_WhthrFellow As System.Windows.Forms.RadioButton
    Friend WithEvents rb_WhthrAssociate As System.Windows.Forms.RadioButton
    Friend WithEvents txt_DetailOfSecName As WebControl.WebTextBox
    Friend WithEvents gdv_DirCease As GenericDataGridView.GenericDataGridView
    Friend WithEvents lbl_DetailOfSecName As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmb_Certificate As WebControl.WebCombo
    Friend WithEvents lbl_Certificate As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents dtp_dated As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmb_signdby As WebControl.WebCombo
    Friend WithEvents lbl_Signedby As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents lbl_dated As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txt_BoardResNo As WebControl.WebTextBox
    Friend WithEvents lbl_BoardResNo As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_IndbtAmt As WebControl.WebTextBox
    Friend WithEvents lbl_IndbtAmt As System.Windows.Forms.Label
    ''' <summary>
    ''' Each column's declared type, not its name, decides what kind of cell it shows and what value
    ''' type the cells hold.
    ''' </summary>
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Declared without WithEvents, so this and the other CalendarColumn fields cannot be named in
    ''' Handles clauses, and their events would need AddHandler.
    ''' </summary>
    Friend CalendarColumn1 As WebControlCS.GroupDataGridView.CalendarColumn
    ''' <summary>
    ''' This CalendarColumn comes from the GenericDataGridView library, while CalendarColumn1,
    ''' Column4 and Column6 come from WebControlCS.GroupDataGridView, so an object of one type
    ''' cannot be assigned to a field of the other.
    ''' </summary>
    Friend CalendarColumn2 As GenericDataGridView.GenericDataGridView.CalendarColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so controls must not be read or written there.
    ''' ProgressChanged and RunWorkerCompleted are raised on the UI thread when RunWorkerAsync is
    ''' called from it, which is where results should be moved into controls. Calling RunWorkerAsync
    ''' while the worker is still busy throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    Friend WithEvents btn_PDF As System.Windows.Forms.Button
    Friend WithEvents txt_Paidup_E_Share As WebControl.WebTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its name, this column holds check-box cells whose values are Boolean or Nothing.
    ''' DataGridViewComboBoxColumn1 below likewise holds plain text cells rather than a drop-down.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn1 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend Column4 As WebControlCS.GroupDataGridView.CalendarColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Column3 is the only true combo-box column, so every value placed in its cells must match an
    ''' entry in its Items or data source, or the grid raises DataError when drawing the cell.
    ''' </summary>
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend Column6 As WebControlCS.GroupDataGridView.CalendarColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gpbox_ListedComp As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_WhtrListOfAttachmt As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_WhtrListOfAttachmt_No As System.Windows.Forms.RadioButton
    Friend WithEvents rb_WhtrListOfAttachmt_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button

#Region "    --------Dim Section---------  "
    ''' <summary>
    ''' Dim at class level declares Private fields, so these are reachable only from code inside
    ''' frm_XMLGen20B, including its other partial declarations.
    ''' </summary>
    Dim m_obj_frm_wait As frm_wait
    Dim mobj_XBRLCyilceBLL As XMLdata_BLL
    Dim mobj_Designation As DesignationMaster
    Dim mobj_DirDetail20BBLL As Dir_Detail20B_BLL
    ''' <summary>
    ''' Each DataSet field is Nothing until assigned, so any code reading its tables has to run
    ''' after the load that fills it.
    ''' </summary>
    Dim mds_DirDetail20B As DataSet
    Dim objXBRL_SAH As BrasatiaException.BrasatiaException
    Dim mobj_last18AGMXbrlBLL As Dir_Detail20B_BLL
    Dim mds_getlast18AGM As DataSet
    ''' <summary>
    ''' Starts at 0 until a result is stored.
    ''' </summary>
    Dim mint_last18AGMXbrlResult As Integer
    ''' <summary>
    ''' Held as a String rather than a Date, so any date comparison or arithmetic needs it parsed
    ''' first; it is Nothing until set.
    ''' </summary>
    Dim lastAGMDueDate As String
    ''' <summary>
    ''' Starts False, so code reading it sees False until the flag is set explicitly.
    ''' </summary>
    Dim mblnIsClickOnSaveButton As Boolean
    Dim mds_getReportingType As DataSet
    Dim mstr_type As String

#End Region
#Region "    --------Web Form Designer Init---------  "

    'Required for Windows Form Designer support
    Public Sub New()
        ' The base Form constructor runs first, then InitializeComponent creates the controls and
        ' assigns the control fields. Those fields are Nothing until that call returns, so no code
        ' that touches them may be placed before it.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region


End Class
