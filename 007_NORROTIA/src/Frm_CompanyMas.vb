<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_CompanyMas
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally guarantees that the base form still releases its window handle and child
        ' controls even if disposing the component container throws.
        Try
            ' disposing is True only when the call comes through Dispose rather than from the
            ' finalizer. components stays Nothing when the form holds no non-visual components
            ' that need it. Both checks must pass before the container is disposed.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs last so that the form's own components are released before the base class
            ' tears down the handle and the controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txt_displayname As WebControl.WebTextBox
    Friend WithEvents cmb_comptype As WebControl.WebCombo
    Friend WithEvents txt_CompanyPAN As WebControl.WebTextBox
    Friend WithEvents btn_prefill As System.Windows.Forms.Button
    Friend WithEvents txt_Confirm As WebControl.WebTextBox
    Friend WithEvents txt_Password As WebControl.WebTextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txt_Login As WebControl.WebTextBox
    Friend WithEvents txt_CIN As WebControl.WebTextBox
    Friend WithEvents txt_Name As WebControl.WebTextBox
    Friend WithEvents txt_GLN As WebControl.WebTextBox
    Friend WithEvents txt_Email As WebControl.WebTextBox
    Friend WithEvents cmb_state As WebControl.WebCombo
    Friend WithEvents cmb_country As WebControl.WebCombo
    Friend WithEvents txt_AddLine1 As WebControl.WebTextBox
    Friend WithEvents txt_AddLine2 As WebControl.WebTextBox
    Friend WithEvents txt_PinCode As WebControl.WebTextBox
    Friend WithEvents txt_City As WebControl.WebTextBox
    Friend WithEvents txt_EmailCorp As WebControl.WebTextBox
    Friend WithEvents cmb_stateCorp As WebControl.WebCombo
    Friend WithEvents cmb_countryCorp As WebControl.WebCombo
    Friend WithEvents txt_AddLine1Corp As WebControl.WebTextBox
    Friend WithEvents txt_AddLine2Corp As WebControl.WebTextBox
    Friend WithEvents txt_PinCodeCorp As WebControl.WebTextBox
    Friend WithEvents txt_CityCorp As WebControl.WebTextBox
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents txt_PrinBussPlace As WebControl.WebTextBox
    ''' <summary>
    ''' A BackgroundWorker runs its DoWork handler on a thread-pool thread. That handler must not
    ''' touch these controls directly. Results should be passed through e.Result and applied in
    ''' RunWorkerCompleted, which is raised on the UI thread when the worker was started from it.
    ''' </summary>
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' A RadioButton only switches off the RadioButtons that share its parent container. The
    ''' container holding this pair therefore decides which other options it excludes.
    ''' </summary>
    Friend WithEvents rb_HasNo As System.Windows.Forms.RadioButton
    Friend WithEvents rb_HasYes As System.Windows.Forms.RadioButton
    Friend WithEvents rb_subNo As System.Windows.Forms.RadioButton
    Friend WithEvents rb_subYes As System.Windows.Forms.RadioButton
    Friend WithEvents txt_subsidirycompNo As WebControl.WebTextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents rnb_NoschViapp As System.Windows.Forms.RadioButton
    Friend WithEvents rbnYes_schviapp As System.Windows.Forms.RadioButton
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like btn_prefill and btn_clear, this is a real Button. It raises Click, unlike
    ''' btn_ExtCompany and btn_Newcompany further down.
    ''' </summary>
    Friend WithEvents btn_import As System.Windows.Forms.Button
    Friend WithEvents btn_video As System.Windows.Forms.Button
    Friend WithEvents cmb_ROC As WebControl.WebCombo
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txt_SRN As WebControl.WebTextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    ''' <summary>
    ''' These two are plain TextBox controls, while most inputs here are WebTextBox. Any code that
    ''' walks the controls by type to read or clear them has to handle both types.
    ''' </summary>
    Friend WithEvents txt_MCALoginPwd As System.Windows.Forms.TextBox
    Friend WithEvents txt_MCALoginID As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Inputs are split across two pages. InitializeComponent still creates the controls on a page
    ''' that has not been shown yet, so their values can be set or read before the user opens that
    ''' page.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_Staecat As WebControl.WebCombo
    Friend WithEvents cmb_subcat As WebControl.WebCombo
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents lbl_subcate As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents lbl_Category As System.Windows.Forms.Label
    Friend WithEvents cmb_TypeCom As WebControl.WebCombo
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents lbl_StateCom As System.Windows.Forms.Label
    Friend WithEvents cmb_clscom As WebControl.WebCombo
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Cmb_District As WebControl.WebCombo
    Friend WithEvents cmb_district12 As WebControl.WebCombo
    Friend WithEvents txt_website As WebControl.WebTextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txt_telno As WebControl.WebTextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents lbl_d As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker's Value is never empty. An unset incorporation date cannot be told apart
    ''' from a chosen one by Value alone.
    ''' </summary>
    Friend WithEvents dtp_DOI As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents rbn_shrcapNo As System.Windows.Forms.RadioButton
    Friend WithEvents rbn_shrcptYes As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Despite the btn_ prefix, these two are RadioButtons. Code should react to Checked or
    ''' CheckedChanged, and checking one clears the other when they share a container.
    ''' </summary>
    Friend WithEvents btn_ExtCompany As System.Windows.Forms.RadioButton
    Friend WithEvents btn_Newcompany As System.Windows.Forms.RadioButton
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents btn_clear As System.Windows.Forms.Button
    Friend WithEvents cmb_GroupMaster As WebControl.WebCombo
    Friend WithEvents lbl_GroupName As System.Windows.Forms.Label

    ''' <summary>
    ''' waitForm and waitForm2 are separate fields of the same type, so each can be shown and closed
    ''' on its own.
    ''' </summary>
    Private waitForm As frm_wait
    ''' <summary>
    ''' A class-level Dim is Private. Like the other business-layer fields, this one is Nothing
    ''' until it is assigned, so it must be constructed before any call on it.
    ''' </summary>
    Dim companyMasterBll As W23ACBLL.CompanyMaster
    Private brasatiaEx As BrasatiaException.BrasatiaException
    Private intValue1 As Integer
    Private flag1 As Boolean
    Private flag2 As Boolean
    ''' <summary>
    ''' Apart from dsData2, the DataSet fields start as Nothing and must be assigned before their
    ''' Tables are read.
    ''' </summary>
    Private dsData1 As DataSet
    Private intValue2 As Integer
    Private intValue3 As Integer
    Private intValue4 As Integer
    Private intValue5 As Integer
    Private intValue6 As Integer
    Private flag3 As Boolean
    Private waitForm2 As frm_wait
    Private dblValue As Double
    Private intValue7 As Integer
    ''' <summary>
    ''' strValue1 starts as a non-null string. strValue2 stays Nothing until it is assigned, so
    ''' string members called on it throw until then.
    ''' </summary>
    Private strValue1 As String = ""

    ''' <summary>
    ''' dsData2 is created with the form, so tables can be added to it or read from it without first
    ''' checking for Nothing.
    ''' </summary>
    Private dsData2 As New DataSet
    Private xmlStructureBll As W23ACBLL.XmlStructureMas_BLL
    Private dsData3 As DataSet
    Private strValue2 As String
    Private dsData4 As DataSet
    Private groupMasterBll As W23ACBLL.GroupMaster_BLL
    Private dsData5 As DataSet

    ''' <summary>
    ''' InitializeComponent creates and lays out every control declared above. Code that reads or
    ''' sets a control has to run after this call, or the field is still Nothing.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub


End Class
