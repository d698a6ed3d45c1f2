Imports System.Data.SqlClient
Imports System.Resources
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports BrasatiaException
Imports W23ACBLL.XmlStructureMas_BLL
Imports W23ACEntity.XmlStructureMas_Ent
Imports Brasatia.Web.WebUtil23AC
Imports WebUtilCs.WebUtilCs
Imports WebUtilCs
Imports W23ACBLL
Imports BrasatiaException.BrasatiaException

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormINC29Nomnation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for non-control components. Dispose frees it only when it is not Nothing, and
    ''' nothing in this class body assigns it, so that branch is skipped as the class stands.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Every control below is declared WithEvents. A handler written with a Handles clause on one
    ''' of these fields is attached to whatever object the field holds, and assigning a new object
    ''' moves those handlers from the old object to the new one.
    ''' </summary>
    Friend WithEvents GrpSameAdd As System.Windows.Forms.GroupBox
    Friend WithEvents GrpsmaeAddd As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_line12 As System.Windows.Forms.Label
    Friend WithEvents lbl_Phone12 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Txt_Std2 As WebControl.WebTextBox
    Friend WithEvents Txt_phponr12 As WebControl.WebTextBox
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents lbl_mobile12 As System.Windows.Forms.Label
    Friend WithEvents Txt_Mobile12 As WebControl.WebTextBox
    Friend WithEvents lbl_FAx1 As System.Windows.Forms.Label
    Friend WithEvents lbl_counter12 As System.Windows.Forms.Label
    Friend WithEvents Txt_FAx12 As WebControl.WebTextBox
    Friend WithEvents cmb_stateUnion As WebControl.WebCombo
    ''' <summary>
    ''' Despite its name, Txt_Email12 is a Label, so its Text is for display and cannot be typed
    ''' into. The WebTextBox with the nearest name is Txt_Email123.
    ''' </summary>
    Friend WithEvents Txt_Email12 As System.Windows.Forms.Label
    Friend WithEvents lbl_State12 As System.Windows.Forms.Label
    Friend WithEvents Txt_Email123 As WebControl.WebTextBox
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Txtcitynn As WebControl.WebTextBox
    Friend WithEvents lbl_city12 As System.Windows.Forms.Label
    Friend WithEvents Txt_line12 As WebControl.WebTextBox
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Cmb_country12 As WebControl.WebCombo
    Friend WithEvents Txt_line123 As WebControl.WebTextBox
    Friend WithEvents lbl_Phone1234 As System.Windows.Forms.Label
    Friend WithEvents lbl_line123 As System.Windows.Forms.Label
    Friend WithEvents cmb_Occupation As WebControl.WebCombo
    Friend WithEvents lbl_date As System.Windows.Forms.Label
    Friend WithEvents Cmb_District As WebControl.WebCombo
    Friend WithEvents cmb_Eduction As WebControl.WebCombo
    ''' <summary>
    ''' A DateTimePicker's Value is always a valid DateTime and defaults to the current date. The
    ''' birth date therefore never reads as empty, and a picker the user never touched looks like a
    ''' real answer.
    ''' </summary>
    Friend WithEvents dtpdateBirth As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents lbl_ocuType As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents lbl_Edu As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents cmb_stateCorp As WebControl.WebCombo
    Friend WithEvents Chl_sameAdd As System.Windows.Forms.CheckBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents lbl_distuct As System.Windows.Forms.Label
    Friend WithEvents lbl_BirthState As System.Windows.Forms.Label
    Friend WithEvents Txt_Income As WebControl.WebTextBox
    Friend WithEvents lbl_Income As System.Windows.Forms.Label
    Friend WithEvents lbl_surName As System.Windows.Forms.Label
    Friend WithEvents Txt_SurName As WebControl.WebTextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents lbl_FatherName As System.Windows.Forms.Label
    Friend WithEvents Txt_FatherName As WebControl.WebTextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents lbl_firstName As System.Windows.Forms.Label
    Friend WithEvents Txt_FirstName As WebControl.WebTextBox
    Friend WithEvents lbl_MidNme As System.Windows.Forms.Label
    Friend WithEvents Txt_MidName As WebControl.WebTextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents lbl_dirdin As System.Windows.Forms.Label
    Friend WithEvents Txt_dirdin As WebControl.WebTextBox
    Friend WithEvents btn_filldin As System.Windows.Forms.Button
    Friend WithEvents lbl_gender As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Three radio buttons carry the gender choice. Reading it means testing each Checked property,
    ''' and until one is picked all three are False.
    ''' </summary>
    Friend WithEvents rub_trans As System.Windows.Forms.RadioButton
    Friend WithEvents rub_Female As System.Windows.Forms.RadioButton
    Friend WithEvents rub_male As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_Fat_name As System.Windows.Forms.Label
    Friend WithEvents Txt_FatherN As WebControl.WebTextBox
    Friend WithEvents lbl_Surfarnam As System.Windows.Forms.Label
    Friend WithEvents Txt_SurfatName As WebControl.WebTextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents lbl_dirName As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so code in it must not touch this form's controls.
    ''' RunWorkerCompleted and ProgressChanged are raised back on the thread that called
    ''' RunWorkerAsync when that thread has a UI synchronization context, so control updates belong
    ''' there.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents cmb_dirName As WebControl.WebCombo
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_faxmain As System.Windows.Forms.Label
    Friend WithEvents Txt_Faxmain As WebControl.WebTextBox
    Friend WithEvents lbl_mobileMain As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Txt_MobileMain As WebControl.WebTextBox
    Friend WithEvents Txt_phMain As WebControl.WebTextBox
    Friend WithEvents lbl_PhMain As System.Windows.Forms.Label
    Friend WithEvents Txt_mainPh As WebControl.WebTextBox
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Txt_Emailmain As WebControl.WebTextBox
    Friend WithEvents lbl_mainCountry As System.Windows.Forms.Label
    Friend WithEvents Cmb_Conutry As WebControl.WebCombo
    Friend WithEvents lbl_MainCity As System.Windows.Forms.Label
    Friend WithEvents TXT_LINiiadd As WebControl.WebTextBox
    Friend WithEvents Txt_MainCity As WebControl.WebTextBox
    Friend WithEvents lbl_lineII As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents lbl_phhhhh As System.Windows.Forms.Label
    Friend WithEvents cmb_Statae12 As WebControl.WebCombo
    Friend WithEvents Txt_lineadd As WebControl.WebTextBox
    Friend WithEvents lbl_MainStaterf As System.Windows.Forms.Label
    Friend WithEvents lbl_Line As System.Windows.Forms.Label
    Friend WithEvents lbl_EmailMain As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents lbl_Areaocu As System.Windows.Forms.Label
    Friend WithEvents Txt_Areaociu As WebControl.WebTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_pin As WebControl.WebTextBox
    Friend WithEvents lbl_pinnnn As System.Windows.Forms.Label
    Friend WithEvents Txt_PINnnn As WebControl.WebTextBox
    Friend WithEvents lbl_pin As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_years As System.Windows.Forms.Label
    Friend WithEvents lbl_Month As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_resident As WebControl.WebTextBox
    Friend WithEvents lbl_resi As System.Windows.Forms.Label
    Friend WithEvents lbl_resiproff As System.Windows.Forms.Label
    Friend WithEvents Cmb_ResiProof As WebControl.WebCombo
    Friend WithEvents lblIdProof As System.Windows.Forms.Label
    Friend WithEvents cmb_IdProof As WebControl.WebCombo
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Txt_Month As WebControl.WebTextBox
    Friend WithEvents Text_Years As WebControl.WebTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label

    ''' <summary>
    ''' Fields from here to the end hold state shared by the form's methods. None is given a value
    ''' in its declaration, so each starts as Nothing and must be assigned before use.
    ''' </summary>
    Private FnoINcBl As FormNoINC_BLL
    ''' <summary>
    ''' DtsetINC, dsXmlStructure and dsValues are three separate DataSet fields, so tables loaded
    ''' into one are not visible through the others.
    ''' </summary>
    Private DtsetINC As DataSet
    ''' <summary>
    ''' frmwait and frmWaiting are distinct fields of the same frm_wait type. Setting, showing or
    ''' closing the object held by one has no effect on the object the other refers to.
    ''' </summary>
    Private frmwait As frm_wait
    Private objBrasatiaException As BrasatiaException.BrasatiaException
    Private objXmlStructureBl As W23ACBLL.XmlStructureMas_BLL
    Private dsXmlStructure As DataSet
    Private strValue As String
    Private dsValues As DataSet
    Private frmWaiting As frm_wait
    ''' <summary>
    ''' A Hashtable takes Object keys and values. Indexing it with a key it lacks returns Nothing
    ''' rather than throwing, and values read out must be converted before use as strings or
    ''' numbers.
    ''' </summary>
    Private htValues As Hashtable

    ''' <summary>
    ''' Visual Basic inserts an implicit call to the Form base constructor ahead of the first
    ''' statement, so the Form itself is fully constructed before INC23Nomi_Load runs.
    ''' </summary>
    Public Sub New()
        ' The constructor's only statement is INC23Nomi_Load, and no InitializeComponent call
        ' appears in this body. The control fields above hold Nothing until some code assigns
        ' them, and touching one before then raises NullReferenceException.
        INC23Nomi_Load()
    End Sub

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger treat this method as non-user code and step over it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is True only on a call through Dispose, not from the finalizer. Managed
            ' components are released only in that case, because during finalization they may
            ' already have been collected.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block guarantees the base Form destroys its window handle and disposes
            ' its child controls even if components.Dispose throws. Skipping it would leave those
            ' resources held.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
