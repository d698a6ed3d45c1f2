Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports W23ACBLL
Imports BrasatiaException
Imports System.Resources
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormADT_1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The WithEvents declarations let event handlers in this class bind to these controls through
    ''' Handles clauses, and assigning a new object to such a field moves those handlers onto the
    ''' new object.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents btn_GeneratePDF As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    ''' <summary>
    ''' The BackgroundWorker runs its DoWork handler on a thread-pool thread. When the worker is
    ''' started from the UI thread, its progress and completion events are raised back on the UI
    ''' thread, so only those handlers may touch the form's controls.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmb_DigiSignBy As WebControl.WebCombo
    Friend WithEvents Txt_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_DigiSignBy As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lbl_Dated As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl_ResoNo As System.Windows.Forms.Label
    Friend WithEvents txt_ResoNo As WebControl.WebTextBox
    Friend WithEvents lbl_Verification As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Txt_Resions As WebControl.WebTextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lblResions As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Radio buttons are exclusive only among siblings in the same container. Each Yes/No pair
    ''' therefore stays independent of the other pairs only while it sits inside its own group box.
    ''' </summary>
    Friend WithEvents reb_jointAddress As System.Windows.Forms.RadioButton
    Friend WithEvents rubjointAuditor As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_Mentation As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_subNo As System.Windows.Forms.RadioButton
    Friend WithEvents rb_subYes As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_Membership As System.Windows.Forms.Label
    Friend WithEvents Txt_Membership As WebControl.WebTextBox
    Friend WithEvents grup_Auditor As System.Windows.Forms.GroupBox
    Friend WithEvents reb_casualvancy_No As System.Windows.Forms.RadioButton
    Friend WithEvents rubcasualvancy As System.Windows.Forms.RadioButton
    Friend WithEvents grup_IN_Aud As System.Windows.Forms.GroupBox
    Friend WithEvents Reb_Auditorfrm_NO As System.Windows.Forms.RadioButton
    Friend WithEvents rub_perrson As System.Windows.Forms.RadioButton
    Friend WithEvents lblperson As System.Windows.Forms.Label
    Friend WithEvents lblSrn As System.Windows.Forms.Label
    Friend WithEvents lblcasualvancy As System.Windows.Forms.Label
    Friend WithEvents TxtSRNK As WebControl.WebTextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' The grid's columns run from a check-box column through the two appointment-date calendar
    ''' columns to the trailing text columns. CmbAuditorName is a text column, not a combo column.
    ''' </summary>
    Friend WithEvents grd_AuditorDetails As GenericDataGridView.GenericDataGridView
    Friend WithEvents txt_auditorApp As WebControl.WebTextBox
    Friend WithEvents lbldateAgm As System.Windows.Forms.Label
    Friend WithEvents Dateappontment As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_Dated As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDateAppointment As System.Windows.Forms.Label
    Friend WithEvents lblNoAuditor As System.Windows.Forms.Label
    Friend WithEvents lbljointAuditor As System.Windows.Forms.Label
    Friend WithEvents lblAgm As System.Windows.Forms.Label
    Friend WithEvents lbl_ChangeInIndusAct As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Reb_AGM_No As System.Windows.Forms.RadioButton
    Friend WithEvents rub_AGM As System.Windows.Forms.RadioButton
    Friend WithEvents dtpTxtmentation As System.Windows.Forms.DateTimePicker
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CmbAuditorName As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' AudApoinmentFrom and AudApoinmentTo are declared without WithEvents, so no Handles clause
    ''' can attach to their events.
    ''' </summary>
    Friend AudApoinmentFrom As WebControlCS.GroupDataGridView.CalendarColumn
    Friend AudApoinmentTo As WebControlCS.GroupDataGridView.CalendarColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A DataGridView combo-box column raises the grid's DataError event when a cell holds a value
    ''' that is not in the column's Items or data source.
    ''' </summary>
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewComboBoxColumn
    ''' <summary>
    ''' Clicks on a button column arrive through the grid's CellContentClick or CellClick events,
    ''' not through a Click event of the column.
    ''' </summary>
    Friend WithEvents btn_DetallsAuditors As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_Attach As System.Windows.Forms.Button
    Friend WithEvents btn_UplTemp As System.Windows.Forms.Button

    Private waitForm As frm_wait
    Private intValue1 As Integer
    Private intValue2 As Integer
    Private dsData1 As DataSet
    Private dsData2 As DataSet
    Private intValue3 As Integer
    ''' <summary>
    ''' The initializer runs each time the form is constructed, before the body of New calls
    ''' InitializeComponent. The call therefore runs before any control exists.
    ''' </summary>
    Private intValue4 As Integer = A.j.re(383368)
    ''' <summary>
    ''' These lists and the dictionary start as Nothing. Each must be assigned before it is read, or
    ''' a NullReferenceException follows.
    ''' </summary>
    Private list1 As ArrayList
    Private list2 As ArrayList
    Private list3 As ArrayList
    Private list4 As ArrayList
    Private dictValues As Dictionary(Of Integer, String)
    ''' <summary>
    ''' The business-layer object is also Nothing until some code assigns it.
    ''' </summary>
    Private objBLL As FormADT1_BLL
    Private objException As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' InitializeComponent creates and lays out every control declared above. Code that reads or
    ''' sets a control must run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form's Dispose still runs if disposing the component
        ' container throws.
        Try
            ' When disposing is False, the call comes from the finalizer, so managed components
            ' are left alone. components can also be Nothing when the form holds no non-control
            ' components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call releases the form's window handle and its child controls in both the
            ' disposing and finalizer paths.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
