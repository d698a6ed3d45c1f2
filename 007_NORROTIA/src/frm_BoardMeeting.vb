Imports System.Data
Imports W23ACBLL
Imports BrasatiaException
Imports System.Data.SqlClient
Imports Nrtf.Editor
Imports NORROTIA.frm_agenda_meeting
Imports System
Imports GenericDataGridView
Imports System.Type
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_BoardMeeting
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' WithEvents lets any method with a Handles clause naming one of these controls receive its
    ''' events. Reassigning such a field moves those handlers to the new instance. Friend makes
    ''' every control reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dt_Appointment As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_no As WebControl.WebTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtp_meettime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' gdv_Dirpresent and gdv_otherInvite are GenericDataGridView grids. The DataGridView column
    ''' fields declared further down are kept as separate fields so code can reach a column by field
    ''' instead of by index or name.
    ''' </summary>
    Friend WithEvents gdv_Dirpresent As GenericDataGridView.GenericDataGridView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtp_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_place As WebControl.WebTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents gdv_otherInvite As GenericDataGridView.GenericDataGridView
    Friend WithEvents lvw_advcheck As WebControl.WebListView
    Friend WithEvents txt_Name As WebControl.WebTextBox
    Friend WithEvents chk_advancesearch As System.Windows.Forms.CheckBox
    Friend WithEvents ResolutionName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ResId As System.Windows.Forms.ColumnHeader
    Friend WithEvents TypeId As System.Windows.Forms.ColumnHeader
    Friend WithEvents dtp_prvMeetDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Id As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GrpResForMeeting As System.Windows.Forms.GroupBox
    Friend WithEvents lvw_ResForMeeting As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BtnRemoveResForMeeting As System.Windows.Forms.Button
    Friend WithEvents BtnAddResForMeeting As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CMSAddResForMeeting As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TsAddToMeeting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSRemoveResForMeeting As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TsRemoveFromMeeting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtPlaceOfMeeting As WebControl.WebTextBox
    Friend WithEvents lvw_ResMaster As WebControl.WebListView
    ''' <summary>
    ''' If these two RadioButtons share a parent container, checking one clears the other
    ''' automatically, so at most one can be checked at a time.
    ''' </summary>
    Friend WithEvents rdoOther As System.Windows.Forms.RadioButton
    Friend WithEvents rdoRegisteredOffice As System.Windows.Forms.RadioButton
    Friend WithEvents btn_print As System.Windows.Forms.Button
    Friend WithEvents Col_DelName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_OtherDesig As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_OtherId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Desig As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' With ThreeState off, the cells of a DataGridViewCheckBoxColumn hold Boolean values. A cell
    ''' that was never set can still return Nothing from Value, so reads should allow for it.
    ''' </summary>
    Friend WithEvents Col_Attend As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Col_IsEntiled As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Col_Is_FMTA As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Col_IsChairman As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Col_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_DirMasId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txt_totdir As WebControl.WebTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_absentdir As WebControl.WebTextBox
    Friend WithEvents btn_addresolution As System.Windows.Forms.Button
    Friend WithEvents chk_Attend As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Txt_NoboardMeeting As WebControl.WebTextBox
    Friend WithEvents dtp_Tomeettime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents btn_video As System.Windows.Forms.Button

    ''' <summary>
    ''' These DataSets live at class level and persist between event handlers for the form's
    ''' lifetime. Each one is Nothing until it is assigned, so any code that reads one must run
    ''' after it has been filled.
    ''' </summary>
    Dim WS_dset_bmeet As DataSet
    Dim ws_dset_agenda As DataSet
    Dim ws_dset_attend As DataSet
    Dim ws_dset_resofboard As DataSet
    ''' <summary>
    ''' These Long and Integer identifiers default to zero until assigned. A zero id therefore
    ''' cannot be told apart from one that was never set.
    ''' </summary>
    Dim ws_lg_bm_id As Long
    Dim ws_lg_agenda_id As Long
    Dim ws_int_comp_type_id As Integer
    ''' <summary>
    ''' Each BLL reference starts as Nothing and must be created before its members are called.
    ''' Otherwise a NullReferenceException is thrown.
    ''' </summary>
    Dim ws_obj_cm_bll As W23ACBLL.Commitee_BLL
    Dim ws_obj_word_bll As W23ACBLL.WordUtility_BLL
    Dim ws_obj_dirmas As W23ACBLL.DirectorMaster
    Dim ws_dset_dir As DataSet
    Dim WP_xml_bll As W23ACBLL.XMLdata_BLL
    Dim WS_Dataset_BMeeting As DataSet
    Dim ds As DataSet
    Dim dset_bmeet As DataSet
    Dim bm_bll As W23ACBLL.BoardMaster_BLL
    Dim er As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' frm_wait and Frm_waitBM_Word are separate references of the same wait form type, so two wait
    ''' forms can be shown and closed independently.
    ''' </summary>
    Dim frm_wait As frm_wait
    ''' <summary>
    ''' This field starts at a fixed non-zero value. WS_int_bm_AttendAbsent and
    ''' WS_Int_Dir_TotalPresent start at zero by default.
    ''' </summary>
    Dim WS_int_bm_AttendPresent As Integer = 47089
    Dim WS_int_bm_AttendAbsent As Integer
    Dim ObjGenInfo As W23ACBLL.GeneralInfo_BLL
    Dim Frm_waitBM_Word As frm_wait
    Dim objBMWord As W23ACBLL.BoardMeeting_Word_BLL
    Dim WS_Int_Dir_TotalPresent As Integer
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. Concatenating with &amp; treats
    ''' Nothing as empty, but calling a String method on them throws.
    ''' </summary>
    Dim WS_str_DirPresent As String
    Dim WS_str_DirAbsent As String
    ''' <summary>
    ''' Only one ListViewItem is held here at a time; assigning another replaces the previous
    ''' reference.
    ''' </summary>
    Dim Context_lvw As ListViewItem

    ''' <summary>
    ''' Field initializers such as the one on WS_int_bm_AttendPresent run before this body. Every
    ''' control field stays Nothing until InitializeComponent returns, so code that touches controls
    ''' must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components container
        ' throws.
        Try
            ' disposing is True when Dispose is called explicitly and False when called from the
            ' finalizer. Managed components are released only in the True case, because during
            ' finalization they may already have been finalized.
            If disposing Then
                ' components stays Nothing when no designer component needed a container, and this
                ' check avoids a NullReferenceException in that case.
                If Not (components Is Nothing) Then
                    ' Disposing the container disposes every component added to it. The DataSets
                    ' and BLL objects held in fields are not touched here.
                    components.Dispose()
                End If
            End If
        Finally
            ' The base Form.Dispose disposes the child controls and releases the window handle.
            ' Running it last keeps the form intact while the components container is torn down.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
