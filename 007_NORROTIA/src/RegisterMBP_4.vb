Imports W23ACBLL
Imports WinHTMLEditorControl
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegisterMBP_4
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form disposal below always runs, even when disposing
        ' the component container throws an exception.
        Try
            ' The container is released only on an explicit Dispose, when disposing is True. On
            ' the finalizer path disposing is False, and other managed objects may already be
            ' finalized. The Nothing check guards against the container never having been created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents on these fields lets handler methods bind to them with Handles clauses. Assigning
    ''' a new object to such a field moves those bindings to the new object.
    ''' </summary>
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtp_Dated As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtp_from As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn_ExcelView As System.Windows.Forms.Button
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents grd__reg_FormCHG4 As GenericDataGridView.GenericDataGridView
    Friend WithEvents grd__reg_FormCHG42 As GenericDataGridView.GenericDataGridView
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so its handler must not touch form controls directly.
    ''' ProgressChanged and RunWorkerCompleted are raised back on the UI thread when the worker is
    ''' started from it.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InsertRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Calendar is declared without WithEvents, so no Handles clause can bind to its events. Its
    ''' type is the CalendarColumn nested inside GenericDataGridView.
    ''' </summary>
    Friend Calendar As GenericDataGridView.GenericDataGridView.CalendarColumn
    Friend WithEvents CalendarColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Despite its name, this is a text box column. The next field is a button column and the one
    ''' after it is a combo box column. Rely on the declared type, not the name, when working with
    ''' these cells.
    ''' </summary>
    Friend WithEvents DataGridViewButtonColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DataGridViewButtonColumn2 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This field is a button column, as is DataGridViewTextBoxColumn15, so clicks in its cells
    ''' raise the grid's cell-content-click event rather than opening an editor.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' CmbAuditorName is declared as a plain text box column, not a combo box column, so its cells
    ''' accept free text.
    ''' </summary>
    Friend WithEvents CmbAuditorName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Repayableafter As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' dsData, objBLL and frmWaitForm start as Nothing. Each must be assigned before use, or member
    ''' access on it throws a NullReferenceException.
    ''' </summary>
    Private dsData As DataSet
    Private objBLL As W23ACBLL.MBP_4_BLL
    Private frmWaitForm As frm_wait
    Dim intIndex As Integer

    ''' <summary>
    ''' This initializer runs on every construction, after MyBase.New and before
    ''' InitializeComponent, so the value is set before any designer setup.
    ''' </summary>
    Dim intCode As Integer = A.j.re(615528)
    Dim objBrasatiaException As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' In VB.NET this declaration makes both intRow and intColumn Integer, and each starts at 0.
    ''' </summary>
    Dim intRow, intColumn As Integer

    ''' <summary>
    ''' Instance field initializers run between MyBase.New and InitializeComponent. Control fields
    ''' stay Nothing until they are assigned, so constructor code that uses them must come after
    ''' InitializeComponent.
    ''' </summary>
    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
