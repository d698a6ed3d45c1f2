Imports System.Data.SqlClient
Imports W23ACBLL.Form_DPT3_BLL
Imports BrasatiaException.BrasatiaException
Imports W23ACEntity.FormDPT3_Entity
Imports W23ACBLL
Imports System.ComponentModel
Imports WebUtilCs.DBAccess
Imports WebControl.WebTextBox
Imports WebControl.WebCombo
Imports RegistrationCommn
Imports System.Data

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FORMDPT_3
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declaring the controls Friend lets other code in the same assembly reach them, and
    ''' WithEvents lets methods attach to their events through Handles clauses. Each field holds
    ''' Nothing until it is assigned. Assigning a new instance moves the Handles wiring from the old
    ''' object to the new one.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents lbl_frm_no As System.Windows.Forms.Label
    Friend WithEvents lbl_sectioc_pursuant As System.Windows.Forms.Label
    ''' <summary>
    ''' The tab pages below can hold controls of their own. A control that sits on a page the user
    ''' has not opened still exists and keeps its value.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents lblObjectcompany As System.Windows.Forms.Label
    Friend WithEvents txt_objectCompany As WebControl.WebTextBox
    Friend WithEvents lbl_Dateofissue As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_Expiry As System.Windows.Forms.Label
    Friend WithEvents lblAdvirtisementDate As System.Windows.Forms.Label
    ''' <summary>
    ''' Together with the two boxes that follow, these boxes hold deposit amounts as text. Any sum
    ''' or comparison needs the text parsed into a number first, and empty text has to be handled
    ''' before parsing.
    ''' </summary>
    Friend WithEvents Txt_AmountDeposit As WebControl.WebTextBox
    Friend WithEvents lbl_AmountDeposit As System.Windows.Forms.Label
    Friend WithEvents Txt_amountDer As WebControl.WebTextBox
    Friend WithEvents lbl_Amount_deposit As System.Windows.Forms.Label
    Friend WithEvents txt_AmountMaturing As WebControl.WebTextBox
    Friend WithEvents Txt_liquidAsseset As WebControl.WebTextBox
    Friend WithEvents lbl_liquidAsset As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lvlAmount As System.Windows.Forms.Label
    Friend WithEvents lbl_scheduleBank As System.Windows.Forms.Label
    Friend WithEvents lbl_central As System.Windows.Forms.Label
    Friend WithEvents Txt_Schedule_Amount As WebControl.WebTextBox
    Friend WithEvents text_AmountFaceValue As WebControl.WebTextBox
    Friend WithEvents lbl_FaceValue As System.Windows.Forms.Label
    Friend WithEvents Txt_MarketValue As WebControl.WebTextBox
    Friend WithEvents lbl_MarketValue As System.Windows.Forms.Label
    Friend WithEvents lblMarket As System.Windows.Forms.Label
    Friend WithEvents Lbl_securitesFaceValue As System.Windows.Forms.Label
    Friend WithEvents Txt_AmountValue As WebControl.WebTextBox
    Friend WithEvents Txt_SecFacevalue As WebControl.WebTextBox
    Friend WithEvents lbl_trust As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Txt_Insure As WebControl.WebTextBox
    Friend WithEvents lbl_InsureName As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker's Value is a DateTime and can never be Nothing, so this date always reads
    ''' as some date. The date is only distinguishable as blank if ShowCheckBox is on and Checked is
    ''' tested.
    ''' </summary>
    Friend WithEvents dtp_Insurance As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Insurance As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents lbl_AmountMaturing As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Txt_MaximumCalling As WebControl.WebTextBox
    Friend WithEvents lblMaximumcalling As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents lblPremumPaid As System.Windows.Forms.Label
    Friend WithEvents Txt_Prepayble As WebControl.WebTextBox
    Friend WithEvents lbl_PremiumPayble As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents lbl_valueProparty As System.Windows.Forms.Label
    Friend WithEvents lbl_ParticularParpartyoth As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Txt_Trastee As WebControl.WebTextBox
    Friend WithEvents lvl_Tarstee As System.Windows.Forms.Label
    ''' <summary>
    ''' Like the other pickers in this form, this one always yields a DateTime through Value.
    ''' </summary>
    Friend WithEvents dtp_dateEntering As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDateEntering As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents lbl_Sign As System.Windows.Forms.Label
    ''' <summary>
    ''' Dtp_MainDate and Txt_Place hold the signing date and place of the return, so both are read
    ''' whenever the return is built.
    ''' </summary>
    Friend WithEvents Dtp_MainDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblMain_Date As System.Windows.Forms.Label
    Friend WithEvents lbl_Place As System.Windows.Forms.Label
    ''' <summary>
    ''' The combo's type comes from the WebControl library, so its selection is read through that
    ''' type's own members.
    ''' </summary>
    Friend WithEvents cmb_verifyd As WebControl.WebCombo
    Friend WithEvents Txt_Place As WebControl.WebTextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_duringDeposit As WebControl.WebTextBox
    Friend WithEvents lblBal_total As System.Windows.Forms.Label
    Friend WithEvents lbl_duringDeposit As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Txt_Unsucured As WebControl.WebTextBox
    Friend WithEvents lblUnsecured As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    ''' <summary>
    ''' Txt_Secureddeposit and Txt_Unsucured are kept in separate boxes, so any total of the two has
    ''' to be computed from both.
    ''' </summary>
    Friend WithEvents Txt_Secureddeposit As WebControl.WebTextBox
    Friend WithEvents lbl_SecuredDeposit As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lblNewdeposit As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Txt_ExtingDeposit As WebControl.WebTextBox
    Friend WithEvents lbl_ExistingDeposit As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Txt_govt_company As WebControl.WebTextBox
    Friend WithEvents lbl_govt_company As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' Txt_NetWorth sits beside the boxes for paid-up capital, free reserves, accumulated figures
    ''' and deferred or unprovided amounts that appear in GroupBox1 nearby.
    ''' </summary>
    Friend WithEvents Txt_NetWorth As WebControl.WebTextBox
    Friend WithEvents Lbl_NetWorth As System.Windows.Forms.Label
    Friend WithEvents Txt_premiralyExpanse As WebControl.WebTextBox
    Friend WithEvents lbl_other As System.Windows.Forms.Label
    Friend WithEvents Txt_Deffered As WebControl.WebTextBox
    Friend WithEvents lbl_premiralyExpanse As System.Windows.Forms.Label
    Friend WithEvents Txt_Unprovided As WebControl.WebTextBox
    Friend WithEvents lbl_Unprovided As System.Windows.Forms.Label
    Friend WithEvents Txt_other As WebControl.WebTextBox
    Friend WithEvents lbl_balancedeffered As System.Windows.Forms.Label
    Friend WithEvents Txt_Accummlated As WebControl.WebTextBox
    Friend WithEvents lbl_Accummlated As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Txt_freeReverse As WebControl.WebTextBox
    Friend WithEvents Lbl_freeReverse As System.Windows.Forms.Label
    Friend WithEvents Txt_PaidUp As WebControl.WebTextBox
    Friend WithEvents lbl_PaidUp As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so it must not touch these controls directly.
    ''' ProgressChanged and RunWorkerCompleted are raised on the UI thread when the worker is
    ''' started from it. Calling RunWorkerAsync while IsBusy is True throws
    ''' InvalidOperationException.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' The menu only opens over a control whose ContextMenuStrip property points at it.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblrepaid As System.Windows.Forms.Label
    Friend WithEvents TextNew As WebControl.WebTextBox
    Friend WithEvents Txt_year As WebControl.WebTextBox
    Friend WithEvents lbl_fol_year As System.Windows.Forms.Label
    Friend WithEvents Txt_parpartyoth As WebControl.WebTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Txt_valueProparty As WebControl.WebTextBox
    ''' <summary>
    ''' The PDF, save, close and template buttons respond only through Click handlers attached to
    ''' these WithEvents fields.
    ''' </summary>
    Friend WithEvents btn_GeneratePDF As System.Windows.Forms.Button
    Friend WithEvents TxtResNo As WebControl.WebTextBox
    Friend WithEvents lblResNo As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' dtp_PaidUpTo holds the paid-up-to date as a DateTime, with no text parsing involved.
    ''' </summary>
    Friend WithEvents dtp_PaidUpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_total As WebControl.WebTextBox
    Friend WithEvents dtp_Advertisement As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_Expary As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Despite the Txt_ prefix, this field is a DateTimePicker, so its date comes from Value rather
    ''' than from a parsed string.
    ''' </summary>
    Friend WithEvents Txt_Dateofissue As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents btn_UplTemp As System.Windows.Forms.Button

    ''' <summary>
    ''' Anything added to this constructor that uses a control belongs after this call, because
    ''' before it the control fields hold Nothing and any member access on them throws
    ''' NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
#Region "Variable Declaration"

    ''' <summary>
    ''' Dim at class level makes this and the following fields Private to the form. Reference fields
    ''' start as Nothing and Integer fields start at 0 until code sets them.
    ''' </summary>
    Dim frm As frm_wait
    ''' <summary>
    ''' val and pd_val start at 0.
    ''' </summary>
    Dim val As Integer
    Dim pd_val As Integer

    ''' <summary>
    ''' In VB one As clause covers every name in the list, so both ObjDataset_Main and
    ''' ObjDataset_Annexure_sub are DataSet. Both stay Nothing until assigned, so reading a table
    ''' from either one before that throws.
    ''' </summary>
    Dim ObjDataset_Main,
        ObjDataset_Annexure_sub As DataSet
    ''' <summary>
    ''' Site_Code defaults to 0, so code that reads it before any assignment sees 0 rather than an
    ''' error.
    ''' </summary>
    Dim Site_Code As Integer
    ''' <summary>
    ''' The field initializer runs before the constructor body, so FORM_KEYID already holds 131364
    ''' when InitializeComponent executes. It is declared with Dim rather than Const, which means
    ''' code can still change it.
    ''' </summary>
    Dim FORM_KEYID As Integer = 131364
    ''' <summary>
    ''' ArrayList stores its items as Object, so each item read back has to be cast, and a wrong
    ''' cast fails only at run time.
    ''' </summary>
    Dim ObjArrList As ArrayList
    ''' <summary>
    ''' objDAL is only declared here. Any call through it needs an instance assigned first.
    ''' </summary>
    Dim objDAL As Form_DPT3_BLL
    ''' <summary>
    ''' This field is declared with a type from the imported BrasatiaException library and starts as
    ''' Nothing.
    ''' </summary>
    Dim objException As BrasatiaException.BrasatiaException


#End Region

    ''' <summary>
    ''' With Just My Code enabled, the debugger steps over this method instead of into it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base class dispose even if disposing the components throws.
        Try
            ' When disposing is False the call comes from finalization, where other managed
            ' objects may already be gone, so components is disposed only on an explicit Dispose.
            ' It is also skipped when components is Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Dispose releases the form's window handle and its child controls, and it
            ' has to run on every path through this method.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
