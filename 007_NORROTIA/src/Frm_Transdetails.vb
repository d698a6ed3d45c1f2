Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlClient
Imports BrasatiaException
Imports W23ACBLL
Imports WebControl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Transdetails
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The controls are declared WithEvents so that handler methods can attach to their events
    ''' through Handles clauses. Friend access lets other code in the same assembly reach them
    ''' directly. Each one stays Nothing until InitializeComponent creates it.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Shheld As WebControl.WebTextBox
    Friend WithEvents txt_Sharete As WebControl.WebTextBox
    Friend WithEvents lbl_Namehol As System.Windows.Forms.Label
    Friend WithEvents lbl_modesh As System.Windows.Forms.Label
    Friend WithEvents lbl_dateTrns As System.Windows.Forms.Label
    Friend WithEvents lbl_CtShare As System.Windows.Forms.Label
    ''' <summary>
    ''' WebCombo and WebTextBox come from the WebControl library rather than from Windows Forms, so
    ''' their members follow that library's API.
    ''' </summary>
    Friend WithEvents cmb_CategoryOfShare As WebControl.WebCombo
    Friend WithEvents lbl_NoShare As System.Windows.Forms.Label
    Friend WithEvents lbl_Shreheld As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Cmb_CtNm As WebControl.WebCombo
    Friend WithEvents Txt_disto As WebControl.WebTextBox
    Friend WithEvents lbl_disNoto As System.Windows.Forms.Label
    Friend WithEvents lbl_disNofrom As System.Windows.Forms.Label
    Friend WithEvents dtp_trnsDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents dt_transfree As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_share As WebControl.WebTextBox
    Friend WithEvents dt_change As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_certif As WebControl.WebTextBox
    Friend WithEvents txt_trnsMode As WebControl.WebTextBox
    Friend WithEvents lbl_mode As System.Windows.Forms.Label
    Friend WithEvents lbl_dtchange As System.Windows.Forms.Label
    Friend WithEvents lbl_certficateNo As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareTrans As System.Windows.Forms.Label
    Friend WithEvents txt_shareparchage As WebControl.WebTextBox
    Friend WithEvents lbl_modeshare As System.Windows.Forms.Label
    Friend WithEvents lbl_datetrsfree As System.Windows.Forms.Label
    Friend WithEvents lbl_trnsctshar As System.Windows.Forms.Label
    Friend WithEvents cmd_trnsctshar As WebControl.WebCombo
    Friend WithEvents lbl_shreparch As System.Windows.Forms.Label
    Friend WithEvents cmb_Nmaeholder As WebControl.WebCombo
    Friend WithEvents lbl_Nameholder As System.Windows.Forms.Label
    Friend WithEvents lbl_member As System.Windows.Forms.Label
    Friend WithEvents GpBox_Applicant_NewOrExisting As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_ApplicantExisting As WebControl.WebRadioButton
    Friend WithEvents rdb_ApplicantNew As WebControl.WebRadioButton
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents cmd_disNo As WebControl.WebCombo
    ''' <summary>
    ''' A BackgroundWorker runs its DoWork handler on a thread-pool thread. Any control updates
    ''' belong in its ProgressChanged or RunWorkerCompleted handlers, which run back on the UI
    ''' thread.
    ''' </summary>
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    Friend WithEvents Txt_Mode As WebControl.WebTextBox
    Friend WithEvents Txt_trnsfreemode As WebControl.WebTextBox
    Friend WithEvents Txt_transfer As WebControl.WebTextBox
    Friend WithEvents lbltransfer As System.Windows.Forms.Label
    Friend WithEvents dtt_regiss As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_registration As System.Windows.Forms.Label
    Friend WithEvents Txt_consi As WebControl.WebTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dt_commet As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_commmet As System.Windows.Forms.Label
    Friend WithEvents Txt_Amt As WebControl.WebTextBox
    Friend WithEvents lbl_amt As System.Windows.Forms.Label
    Friend WithEvents btn_trans As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button

    ''' <summary>
    ''' These business-layer objects are only declared here. Each one is Nothing until code
    ''' elsewhere in the class assigns it, so calling a member first raises a
    ''' NullReferenceException.
    ''' </summary>
    Private objException As BrasatiaException.BrasatiaException
    Private objAuthCapital As W23ACBLL.AuthCapital_BLL
    Private objApplicantMas As W23ACBLL.ApplicantMas_BLL
    ''' <summary>
    ''' A single As clause gives all six names the type DataSet. Each starts as Nothing until
    ''' something fills it.
    ''' </summary>
    Private dsData1, dsData2, dsData3, dsData4, dsData5, dsData6 As DataSet
    Private objShareLedgerFolio As ShareLedgerFolio_BLL
    Private objTransferShare As Transfershare_BLL
    Private intValue As Integer
    ''' <summary>
    ''' The colon joins two declarations on one line: an integer initialised from a call, and
    ''' dsData7, another DataSet that starts as Nothing. Field initialisers like this one run inside
    ''' the constructor before InitializeComponent, so they cannot read any control.
    ''' </summary>
    Private intValue1 As Integer = A.j.re(533800) : Private dsData7 As DataSet
    Private intValue2 As Integer = A.j.re(533804)
    Private intValue3 As Integer = A.j.re(533808)
    ''' <summary>
    ''' The running amount starts at zero, so reading it before any assignment gives 0 rather than
    ''' an error.
    ''' </summary>
    Private decAmount As Decimal = 0
    Private intValue4 As Integer = A.j.re(533812)

    ''' <summary>
    ''' InitializeComponent must run first, because it creates every control field declared above.
    ''' Code placed after it can safely set control properties or wire events.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally ensures the base class always disposes its window handle and resources,
        ' even if disposing the components container throws.
        Try
            ' The components container is disposed only on an explicit Dispose call (disposing is
            ' True), not during finalisation, and only if it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
