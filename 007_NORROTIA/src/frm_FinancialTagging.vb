Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Security.Principal
Imports System.Runtime.InteropServices
Imports WebControl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' Friend makes these controls reachable from anywhere in the same assembly, and WithEvents
    ''' lets methods attach to their events with Handles clauses. Assigning a new instance to one of
    ''' these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Search As System.Windows.Forms.Button
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This TreeGridView is the only tree-style grid declared here; the TreeGridColumn at Column5
    ''' is the column type that draws expand and collapse glyphs.
    ''' </summary>
    Friend WithEvents trv_Presentation As AdvancedDataGridView.TreeGridView
    Friend WithEvents ExpandAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_Load As System.Windows.Forms.Button
    Friend WithEvents AddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReplaceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentYearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviousYearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The BackgroundWorker runs its DoWork handler on a thread-pool thread, so that handler must
    ''' not touch controls directly. ProgressChanged and RunWorkerCompleted are raised on the UI
    ''' thread when RunWorkerAsync is called from it.
    ''' </summary>
    Friend WithEvents bkw_LoadDAta As System.ComponentModel.BackgroundWorker
    Friend WithEvents lbl_eqandliabPYear As System.Windows.Forms.Label
    Friend WithEvents lbl_eqandliabCYear As System.Windows.Forms.Label
    Friend WithEvents PleaseSpecifyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_autofill As System.Windows.Forms.Button
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_video As System.Windows.Forms.Button
    Friend WithEvents Column5 As AdvancedDataGridView.TreeGridColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "Variable Declartion"

    ''' <summary>
    ''' The data set and the business-layer objects are not created here. They stay Nothing until
    ''' assigned, so a member that runs before they are set gets a NullReferenceException.
    ''' </summary>
    Private dsMain As DataSet
    Private objPresentationBLL As W23ACBLL.Presentation_BLL
    Private objException As BrasatiaException.BrasatiaException
    Private objWordDocMasterBLL As W23ACBLL.WordDocMaster_BLL
    Private objFinancialTagBLL As W23ACBLL.FinancialTag_BLL
    Private objFootNotesBLL As W23ACBLL.FootNotes_BLL
    Private objAutofillDetailBLL As W23ACBLL.AutofillDetail_BLL


    ''' <summary>
    ''' Integers start at 0, Booleans at False, and uninitialized strings, data sets, lists and
    ''' hashtables at Nothing.
    ''' </summary>
    Private intValue1 As Integer
    Private intValue2 As Integer
    Private blnFlag1 As Boolean
    ''' <summary>
    ''' frmWait1 and frmWait2 are separate references of the same frm_wait type, so each can point
    ''' at its own instance.
    ''' </summary>
    Private frmWait1 As frm_wait
    Private blnFlag2 As Boolean
    Private intValue3 As Integer
    Private strValue1 As String
    Private strValue2 As String
    Private intValue4 As Integer
    Private dsData1 As DataSet
    Private dsData2 As DataSet
    Private dsData3 As DataSet
    Private intValue5 As Integer
    ''' <summary>
    ''' AfRw is the only public variable, so code outside the form can read or set it.
    ''' </summary>
    Public AfRw As Integer
    Private alList1 As ArrayList
    ''' <summary>
    ''' alList2 is created by its field initializer, which runs before InitializeComponent in the
    ''' constructor, so it already exists when the controls are built.
    ''' </summary>
    Private alList2 As ArrayList = New ArrayList()
    Private htTable1 As Hashtable
    ''' <summary>
    ''' strValue3 and strValue4 start as empty strings. strValue1 and strValue2 stay Nothing until
    ''' assigned.
    ''' </summary>
    Private strValue3 As String = ""
    Private strValue4 As String = ""
    Private blnFlag3 As Boolean
    Private blnFlag4 As Boolean
    ''' <summary>
    ''' The ToolTip is built by a field initializer and is not placed in the components container.
    ''' </summary>
    Private ttToolTip As ToolTip = New ToolTip()
    Private frmWait2 As frm_wait
    Private intValue6 As Integer
    ''' <summary>
    ''' These Hashtables are non-generic, so keys and values are stored as Object and reads need a
    ''' cast. Each one is Nothing until assigned.
    ''' </summary>
    Private htTable2 As Hashtable
    Private htTable3 As Hashtable
    Private htTable4 As Hashtable
    Private htTable5 As Hashtable
    Private htTable6 As Hashtable
    Private htTable7 As Hashtable
    Private intValue7 As Integer
    Private intValue8 As Integer
    Private blnFlag5 As Boolean
    Private blnFlag6 As Boolean
    Private alList3 As ArrayList
    Private blnFlag7 As Boolean
    Private blnFlag8 As Boolean
    Private intValue9 As Integer
    Private intValue10 As Integer
    Private htTable8 As Hashtable
    Private alList4 As ArrayList
    Private intValue11 As Integer
    Private intValue12 As Integer
    Private intValue13 As Integer
    Private dsData4 As DataSet
    Private intValue14 As Integer
    ''' <summary>
    ''' dlgResult starts at DialogResult.None, the enum's zero value.
    ''' </summary>
    Private dlgResult As DialogResult


#End Region

    ''' <summary>
    ''' InitializeComponent creates the controls and assigns them to the WithEvents fields. Any code
    ''' that touches a control must therefore come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base cleanup run even when disposing the container throws.
        Try
            ' components is checked for Nothing because no container may have been created.
            ' AndAlso skips that check when the call comes from a finalizer, where disposing is
            ' False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form disposal releases the window handle and child controls, so it must run
            ' on both paths.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
