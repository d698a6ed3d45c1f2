Imports W23ACBLL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_DirectorMas
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' cmb_designation is a WebCombo, not a standard ComboBox, so its members follow that control's
    ''' API.
    ''' </summary>
    Friend WithEvents cmb_designation As WebControl.WebCombo
    Friend WithEvents txt_LName As WebControl.WebTextBox
    Friend WithEvents Dtp_Dob As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmb_Gender As System.Windows.Forms.ComboBox
    Friend WithEvents txt_MName As WebControl.WebTextBox
    Friend WithEvents txt_Name As WebControl.WebTextBox
    Friend WithEvents txt_Din As WebControl.WebTextBox
    Friend WithEvents btnPreeFill As System.Windows.Forms.Button
    Friend WithEvents txt_Passport As WebControl.WebTextBox
    Friend WithEvents cmb_country As WebControl.WebCombo
    Friend WithEvents txt_AddLine2 As WebControl.WebTextBox
    Friend WithEvents cmb_state As WebControl.WebCombo
    Friend WithEvents txt_Email As WebControl.WebTextBox
    Friend WithEvents txt_Phone As WebControl.WebTextBox
    Friend WithEvents txt_AddLine1 As WebControl.WebTextBox
    Friend WithEvents txt_PinCode As WebControl.WebTextBox
    Friend WithEvents txt_City As WebControl.WebTextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    ''' <summary>
    ''' lst_director is a ListView whose columns are ColumnHeader1 to ColumnHeader5, listed out of
    ''' order in these declarations. Any code that reads sub-item positions must follow the order
    ''' the columns were added, not the order of these field names.
    ''' </summary>
    Friend WithEvents lst_director As System.Windows.Forms.ListView
    Friend WithEvents btn_delete As System.Windows.Forms.Button
    ''' <summary>
    ''' BackgroundWorker runs its DoWork handler on a thread-pool thread. Controls on this form
    ''' should be touched from ProgressChanged or RunWorkerCompleted, which run on the thread that
    ''' started the worker.
    ''' </summary>
    Friend WithEvents bkw_LoadData As System.ComponentModel.BackgroundWorker
    Friend WithEvents DeleteDesignationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_clear As System.Windows.Forms.Button
    Friend WithEvents dt_Appointment As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn_video As System.Windows.Forms.Button
    Friend WithEvents txt_VoterID As WebControl.WebTextBox
    Friend WithEvents txt_AadhaarNum As WebControl.WebTextBox
    Friend WithEvents txt_AreaOfOccupation As WebControl.WebTextBox
    Friend WithEvents txt_FatherName As WebControl.WebTextBox
    Friend WithEvents txt_Nationality As WebControl.WebTextBox
    Friend WithEvents txt_Fax As WebControl.WebTextBox
    Friend WithEvents txt_MblCode As WebControl.WebTextBox
    Friend WithEvents txt_Mobile As WebControl.WebTextBox
    Friend WithEvents txt_PhoneCode As WebControl.WebTextBox
    Friend WithEvents cmb_Occupation As WebControl.WebCombo
    Friend WithEvents lbl_MembrshpNum As System.Windows.Forms.Label
    Friend WithEvents txt_MembrshpNum As WebControl.WebTextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents rdb_Spouse As WebControl.WebRadioButton
    Friend WithEvents rdb_Daughter As WebControl.WebRadioButton
    Friend WithEvents rdb_Son As WebControl.WebRadioButton
    Friend WithEvents Cmb_District As WebControl.WebCombo
    Friend WithEvents btn_Import As System.Windows.Forms.Button
    Friend WithEvents Cmb_ocuArea As WebControl.WebCombo
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Txt_dlNo As WebControl.WebTextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents cmb_Eduction As WebControl.WebCombo
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents dtp_Resig As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_resi As System.Windows.Forms.Label
    Friend WithEvents btn_GotoDir3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' ht starts as Nothing and stays that way until it is assigned.
    ''' </summary>
    Dim ht As Hashtable


    ''' <summary>
    ''' _dialog is Nothing until a frm_wait instance is assigned to it.
    ''' </summary>
    Dim _dialog As frm_wait
    Dim _Being As BrasatiaException.BrasatiaException
    Dim designationobj As DesignationMaster
    Dim directorobj As DirectorMaster
    ''' <summary>
    ''' currentRowIndex starts at -1, which no zero-based row index can take, so it begins outside
    ''' every row. der also starts at -1.
    ''' </summary>
    Dim currentRowIndex As Integer = -1
    Dim der As Integer = -1
    ''' <summary>
    ''' ds starts as Nothing, while dsDirectorMas below is created with the form. Code must assign
    ''' ds before reading it.
    ''' </summary>
    Dim ds As DataSet

    ''' <summary>
    ''' Because of the New, dsDirectorMas is never Nothing when the form is first built. It starts
    ''' with no tables.
    ''' </summary>
    Dim dsDirectorMas As New DataSet


    Dim xml_bll As XmlStructureMas_BLL
    ''' <summary>
    ''' This field initializer runs once for each form instance, before the constructor body and so
    ''' before InitializeComponent. The call therefore cannot depend on any control, and the flag
    ''' keeps the value it had at construction unless code assigns it again.
    ''' </summary>
    Dim preadded_yn As Boolean = _
        GetPreadded_YnConfig(CallFromComponent.DirectorDet)
    ''' <summary>
    ''' CompanyLimited_yn defaults to False, Dirtemp_Name to Nothing and dsrec to Nothing until code
    ''' assigns them.
    ''' </summary>
    Dim CompanyLimited_yn As Boolean
    Dim Dirtemp_Name As String
    Dim dsrec As DataSet

    ''' <summary>
    ''' xml_bllPA is a second XmlStructureMas_BLL field, separate from xml_bll. Both are Nothing
    ''' until assigned.
    ''' </summary>
    Dim xml_bllPA As XmlStructureMas_BLL
    ''' <summary>
    ''' DT_TbltblA1 and DT_TbltblA5 are Nothing until assigned.
    ''' </summary>
    Dim DT_TbltblA1 As DataTable
    Dim DT_TbltblA5 As DataTable

    ''' <summary>
    ''' As an Integer, Temp_SearchPresentSlNo starts at 0, not -1 like the row indexes above.
    ''' </summary>
    Dim Temp_SearchPresentSlNo As Integer

    ''' <summary>
    ''' InitializeComponent creates the controls declared above and sets their layout. Any code that
    ''' touches those controls must run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base class still releases its own resources even if disposing
        ' the components container throws.
        Try
            ' disposing is True only on an explicit Dispose call. When the finalizer calls with
            ' False, other managed objects may already be finalized and must not be touched.
            If disposing Then
                ' components is Nothing when nothing has assigned a container to it, so this check
                ' avoids a null reference.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' Form.Dispose also disposes the child controls in its Controls collection and
            ' releases the window handle. That makes this the last call the form needs.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
