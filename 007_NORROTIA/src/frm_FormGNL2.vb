Imports W23ACBLL
Imports System.Math
Imports WebControl


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_FormGNL2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These controls are declared WithEvents so that Handles clauses in the partial class can bind
    ''' to their events. Each one is Nothing until the designer's InitializeComponent assigns it, so
    ''' no member should touch a control before the constructor has run.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents grpBox_DocBeingFiled As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These WebRadioButtons are declared one by one, so the chosen document type has to be found
    ''' by checking each button. No single field on the form stores the selection.
    ''' </summary>
    Friend WithEvents rdb_Circular As WebControl.WebRadioButton
    Friend WithEvents rdb_RecrdOfPrvtPlcmnt As WebControl.WebRadioButton
    Friend WithEvents rdb_PrvtPlacement As WebControl.WebRadioButton
    Friend WithEvents rdb_Prospectus As WebControl.WebRadioButton
    Friend WithEvents rdb_InfoMemo As WebControl.WebRadioButton
    Friend WithEvents lbl_DocBeingFiled As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents cmb_DigiSignBy As WebControl.WebCombo
    Friend WithEvents lbl_DigiSignedBy As System.Windows.Forms.Label
    Friend WithEvents lbl_Dated As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents btn_GeneratePDF As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_Others As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' The numbered form options sit beside rdb_Others, and txt_Others is declared separately from
    ''' them. Any free-text value for the Others option lives in that text box, not in these radio
    ''' buttons.
    ''' </summary>
    Friend WithEvents rdb_Form159 As WebControl.WebRadioButton
    Friend WithEvents rdb_Form157 As WebControl.WebRadioButton
    Friend WithEvents rdb_Form158 As WebControl.WebRadioButton
    Friend WithEvents rdb_Form156 As WebControl.WebRadioButton
    Friend WithEvents rdb_Form154 As WebControl.WebRadioButton
    Friend WithEvents rdb_Form153 As WebControl.WebRadioButton
    Friend WithEvents rdb_Others As WebControl.WebRadioButton
    Friend WithEvents rdb_Form152 As WebControl.WebRadioButton
    Friend WithEvents rdb_Form149 As WebControl.WebRadioButton
    Friend WithEvents rdb_DeclrtnOfSolvency As WebControl.WebRadioButton
    Friend WithEvents rdb_CircularAdvrtsmnt As WebControl.WebRadioButton
    Friend WithEvents rdb_ReturnOfDeposits As WebControl.WebRadioButton
    Friend WithEvents txt_Section As WebControl.WebTextBox
    Friend WithEvents lbl_Section As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker always holds a DateTime value, so an empty or unset date cannot be read
    ''' from one of these fields. Code that reads Value always gets a date, even if the user never
    ''' changed it.
    ''' </summary>
    Friend WithEvents dtp_DateOfFilingMGT14 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_DateOfPassingReso As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_SRNOfMGT14 As WebControl.WebTextBox
    Friend WithEvents lbl_DateOfFilingMGT14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbl_DateOfPassingReso As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbl_SRNOfMGT14 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_Others As WebControl.WebTextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents dtp_DateOfEvent As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lbl_DateOfEvent As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txt_DtlsOfDocs As WebControl.WebTextBox
    Friend WithEvents lbl_DtlsOfDocs As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents dtp_Date_To As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_Date_From As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Date_To As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lbl_Date_From As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents dtp_Dated As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' The ADT1 group declares its own signatory combo and dated picker. cmb_DigiSignBy_ADT1 and
    ''' dtp_Dated_ADT1 are different objects from cmb_DigiSignBy and dtp_Dated, so reading or
    ''' setting one pair never changes the other.
    ''' </summary>
    Friend WithEvents grpBox_ADT1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cmb_DigiSignBy_ADT1 As WebControl.WebCombo
    Friend WithEvents lbl_DigiSignBy_ADT1 As System.Windows.Forms.Label
    Friend WithEvents dtp_Dated_ADT1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Dated_ADT1 As System.Windows.Forms.Label
    Friend WithEvents txt_ResoNum As WebControl.WebTextBox
    Friend WithEvents lbl_ResoNum As System.Windows.Forms.Label
    Friend WithEvents dtp_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Date As System.Windows.Forms.Label
    Friend WithEvents txt_Place As WebControl.WebTextBox
    Friend WithEvents lbl_Place As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dtp_DateOfMeeting As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_DateOfMeeting As System.Windows.Forms.Label
    Friend WithEvents cmb_NameOfAuditor As WebControl.WebCombo
    Friend WithEvents lbl_NameOfAuditor As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so it must not read or write any of the controls above.
    ''' Results go back to the form through RunWorkerCompleted or ProgressChanged, which run on the
    ''' thread that started the worker when that thread is the UI thread.
    ''' </summary>
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    Friend WithEvents btn_UplTemp As System.Windows.Forms.Button

    ''' <summary>
    ''' Fields declared with Dim at class level are Private to this form and keep their values
    ''' across event handlers for the form's whole lifetime.
    ''' </summary>
    Dim wait As frm_wait
    Dim FormGnl2_BLL As FormGNL2_BLL
    Dim BrasatiaExcept As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' This is a String, so it starts as Nothing rather than an empty string. A check for no ID
    ''' needs to handle Nothing, for example with String.IsNullOrEmpty.
    ''' </summary>
    Dim STR_FormGnl2_ID As String
    ''' <summary>
    ''' The field starts at 0, which is none of the listed section codes.
    ''' </summary>
    Dim INT_For_completed As Integer '1 for literal data 2 for Other details 3 for ADT1Forms
    ''' <summary>
    ''' dsGnl2 and dsForm23B start as Nothing, so any code that reads their Tables before they are
    ''' assigned will throw NullReferenceException.
    ''' </summary>
    Dim dsGnl2 As DataSet
    ''' <summary>
    ''' dsaddress and dsFrmAuditr are created when the form is constructed, so they are never
    ''' Nothing. They start with no tables, though, so indexing Tables(0) before they are filled
    ''' still fails.
    ''' </summary>
    Dim dsaddress As DataSet = New Data.DataSet
    Dim ActiveYearId As Integer
    Dim company_id As Integer
    ''' <summary>
    ''' The field starts at 0, which is also the index of the first row.
    ''' </summary>
    Dim iRowPosition As Integer
    Dim dsForm23B As DataSet
    Dim Form23B_BLL As Form23B_BLL
    Dim dsFrmAuditr As DataSet = New Data.DataSet

    ''' <summary>
    ''' Only builds the controls; no data is loaded here, so ActiveYearId, company_id and
    ''' iRowPosition stay 0 and STR_FormGnl2_ID stays Nothing until something assigns them after
    ''' construction.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form disposal always runs, even if disposing the
        ' component container throws.
        Try
            ' disposing is False when the finalizer calls this method, and managed objects must
            ' not be touched then. Because of that, components is released only on an explicit
            ' Dispose.
            If disposing Then
                ' The designer may leave components unassigned when no component needs it, so it
                ' can be Nothing here.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
