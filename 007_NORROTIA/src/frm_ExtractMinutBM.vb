Imports System.Data.SqlClient
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_ExtractMinutBM
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form's Dispose always runs, even when disposing the
        ' component container throws.
        Try
            ' disposing is False when the call comes from the finalizer, and managed objects must
            ' not be touched then, so the container is released only on an explicit Dispose.
            If disposing Then
                ' The guard avoids a NullReferenceException when no container was ever created for
                ' this form.
                If components IsNot Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region "Windows Form Designer generated code"
    ''' <summary>
    ''' Holds designer-created components so the Dispose override above can release them together;
    ''' controls are released through the form's own Controls collection instead.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets handlers attach to these controls through Handles clauses, and reassigning a
    ''' field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lvw_advcheck As WebControl.WebListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txt_Name As WebControl.WebTextBox
    Friend WithEvents chk_advancesearch As System.Windows.Forms.CheckBox
    Friend WithEvents ResolutionName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ResId As System.Windows.Forms.ColumnHeader
    Friend WithEvents TypeId As System.Windows.Forms.ColumnHeader
    Friend WithEvents Id As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GrpResForMeeting As System.Windows.Forms.GroupBox
    Friend WithEvents lvw_ResForMeeting As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BtnRemoveResForMeeting As System.Windows.Forms.Button
    Friend WithEvents BtnAddResForMeeting As System.Windows.Forms.Button
    Friend WithEvents CMSAddResForMeeting As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TsAddToMeeting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSRemoveResForMeeting As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TsRemoveFromMeeting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtPlaceOfMeeting As WebControl.WebTextBox
    Friend WithEvents lvw_ResMaster As WebControl.WebListView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_print As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoOther As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rdoRegisteredOffice As System.Windows.Forms.RadioButton
    Friend WithEvents dtp_prvMeetDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_meettime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_place As WebControl.WebTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents dt_Appointment As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents dtp_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbdirName As WebControl.WebCombo
    Friend WithEvents lbl_dirName As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
#End Region

    ''' <summary>
    ''' None of the DataSets below is created here; each stays Nothing until assigned, and none is
    ''' in the components container, so the Dispose override does not release them.
    ''' </summary>
    Dim dtMeetingInfo As DataSet
    Dim dtResolutions As DataSet
    Dim dtLFAMappings As DataSet
    Dim lngContextID As Long
    Dim lngBoardID As Long
    ''' <summary>
    ''' prvBoardID is an Integer while lngBoardID is a Long, so assigning a board id above
    ''' 2,147,483,647 to it throws OverflowException.
    ''' </summary>
    Dim prvBoardID As Integer
    ''' <summary>
    ''' These business-layer references are declared without New, so every call through them needs
    ''' an instance assigned first.
    ''' </summary>
    Dim m_BLL As W23ACBLL.Commitee_BLL
    Dim m_cls_WordUtility As W23ACBLL.WordUtility_BLL
    Dim Dir As W23ACBLL.DirectorMaster
    Dim dsDIR As DataSet
    Dim des As W23ACBLL.DesignationMaster
    Dim XML As W23ACBLL.XMLdata_BLL
    Dim dsRES As DataSet
    Dim dsDesignation As DataSet
    Dim dsFinalData As DataSet
    Dim m_BoardBom_Bll As W23ACBLL.BoardMaster_BLL
    Dim wex As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Dlg and dlg1 are separate references, so a wait dialog shown through one must be closed
    ''' through the same field, or it stays open.
    ''' </summary>
    Private Dlg As frm_wait
    ''' <summary>
    ''' This field initializer runs before the constructor body, and so before InitializeComponent,
    ''' which means it cannot depend on any control.
    ''' </summary>
    Dim intboardtype As Integer = A.j.re(692904)
    Dim intperiodendingid As Integer
    Dim m_Genbll As W23ACBLL.GeneralInfo_BLL
    Dim dlg1 As frm_wait
    Dim boardmeeting As W23ACBLL.BoardMeeting_Word_BLL
    Dim dsResolution As DataSet
    ''' <summary>
    ''' A non-generic Hashtable, so keys and values come back as Object and need casting; it is
    ''' Nothing until assigned.
    ''' </summary>
    Dim htwordbmres As Hashtable
    Dim intleftCount As Integer
    ''' <summary>
    ''' Dates kept as text compare by character, not by date, so ordering or range checks need them
    ''' parsed first.
    ''' </summary>
    Dim strFromDate As String
    Dim strToDate As String
    ''' <summary>
    ''' A ListViewItem can sit in only one ListView at a time; adding this item to a second list
    ''' while it is still in the first throws ArgumentException unless it is removed or cloned
    ''' first.
    ''' </summary>
    Dim itmResmaster As ListViewItem


    ''' <summary>
    ''' InitializeComponent creates and lays out every control field, so no code may touch those
    ''' fields before this call; until then they are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
