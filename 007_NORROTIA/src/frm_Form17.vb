Imports W23ACBLL
Imports BrasatiaException
Imports Brasatia.Web.WebUtil23AC
Imports System.Text.RegularExpressions

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Form17
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to each control through Handles clauses. If one of these
    ''' fields is assigned a different control at run time, Visual Basic detaches the handlers from
    ''' the old instance and attaches them to the new one, so handlers always follow the field's
    ''' current control.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lbl_ChrgRegdFavourOfARC As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Windows Forms makes radio buttons that share a container mutually exclusive. The Yes and No
    ''' buttons in this group box therefore give one answer, and checking one clears the other.
    ''' Moving either button to another container would break that pairing.
    ''' </summary>
    Friend WithEvents grpBox_ChrgRegdFavourOfARC As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_ChrgRegdFavourOfARC_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_ChrgRegdFavourOfARC_No As WebControl.WebRadioButton
    Friend WithEvents txt_ChrgID_Num As WebControl.WebTextBox
    Friend WithEvents lbl_ChrgID_Num As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_Category_Name As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btn_PreFill_ChrgID As WebControl.WebButton
    ''' <summary>
    ''' A DateTimePicker always holds a date and has no empty state. If the user never touches the
    ''' picker, reading its Value still returns a date (the current date by default), so a blank
    ''' input cannot be detected from the value alone.
    ''' </summary>
    Friend WithEvents dtp_Date_LastModication As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Date_LastModication As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dtp_Date_CreationOfChrg As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Date_CreationOfChrg As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents txt_Amt_Secured_Words As WebControl.WebTextBox
    Friend WithEvents txt_Amt_Secured_Figures As WebControl.WebTextBox
    Friend WithEvents lbl_Amt_Secured_Words As System.Windows.Forms.Label
    Friend WithEvents lbl_Amt_Secured_Figures_old As System.Windows.Forms.Label
    Friend WithEvents lbl_Amt_Secured_Figures As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents txt_DigiSignByChrgHldr_PAN As WebControl.WebTextBox
    Friend WithEvents lbl_DigiSignBy_ARC As System.Windows.Forms.Label
    Friend WithEvents lbl_DigiSignBy_ChgHol As System.Windows.Forms.Label
    Friend WithEvents cmb_DigiSignBy As WebControl.WebCombo
    Friend WithEvents lbl_DigiSignBy As System.Windows.Forms.Label
    Friend WithEvents dtp_Dated As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Dated As System.Windows.Forms.Label
    Friend WithEvents txt_ResoNo As WebControl.WebTextBox
    Friend WithEvents lbl_ResoNo As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmb_Category_Name As WebControl.WebCombo
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents dtp_Date_SatisfactionOfChrg As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Date_SatisfactionOfChrg As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_OtherDetails As WebControl.WebTextBox
    Friend WithEvents lbl_OtherDetails As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents txt_Amt_Equivalent As WebControl.WebTextBox
    Friend WithEvents lbl_OtherDetails_old As System.Windows.Forms.Label
    Friend WithEvents lbl_Amt_Equivalent As System.Windows.Forms.Label
    Friend WithEvents cmb_Category As WebControl.WebCombo
    Friend WithEvents lbl_Category As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txt_Add_Pin_Code As WebControl.WebTextBox
    Friend WithEvents txt_CIN As WebControl.WebTextBox
    Friend WithEvents lbl_Add_Pin_Code As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents lbl_CIN As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents txt_SRN_Num As WebControl.WebTextBox
    Friend WithEvents lbl_SRN_Num As System.Windows.Forms.Label
    ''' <summary>
    ''' This group box pairs its own Yes and No radio buttons separately from the other groups on
    ''' the form. Its answer is independent of grpBox_ChrgRegdFavourOfARC and
    ''' grpbox_FormFiledAfter30Days.
    ''' </summary>
    Friend WithEvents grpBox_btw_30and300_Days As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_After30Days_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_After30Days_No As WebControl.WebRadioButton
    ''' <summary>
    ''' Applicant is a two-way choice between rdb_Company and rdb_ChrgHldr. Because both buttons sit
    ''' in this group box, at most one of them can be checked at a time.
    ''' </summary>
    Friend WithEvents grpBox_Applicant As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_Company As WebControl.WebRadioButton
    Friend WithEvents rdb_ChrgHldr As WebControl.WebRadioButton
    Friend WithEvents lbl_Applicant As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txt_Reason_For_Delay As WebControl.WebTextBox
    Friend WithEvents lbl_Reason_For_Delay As System.Windows.Forms.Label
    Friend WithEvents lbl_btw_30and300_Days As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txt_DigiSignByARC_Email As WebControl.WebTextBox
    Friend WithEvents lbl_DigiSignByARC_Email As System.Windows.Forms.Label
    Friend WithEvents lbl_DigiSignByARC_PAN As System.Windows.Forms.Label
    Friend WithEvents txt_DigiSignByARC_PAN As WebControl.WebTextBox
    Friend WithEvents txt_DigiSignByChrgHldr_Email As WebControl.WebTextBox
    Friend WithEvents lbl_DigiSignByChrgHldr_Email As System.Windows.Forms.Label
    Friend WithEvents lbl_DigiSignByChrgHldr_PAN As System.Windows.Forms.Label
    Friend WithEvents btn_Pre_Fill As WebControl.WebButton
    Friend WithEvents txt_DigiSignBy_ARC As WebControl.WebTextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lbl_FormFiledAfter30Days As System.Windows.Forms.Label
    Friend WithEvents grpbox_FormFiledAfter30Days As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_FormFiledAfter30Days_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_FormFiledAfter30Days_No As WebControl.WebRadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lbl_CertifiedBy As System.Windows.Forms.Label
    Friend WithEvents cmb_CertifiedBy As WebControl.WebCombo
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents btn_GeneratePDF As System.Windows.Forms.Button
    ''' <summary>
    ''' DoWork for a BackgroundWorker runs on a thread-pool thread, so the controls above must not
    ''' be read or written there. ProgressChanged and RunWorkerCompleted are raised on the UI thread
    ''' when the worker is started from it, which makes them the place to update the form.
    ''' </summary>
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    Friend WithEvents WebButton1 As WebControl.WebButton
    Friend WithEvents txtAddress_ChArAs As WebControl.WebTextBox
    Friend WithEvents lblEmail_ChArAs As System.Windows.Forms.Label
    Friend WithEvents lblAddress_ChArAs As System.Windows.Forms.Label
    Friend WithEvents lblName_ChArAs As System.Windows.Forms.Label
    Friend WithEvents lblCIN_ChArAs As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtEmail_ChArAs As WebControl.WebTextBox
    Friend WithEvents txtName_ChArAs As WebControl.WebTextBox
    Friend WithEvents txtCIN_ChArAs As WebControl.WebTextBox
    Friend WithEvents btn_UplTemp As System.Windows.Forms.Button

    ''' <summary>
    ''' Declared without New, so this field is Nothing until some method assigns a frm_wait instance
    ''' to it.
    ''' </summary>
    Dim frmWait As frm_wait

    ''' <summary>
    ''' Both business-layer references start as Nothing. Any method that calls through objBLL1 or
    ''' objBLL2 must assign it first, otherwise the call raises a NullReferenceException.
    ''' </summary>
    Dim objBLL1 As W23ACBLL.Form17_BLL
    Dim objBLL2 As W23ACBLL.Form17_BLL


    ''' <summary>
    ''' Starts as Nothing, like the other object fields that are declared without New.
    ''' </summary>
    Dim objException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' These are fields rather than locals, so their values persist between event handler calls and
    ''' every method of the form shares them. A value left by one handler is still there when the
    ''' next handler runs.
    ''' </summary>
    Dim intValue As Integer
    Dim strValue As String
    Dim dsData As DataSet
    ''' <summary>
    ''' Unlike dsData, this field is created with New. It therefore is never Nothing at start and
    ''' holds an empty DataSet with no tables until some method fills it.
    ''' </summary>
    Dim dsDetails As New DataSet


    ''' <summary>
    ''' Integer fields default to 0. Because they are shared across the form, a loop that uses one
    ''' of them must reset it first rather than assume it is still 0.
    ''' </summary>
    Dim intCounter1 As Integer
    Dim intCounter2 As Integer
    Dim intCounter3 As Integer
    ''' <summary>
    ''' The pattern is anchored at both ends with a star quantifier, so it accepts a whole string
    ''' made only of ASCII letters, spaces and underscores, and it also accepts the empty string.
    ''' For example, "Ram Kumar" matches, while "O'Neil" fails on the apostrophe and "Rs 100" fails
    ''' on the digits. One instance is built per form and reused.
    ''' </summary>
    Dim regexAlpha As New Regex("^[a-zA-Z _]*$")
    ''' <summary>
    ''' Starts as Nothing until some method of the form assigns it.
    ''' </summary>
    Dim objDesignation As W23ACBLL.DesignationMaster

    ''' <summary>
    ''' The controls declared above exist only after InitializeComponent runs. Any setup added to
    ''' this constructor must therefore come after that call, or it will find the control fields
    ''' still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base class still releases its resources even if disposing the
        ' component container throws an exception.
        Try
            ' disposing is True when Dispose is called explicitly and False when the finalizer
            ' calls it. In the finalizer case, other managed objects may already be finalized, so
            ' they must not be touched.
            If disposing Then
                ' The Nothing check covers the case where the components container was never
                ' assigned, so that Dispose never dereferences a null reference.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' The base Form.Dispose releases the window handle and disposes the child controls. It
            ' runs on both the explicit and the finalizer path.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
