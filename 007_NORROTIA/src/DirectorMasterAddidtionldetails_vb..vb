Imports System.Math
Imports System.Web
Imports Brasatia.Web.WebUtil23AC.BrasatiaWeb
Imports W23ACEntity.ObjDirectorMaster
Imports W23ACEntity.Entity_Certificate
Imports mst_AC
Imports WebControl.BrasatiaWeb
Imports W23ACBLL.DirectorMaster
Imports W23ACMessageBLL.ACOPMessage
Imports W23ACBLL.Certificate_Master_BLL
Imports System.Drawing.Color
Imports WebUtilMails.WebUtilMails
Imports Brasatia.Web.WebUtilMailLib
Imports Brasatia.Web.WebUtilMailLib.WU23ACMailLib
Imports W23ACEntity.Entity_ACOPMessage
Imports Brasatia.Web.WebUtil23AC
Imports iTextSharp.text.FontFactory
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports iTextSharp
Imports System.Security.SecurityElement
Imports RegistrationCommn.WebUtilMailsReg
Imports WebUtilCs.WebUtilCs
Imports WebCS.WebCS.FormContCS
Imports W23ACBLL.W23Util

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DirectorMasterAddidtionldetails
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the component container
        ' throws, so the form's window and its base resources are released in every case.
        Try
            ' When disposing is False the call comes from the finalizer, and managed objects such
            ' as the container must not be touched then. The components field stays Nothing when
            ' no designer component needed a container, which is why it is checked before use.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btn_clear As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txt_search As WebControl.WebTextBox
    ''' <summary>
    ''' The list's columns appear in the order they are added to its Columns collection. That order
    ''' does not follow the numbering of the ColumnHeader fields below, which are declared as 1, 4,
    ''' 2, 3, 5.
    ''' </summary>
    Friend WithEvents lst_director As System.Windows.Forms.ListView
    Friend WithEvents btn_delete As System.Windows.Forms.Button
    Friend WithEvents cmb_country As WebControl.WebCombo
    Friend WithEvents txt_PinCode As WebControl.WebTextBox
    Friend WithEvents txt_City As WebControl.WebTextBox
    Friend WithEvents txt_AddLine1 As WebControl.WebTextBox
    Friend WithEvents txt_PhoneCode As WebControl.WebTextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txt_Fax As WebControl.WebTextBox
    Friend WithEvents txt_AddLine2 As WebControl.WebTextBox
    Friend WithEvents cmb_state As WebControl.WebCombo
    Friend WithEvents txt_Email As WebControl.WebTextBox
    Friend WithEvents txt_Phone As WebControl.WebTextBox
    Friend WithEvents lbl_Citegen As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Radio buttons exclude each other only among siblings of the same parent control. Each yes/no
    ''' pair in this form therefore behaves as its own independent choice only while it sits in a
    ''' container of its own, apart from the other pairs.
    ''' </summary>
    Friend WithEvents btn_CitezenN As System.Windows.Forms.RadioButton
    Friend WithEvents btn_CitezenY As System.Windows.Forms.RadioButton
    Friend WithEvents Txt_PlaceBirth As WebControl.WebTextBox
    Friend WithEvents lbl_PlaceofBirth As System.Windows.Forms.Label
    Friend WithEvents rb_resAddN As System.Windows.Forms.RadioButton
    Friend WithEvents rb_resAdd As System.Windows.Forms.RadioButton
    Friend WithEvents grpBox_Chrman_ExDir_NonExDir As System.Windows.Forms.GroupBox
    Friend WithEvents chk_NonExecDirector As WebControl.WebCheckBox
    Friend WithEvents chk_ExecDirector As WebControl.WebCheckBox
    Friend WithEvents chk_Chairman As WebControl.WebCheckBox
    Friend WithEvents lbl_Chrman_ExDir_NonExDir As System.Windows.Forms.Label
    Friend WithEvents txt_countryCode As WebControl.WebTextBox
    Friend WithEvents lbl_CountryCode As System.Windows.Forms.Label
    Friend WithEvents lbl_dirName As System.Windows.Forms.Label
    Friend WithEvents CmbdirName As WebControl.WebCombo
    Friend WithEvents btn_genratePDF As System.Windows.Forms.Button
    Friend WithEvents lbl_resident As System.Windows.Forms.Label
    Friend WithEvents btn_wethResiN As System.Windows.Forms.RadioButton
    Friend WithEvents btn_wethResiy As System.Windows.Forms.RadioButton
    Friend WithEvents btn_UplTemp As System.Windows.Forms.Button
    Friend WithEvents btn_GenKYC As System.Windows.Forms.Button
    Friend WithEvents txt_Father_MidName As WebControl.WebTextBox
    Friend WithEvents txt_Father_LName As WebControl.WebTextBox
    Friend WithEvents txt_Father_FName As WebControl.WebTextBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_Certificate As WebControl.WebCombo
    Friend WithEvents lbl_Certificate As System.Windows.Forms.Label

#Region "Declaration"

    ''' <summary>
    ''' Class-level Dim fields are Private to the form. These object and DataSet references stay
    ''' Nothing until other code of the class assigns them, so anything reading them depends on that
    ''' assignment having already happened.
    ''' </summary>
    Dim oErr As BrasatiaException.BrasatiaException
    Dim obj_Director As W23ACBLL.DirectorMaster
    Dim obj_Cert As W23ACBLL.Certificate_Master_BLL

    Dim obj_ds As DataSet
    Dim obj_ds1 As DataSet
    Dim obj_dsdir As DataSet

    ''' <summary>
    ''' These three Integer ids start at 0 and keep that value until code sets them. Any reader that
    ''' runs before a record is chosen will therefore see 0.
    ''' </summary>
    Dim intCurrentAppId As Integer
    Dim intCurrentDirId As Integer
    Dim intcurrentCertiId As Integer

    Private objectwait As frm_wait
    Dim intCID As Integer
    ''' <summary>
    ''' bln_Close starts False and int_form starts at 0. Both keep these initial values until other
    ''' code of the class changes them.
    ''' </summary>
    Private bln_Close As Boolean = False
    Private int_form As Integer = 0

#End Region
#Region "New Function"

    Public Sub New()
        ' MyBase.New runs the base Form constructor first, so the window's base state exists
        ' before any control is created.
        MyBase.New()
        InitializeComponent()
        ' This call runs only after InitializeComponent has created and laid out every control
        ' declared above, so anything it reads or fills on them already exists. Moving it before
        ' InitializeComponent would leave it working with control fields that are still Nothing.
        DirectorMasterAddidtionldetails_load()
    End Sub

#End Region

End Class
