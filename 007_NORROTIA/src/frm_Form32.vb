Imports System.Text.RegularExpressions
Imports BrasatiaException
Imports Webutil
Imports System.Security.Permissions
Imports W23ACEntity
Imports W23ACBLL
Imports Brasatia.Web.WebUtil23AC
Imports WebControl
Imports System.Net.Mail

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Form32
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form's cleanup still runs if disposing the component
        ' container throws.
        Try
            ' When disposing is False, the call comes from the finalizer path, so the managed
            ' component container is left alone and only the base class cleans up.
            If disposing Then
                ' The container stays Nothing when the designer adds no non-visual components, so
                ' this check prevents a NullReferenceException.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' This sits in Finally so the base form always releases its window handle and child
            ' controls, whatever happened above.
            MyBase.Dispose(disposing)
        End Try

    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These designer controls are declared WithEvents, so event handlers can be attached to them
    ''' with Handles clauses instead of AddHandler.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents grpBox_FormFor As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_NewCmpny As WebControl.WebRadioButton
    Friend WithEvents rdb_ExistingCmpny As WebControl.WebRadioButton
    Friend WithEvents lbl_FormFor As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_DtlsOfDirector As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents grd_NonDirDetails As GenericDataGridView.GenericDataGridView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents grd_DirectorDetails As GenericDataGridView.GenericDataGridView
    ''' <summary>
    ''' DoWork runs on a thread-pool thread and must not touch these controls directly.
    ''' ProgressChanged and RunWorkerCompleted are raised back on the UI thread, where updating
    ''' controls is allowed.
    ''' </summary>
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    Friend WithEvents btn_GeneratePDF As System.Windows.Forms.Button
    Friend WithEvents cmb_CertifiedBy As WebControl.WebCombo
    Friend WithEvents lbl_CertifiedBy As System.Windows.Forms.Label
    Friend WithEvents cmb_DigiSignBy As WebControl.WebCombo
    Friend WithEvents lbl_DigiSignBy As System.Windows.Forms.Label
    Friend WithEvents dtp_Dated As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Dated As System.Windows.Forms.Label
    Friend WithEvents txt_ResoNo As WebControl.WebTextBox
    Friend WithEvents lbl_ResoNo As System.Windows.Forms.Label
    Friend WithEvents lbl_Verification As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PAN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AppOrCess As System.Windows.Forms.DataGridViewComboBoxColumn
    ''' <summary>
    ''' This column is declared without WithEvents, so none of its events can be bound by a Handles
    ''' clause; any handler would need AddHandler.
    ''' </summary>
    Friend CalendarColumn1 As WebControlCS.GroupDataGridView.CalendarColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id_MainRcd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend CalendarColumn2 As WebControlCS.GroupDataGridView.CalendarColumn
    Friend WithEvents DirMasterID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents AppCessChngInDesig As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DtAppOrChngInDesig As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Designation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Category As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Chairman As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExecDir As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NonExecDir As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AltDir_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AltDir_DIN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomDir_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmailID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cess_DirOrMD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cess_DateFrom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cess_DateTo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id_Main As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DirMasID As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Like the other calendar columns, this one is not WithEvents, so its events need AddHandler
    ''' to be handled.
    ''' </summary>
    Friend Cess_DateFromm As GenericDataGridView.GenericDataGridView.CalendarColumn
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btn_attach As System.Windows.Forms.Button
    Friend WithEvents btn_UplTemp As System.Windows.Forms.Button

#Region "Data_Fields"
    ''' <summary>
    ''' A class-level Dim is Private to this form, the same as the explicit Private on htValues.
    ''' </summary>
    Dim frmWait As frm_wait
    Dim objForm32BLL As W23ACBLL.Form32_BLL
    Dim objException As BrasatiaException.BrasatiaException
    Dim strMessage As String
    Dim intValue1 As Int32
    Dim intValue2 As Int32
    ''' <summary>
    ''' dsData1 through dsData4 start as Nothing until code assigns them, so reading them earlier
    ''' throws a NullReferenceException.
    ''' </summary>
    Dim dsData1 As DataSet
    Dim dsData2 As DataSet
    Dim dsData3 As DataSet
    Dim dsData4 As DataSet
    Dim intValue3 As Int32
    ''' <summary>
    ''' Unlike the other DataSets, dsDetails exists from construction, so code can add tables to it
    ''' without first creating it.
    ''' </summary>
    Dim dsDetails As DataSet = New DataSet()
    ''' <summary>
    ''' These initializers run once per form instance, before InitializeComponent in New. Each field
    ''' keeps whatever A.j.re returned then unless it is reassigned later.
    ''' </summary>
    Dim intValue4 As Int32 = A.j.re(60304)
    Dim intValue5 As Int32 = A.j.re(60308)
    Dim intValue6 As Int32 = A.j.re(60312)
    Dim intValue7 As Int32 = A.j.re(60316)
    ''' <summary>
    ''' Until they are assigned, dtFrom, dtTo and dtDate hold DateTime.MinValue rather than Nothing,
    ''' because DateTime is a value type.
    ''' </summary>
    Dim dtFrom As DateTime
    Dim dtTo As DateTime
    ''' <summary>
    ''' alList stays Nothing until it is assigned, whereas alItems below is created empty with the
    ''' form.
    ''' </summary>
    Dim alList As ArrayList
    Dim frmIntrstInOthrEntities As frm_Form32_IntrstInOthrEntities
    Dim objOthrEntities As Form32_OthrEntities
    Dim strText As String = ""
    Dim dtDate As DateTime
    Dim intValue8 As Int32 = A.j.re(60320)
    Dim intValue9 As Int32 = A.j.re(60324)
    ''' <summary>
    ''' The integer result becomes a Boolean here: any nonzero value gives True and zero gives
    ''' False.
    ''' </summary>
    Dim blnFlag As Boolean = A.j.re(60328) <> 0
    ''' <summary>
    ''' The Regex is built once per form from the pattern returned by A.k.sj and is reused for every
    ''' match. If the pattern is invalid, the constructor throws ArgumentException, so creating the
    ''' form fails.
    ''' </summary>
    Dim rgxPattern As Regex = New Regex(A.k.sj(274362))

    Dim alItems As ArrayList = New ArrayList()

    ''' <summary>
    ''' The Hashtable starts as Nothing and must be created before any key is stored in it.
    ''' </summary>
    Private htValues As Hashtable
#End Region

    ''' <summary>
    ''' Every control field above is Nothing until InitializeComponent creates and lays it out. Code
    ''' added to this constructor that uses those controls must therefore come after the call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
