Imports AxWMPLib
Imports UIComponents
Imports System.Data
Imports AdvancedDataGridView
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' These controls are declared WithEvents, so any method on this class with a Handles clause
    ''' naming one of them binds to its events as soon as the field is assigned, which happens when
    ''' the constructor calls InitializeComponent.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Search As System.Windows.Forms.Button
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents trv_Presentation As AdvancedDataGridView.TreeGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ExpandAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Load As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReplaceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentYearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviousYearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A BackgroundWorker runs its DoWork handler on a thread-pool thread, so controls must only be
    ''' touched from its ProgressChanged or RunWorkerCompleted handlers, which the worker raises
    ''' back on the thread that started it.
    ''' </summary>
    Friend WithEvents bkw_LoadDAta As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_eqandliabPYear As System.Windows.Forms.Label
    Friend WithEvents lbl_eqandliabCYear As System.Windows.Forms.Label
    Friend WithEvents PleaseSpecifyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents btn_autofill As System.Windows.Forms.Button
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_video As System.Windows.Forms.Button
    Friend WithEvents Column5 As AdvancedDataGridView.TreeGridColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EditTaggingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentYearToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviousYearToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_exls As System.Windows.Forms.Button
    Friend WithEvents btn_pvs As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label

    ''Private Variable
    Private mds_ds As DataSet
    ''' <summary>
    ''' The business-layer helpers start as Nothing and must be assigned before any member is called
    ''' on them.
    ''' </summary>
    Private mbl_Presentation As W23ACBLL.Presentation_BLL
    Private mexp_BrasatiaException As BrasatiaException.BrasatiaException
    Private mbl_WordDocMaster As W23ACBLL.WordDocMaster_BLL

    Private mbl_FinancialTag As W23ACBLL.FinancialTag_BLL
    Private mbl_Footnotes As W23ACBLL.FootNotes_BLL
    Private mbl_AutofillDetail As W23ACBLL.AutofillDetail_BLL
    Private mint_RowIndex As Integer
    Private mint_ColumnIndex As Integer
    ''' <summary>
    ''' Field initializers run each time a form is constructed, before the constructor body and its
    ''' InitializeComponent call, so this value is fixed for the life of the form; CBool throws if
    ''' the stored reference cannot be converted to Boolean.
    ''' </summary>
    Private mbol_ParaModify As Boolean = CBool(ModuleReference.GetReference(1110))
    Private mbol_Loading As Boolean
    ''' <summary>
    ''' Entity and base currency are read once per form instance like the flag above, so a change to
    ''' these references only shows in a newly opened form.
    ''' </summary>
    Private mint_EntityID As Integer = ModuleReference.GetReference(1114)
    Private mstr_BaseCurreny As String = ModuleReference.GetReference(1118)
    Private mstr_SelectedText As String
    Private mint_WorkingPeriodID As Integer
    Private mds_RowMaster As DataSet
    Private mds_financialyear As DataSet
    Private mds_entityunit As DataSet
    Private mds_currency As DataSet
    Private mint_SelectedTagMstRowID As Integer
    ''' <summary>
    ''' Public, so code outside the form can read or set it directly.
    ''' </summary>
    Public AfRw As Integer
    ''' <summary>
    ''' Unlike the description list below, this list starts as Nothing and needs a New ArrayList
    ''' before Add is called.
    ''' </summary>
    Private mal_msgid As ArrayList
    Private mal_msgDescription As ArrayList = New ArrayList
    Private mcol_Hashtable As Hashtable
    ''' <summary>
    ''' Dim at class level declares a Private field, so these behave like the Private fields around
    ''' them; both start as an empty string rather than Nothing.
    ''' </summary>
    Dim mstr_ReportTitle As String = ""
    Dim mstr_ReportDT As String = ""
    Private mbol_Close As Boolean
    Private mbol_Cyear As Boolean
    ''' <summary>
    ''' Created here with no container, so it is not among the components disposed in Dispose.
    ''' </summary>
    Private mtooltp As ToolTip = New ToolTip
    Private mfrm_Wait As frm_wait
    Private middentdelt As Integer
    Private mh_PYno As Hashtable
    Private mh_Unit As Hashtable
    Private mh_Tagtxn As Hashtable
    Private mh_PYrtxn As Hashtable
    Private mh_PYContxn As Hashtable
    Private mh_PYUnittxn As Hashtable
    Private retcol As Integer
    Private retrow As Integer
    Dim mflg_CellValueChanged As Boolean
    Dim mbol_TagExessXbrl As Boolean
    Private mal_SelectedRows As ArrayList
    Dim mbol_CurrentFinalise As Boolean
    Dim mbol_PreviousFinalise As Boolean
    ''' <summary>
    ''' Both rounding digit counts come from references read at construction, which holds them
    ''' constant while the form is open.
    ''' </summary>
    Dim mint_FiledigitRoundOFF As Integer = ModuleReference.GetReference(1122)
    Dim mint_CurDigitRoundOFF As Integer = ModuleReference.GetReference(1126)
    Private mh_PYTagtxn As Hashtable
    Private mal_DeleteList As ArrayList
    ''' <summary>
    ''' One Dim declares all three as Integer, each starting at zero.
    ''' </summary>
    Dim cnt_bal, cnt_der, OnFld As Integer
    Dim dtnre As DataSet
    Dim RowCount As Integer
    Private mdlg_Result As DialogResult

    ''' <summary>
    ''' By the time this body runs the field initializers above have already read their references,
    ''' and InitializeComponent then creates and wires the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from the finalizer, so managed components are
            ' left alone and only the base class cleanup runs.
            If disposing Then
                ' components stays Nothing unless something assigns it a container, so the check
                ' avoids a NullReferenceException.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' Passing disposing through lets the base Form release its window handle and child
            ' controls in the same mode as this call.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
