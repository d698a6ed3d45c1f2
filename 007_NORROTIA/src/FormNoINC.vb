Imports W23ACBLL
Imports WebUtilCs
Imports BrasatiaException
Imports W23ACEntity
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormNoINC
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label110 As System.Windows.Forms.Label
    ''' <summary>
    ''' A BackgroundWorker runs its DoWork handler on a thread-pool thread, so code there must not
    ''' touch these controls directly. ProgressChanged and RunWorkerCompleted are raised back on the
    ''' UI thread when RunWorkerAsync is called from that thread, so they can update the form.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents lbl_place As System.Windows.Forms.Label
    Friend WithEvents Txt_paidother6 As WebControl.WebTextBox
    Friend WithEvents Txt_Artickls5 As WebControl.WebTextBox
    Friend WithEvents Txt_memo5 As WebControl.WebTextBox
    Friend WithEvents Txt_paidFrom5 As WebControl.WebTextBox
    Friend WithEvents dtp_Datedfrom3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_Datedfrom2 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' A DateTimePicker's Value always holds a date and the control has no empty state. If its
    ''' check box is shown and cleared, Value still returns a date, so Checked must be read to tell
    ''' whether a date was chosen.
    ''' </summary>
    Friend WithEvents dtp_Datedfrom1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_Datedfrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_purchafge As System.Windows.Forms.Label
    Friend WithEvents lbl_regis As System.Windows.Forms.Label
    Friend WithEvents Txt_paidother5 As WebControl.WebTextBox
    Friend WithEvents Txt_Artickls4 As WebControl.WebTextBox
    Friend WithEvents Txt_memo4 As WebControl.WebTextBox
    Friend WithEvents Txt_paidFrom4 As WebControl.WebTextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_stateUnion As WebControl.WebTextBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents lbl_stateUnion As System.Windows.Forms.Label
    Friend WithEvents btn_statefill As System.Windows.Forms.Button
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Radio buttons are mutually exclusive only among siblings in the same parent container.
    ''' Moving one of these into a different group box would let two of them stay checked at once.
    ''' </summary>
    Friend WithEvents rub_stampNA As System.Windows.Forms.RadioButton
    Friend WithEvents rub_stampN As System.Windows.Forms.RadioButton
    Friend WithEvents rub_stampY As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_stamp As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_paidother1 As WebControl.WebTextBox
    Friend WithEvents lbl_mode As System.Windows.Forms.Label
    Friend WithEvents Txt_paidother2 As WebControl.WebTextBox
    Friend WithEvents lbl_serals As System.Windows.Forms.Label
    Friend WithEvents Txt_paidother4 As WebControl.WebTextBox
    Friend WithEvents Txt_paidFrom As WebControl.WebTextBox
    Friend WithEvents Txt_Artickls3 As WebControl.WebTextBox
    Friend WithEvents Txt_Artickls1 As WebControl.WebTextBox
    Friend WithEvents lbl_paidmemo As System.Windows.Forms.Label
    Friend WithEvents Txt_memo3 As WebControl.WebTextBox
    Friend WithEvents Txt_paidFrom1 As WebControl.WebTextBox
    Friend WithEvents Txt_paidFrom3 As WebControl.WebTextBox
    Friend WithEvents Txt_memo As WebControl.WebTextBox
    Friend WithEvents Txt_memo1 As WebControl.WebTextBox
    Friend WithEvents lbl_namevendor As System.Windows.Forms.Label
    Friend WithEvents Txt_paidother3 As WebControl.WebTextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Txt_Artickls As WebControl.WebTextBox
    Friend WithEvents Txt_Artickls2 As WebControl.WebTextBox
    Friend WithEvents Txt_memo2 As WebControl.WebTextBox
    Friend WithEvents lbl_paidarticals As System.Windows.Forms.Label
    Friend WithEvents Txt_paidFrom2 As WebControl.WebTextBox
    Friend WithEvents Txt_paidother As WebControl.WebTextBox
    Friend WithEvents lbl_paidfrom As System.Windows.Forms.Label
    Friend WithEvents lblpaid_doc As System.Windows.Forms.Label
    Friend WithEvents lbl_totpaidAmt As System.Windows.Forms.Label
    Friend WithEvents lbl_paidother As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_detaisstamp As System.Windows.Forms.Label
    Friend WithEvents lbl_frommemo As System.Windows.Forms.Label
    Friend WithEvents lbl_articals As System.Windows.Forms.Label
    Friend WithEvents lbl_fromType As System.Windows.Forms.Label
    Friend WithEvents lbl_dacument As System.Windows.Forms.Label
    Friend WithEvents lblAmt_stampdu As System.Windows.Forms.Label
    Friend WithEvents Txt_docFrom As WebControl.WebTextBox
    Friend WithEvents Txt_docmemo As WebControl.WebTextBox
    Friend WithEvents Txt_docArticl As WebControl.WebTextBox
    Friend WithEvents Txt_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_gais As System.Windows.Forms.Label
    Friend WithEvents lbl_Dated As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents lbl_othsource As System.Windows.Forms.Label
    Friend WithEvents cmb_DigiSignBy As WebControl.WebCombo
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents lbl_incmhouse3 As System.Windows.Forms.Label
    Friend WithEvents lbl_DigiSignBy As System.Windows.Forms.Label
    Friend WithEvents lbl_areacode As System.Windows.Forms.Label
    Friend WithEvents cmb_work As WebControl.WebCombo
    Friend WithEvents lbl_Capital As System.Windows.Forms.Label
    Friend WithEvents lbl_worksub As System.Windows.Forms.Label
    Friend WithEvents lbl_Aotype As System.Windows.Forms.Label
    Friend WithEvents cmb_Exarct As WebControl.WebCombo
    Friend WithEvents lbl_ExarctNature As System.Windows.Forms.Label
    Friend WithEvents lbl_rangecode As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_estblishment As System.Windows.Forms.RadioButton
    Friend WithEvents btn_factory As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_AoNo As System.Windows.Forms.Label
    Friend WithEvents lbl_typeunit As System.Windows.Forms.Label
    Friend WithEvents Txt_Areacode As WebControl.WebTextBox
    Friend WithEvents Txt_AoType As WebControl.WebTextBox
    Friend WithEvents Txt_rangecode As WebControl.WebTextBox
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Txt_AoNo As WebControl.WebTextBox
    Friend WithEvents Txt_profesion As WebControl.WebTextBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents lbl_profesion As System.Windows.Forms.Label
    Friend WithEvents lbl_Taarea As System.Windows.Forms.Label
    Friend WithEvents lbl_TAnAono As System.Windows.Forms.Label
    Friend WithEvents lbl_TanRAnge As System.Windows.Forms.Label
    Friend WithEvents lblTan_Aotype As System.Windows.Forms.Label
    Friend WithEvents Txt_TanArea As WebControl.WebTextBox
    Friend WithEvents Txt_TanAotype As WebControl.WebTextBox
    Friend WithEvents Txt_TanRangecode As WebControl.WebTextBox
    Friend WithEvents Txt_TanAoNo As WebControl.WebTextBox
    Friend WithEvents lbl_source As System.Windows.Forms.Label
    ''' <summary>
    ''' Each CheckBox is independent, so any combination of these boxes can be checked, including
    ''' none. Code that reads them has to handle the case where every one is cleared.
    ''' </summary>
    Friend WithEvents chk_gainsIncome As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Income As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_other As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Capital As System.Windows.Forms.CheckBox
    Friend WithEvents chk_house As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_corsAdd As System.Windows.Forms.Label
    Friend WithEvents rub_AddN As System.Windows.Forms.RadioButton
    Friend WithEvents rub_addy As System.Windows.Forms.RadioButton
    Friend WithEvents btn_GeneratePDF As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox

#Region "Declarations"
    ''' <summary>
    ''' pXmlBal and pXmlBll are two separate fields of the same type, each holding its own
    ''' reference. Neither is assigned here, so both start as Nothing.
    ''' </summary>
    Dim pXmlBal As XmlStructureMas_BLL
    ''' <summary>
    ''' This field starts as Nothing, and a call through it before it is assigned raises
    ''' NullReferenceException.
    ''' </summary>
    Private FormNoINC_BLL1 As FormNoINC_BLL
    Dim pXmlBll As XmlStructureMas_BLL
    'global Setup Details
    Dim waitForm As frm_wait

    ''' <summary>
    ''' These DataSet fields start as Nothing except dsDetails, which is created with New for every
    ''' form instance. That means only dsDetails can be filled or read without a prior assignment.
    ''' </summary>
    Dim dsPaySlip As DataSet
    Dim dsPaySlip1 As DataSet
    Dim CcsCSetup As DataSet
    ''' <summary>
    ''' String fields start as Nothing rather than holding text, so calling a member such as Trim on
    ''' them before assignment raises NullReferenceException.
    ''' </summary>
    Dim empID As String
    Dim sSearchNm As String
    Dim sSearchVal As String
    Dim dsDetails As New DataSet
    ''' <summary>
    ''' Integer fields start at zero for each new form instance and keep their values for the form's
    ''' lifetime.
    ''' </summary>
    Private MsgLng As Integer
    Dim dsWordCnt As DataSet
    Dim rcptdetails As DataSet
    Dim n_array As Integer
    Dim sno As Integer
    Dim WtObj As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' frmWait and waitForm are separate fields of the same type, and neither is assigned here.
    ''' Code that shows or closes one does not affect the other.
    ''' </summary>
    Dim frmWait As frm_wait
    ''' <summary>
    ''' Field initializers run every time a FormNoINC is constructed, before the body of New. These
    ''' four calls therefore happen before InitializeComponent, while no control exists yet, and
    ''' each form instance gets its own four values.
    ''' </summary>
    Dim gds As Integer = Math23.Rand(561376)
    Dim gds1 As Integer = Math23.Rand(561380)
    Dim gds2 As Integer = Math23.Rand(561384)
    Dim gds3 As Integer = Math23.Rand(561388)
#End Region

    ''' <summary>
    ''' New calls InitializeComponent, which creates the designer controls and assigns them to the
    ''' WithEvents fields above. Any code added to New that uses a control must come after that
    ''' call, or it will find the field still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the component container
        ' throws. This keeps the form's handle and child controls from being left unreleased.
        Try
            ' disposing is True when Dispose is called explicitly and False when it comes from the
            ' finalizer. Managed objects such as components are disposed only in the True case,
            ' because during finalization they may already have been finalized.
            If disposing Then
                ' components can be Nothing, and this check keeps Dispose from raising
                ' NullReferenceException in that case.
                If components IsNot Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            ' The base Form.Dispose disposes the child controls and destroys the window handle. It
            ' runs last so that the component container is released first.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
