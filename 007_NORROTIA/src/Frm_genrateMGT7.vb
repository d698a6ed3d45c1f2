Imports W23ACBLL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_genrateMGT7
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form disposal runs even if disposing the component
        ' container throws. The base disposal releases the window handle and the child controls,
        ' so skipping it would leak them.
        Try
            ' disposing is True when Dispose is called explicitly, for example when the form is
            ' closed or disposed in code, and False on the finalizer path. Only in the True case
            ' is it safe to touch other managed objects such as the container.
            If disposing Then
                ' components stays Nothing until something assigns a container to it, so this
                ' check prevents a NullReferenceException during disposal.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' This call sits in Finally so it runs whether or not components.Dispose succeeded,
            ' and it runs on both the explicit and the finalizer path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

    Friend WithEvents gdv_StockEx As GenericDataGridView.GenericDataGridView
    ''' <summary>
    ''' A DateTimePicker's Value always holds a DateTime, never Nothing. Code that reads these
    ''' pickers therefore gets a date even if the user never touched the control, so a blank date
    ''' cannot be told apart from the default by Value alone.
    ''' </summary>
    Friend WithEvents dt_finyearPeriodFRom As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_finyearPeriodTo As System.Windows.Forms.Label
    Friend WithEvents lbl_finyearPeriodFRom As System.Windows.Forms.Label
    Friend WithEvents dt_finyearPeriodTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents gdv_Auditor As GenericDataGridView.GenericDataGridView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents cmb_Certificate As WebControl.WebCombo
    Friend WithEvents lbl_Certificate As System.Windows.Forms.Label
    Friend WithEvents dtp_dated As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmb_signdby As WebControl.WebCombo
    Friend WithEvents lbl_Signedby As System.Windows.Forms.Label
    Friend WithEvents lbl_dated As System.Windows.Forms.Label
    Friend WithEvents lbl_BoardResNo As System.Windows.Forms.Label
    Friend WithEvents txt_BoardResNo As WebControl.WebTextBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Radio buttons with the same parent container uncheck each other automatically, but both can
    ''' start unchecked. A yes/no pair like this does not by itself guarantee that an answer was
    ''' chosen.
    ''' </summary>
    Friend WithEvents rb_ShareN As System.Windows.Forms.RadioButton
    Friend WithEvents rb_ShareY As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_ShareCapital As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents RegStockN As System.Windows.Forms.RadioButton
    Friend WithEvents RegStockY As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_Sharelisted As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_CIN As System.Windows.Forms.Label
    Friend WithEvents btn_prefill As System.Windows.Forms.Button
    Friend WithEvents txt_CIN As WebControl.WebTextBox
    Friend WithEvents lbl_RegAddd As System.Windows.Forms.Label
    Friend WithEvents Txt_RegOffice As WebControl.WebTextBox
    Friend WithEvents lbl_NameRg As System.Windows.Forms.Label
    Friend WithEvents txt_NameReg As WebControl.WebTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lbl_Name As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lbl_Specify As System.Windows.Forms.Label
    Friend WithEvents Txt_SpecifySame As WebControl.WebTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lbl_dueDate As System.Windows.Forms.Label
    Friend WithEvents dt_dueAGM_Grant_Extension As System.Windows.Forms.DateTimePicker
    Friend WithEvents rb_frmWhthrExtnsnNo As System.Windows.Forms.RadioButton
    Friend WithEvents rb_frmWhthrExtnsnYes As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_dueAGM_Grant_Extension As System.Windows.Forms.Label
    Friend WithEvents lbl_frmWhthrExtnsn As System.Windows.Forms.Label
    Friend WithEvents lbl_frmDueDateAGM As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lbl_frmAGMDate As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents dt_frmDueDateAGM As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_frmWhthrAGMHeld As System.Windows.Forms.Label
    Friend WithEvents dt_frmAGMDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents rb_frmWhthrAGMHeldYes As System.Windows.Forms.RadioButton
    Friend WithEvents rb_frmWhthrAGMHeldNO As System.Windows.Forms.RadioButton
    Friend WithEvents rub_CompilN As System.Windows.Forms.RadioButton
    Friend WithEvents rub_CompilY As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_attachment As System.Windows.Forms.Label
    Friend WithEvents Txt_supporting As WebControl.WebTextBox
    Friend WithEvents lbl_dacument As System.Windows.Forms.Label
    Friend WithEvents rub_wetherCompN As System.Windows.Forms.RadioButton
    Friend WithEvents rub_wetherCompY As System.Windows.Forms.RadioButton
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Txt_AgmGranted As WebControl.WebTextBox
    ''' <summary>
    ''' A BackgroundWorker raises DoWork on a thread-pool thread, so its handler must not touch
    ''' these controls directly. ProgressChanged and RunWorkerCompleted come back on the UI thread
    ''' when RunWorkerAsync is called from the UI thread, which makes them the place to update the
    ''' form.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_delMember As System.Windows.Forms.Button
    Friend WithEvents btn_delPanalty As System.Windows.Forms.Button
    Friend WithEvents btn_deldetailCom As System.Windows.Forms.Button
    Friend WithEvents btn_genratePDF As System.Windows.Forms.Button
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmb_CertificateName As WebControl.WebCombo
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Prefillall As System.Windows.Forms.Button
    Friend WithEvents btn_exportexobj As System.Windows.Forms.Button
    Friend WithEvents btn_exportexobjpenalty As System.Windows.Forms.Button
    Friend WithEvents btn_exportoffence As System.Windows.Forms.Button
    ''' <summary>
    ''' A DataGridViewComboBoxColumn raises the grid's DataError event when a cell value is not
    ''' among the column's items. Any data loaded into a grid that uses this column must therefore
    ''' match those items.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn2 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbl_wetherCom As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Exl_susi As System.Windows.Forms.Button
    Friend WithEvents btnSubdelete As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btn_Previousfrm As System.Windows.Forms.Button
    Friend WithEvents btn_UplTemp As System.Windows.Forms.Button

    ''' <summary>
    ''' The business-layer objects and DataSets declared from here on are not created by any
    ''' initializer. They stay Nothing until code elsewhere in the class assigns them, so any use
    ''' before that assignment throws a NullReferenceException.
    ''' </summary>
    Dim objGeneralInfo As GeneralInfo_BLL
    ''' <summary>
    ''' Field initializers run as each form instance is constructed, in declaration order, after the
    ''' implicit MyBase.New and before the body of New. This value, and those of intValue5,
    ''' intValue6 and intValue7, are therefore fixed before InitializeComponent creates any control.
    ''' </summary>
    Dim intStatus As Integer = A.j.re(164400)
    ''' <summary>
    ''' An unassigned Integer field defaults to 0, which is also the index of a grid's first row. A
    ''' value of 0 here cannot by itself show that no row was picked.
    ''' </summary>
    Dim intRowIndex As Integer
    Dim strMessage As String
    Dim objDesignation As DesignationMaster
    Dim objXmlData As XMLdata_BLL
    Dim dsData1 As System.Data.DataSet
    Dim dsData2 As System.Data.DataSet
    Dim dsData3 As System.Data.DataSet
    Dim frmWait As frm_wait
    Dim objException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Inside a class, Dim declares a Private field. These Private counters therefore have exactly
    ''' the same accessibility as the Dim fields around them, and all of them start at 0.
    ''' </summary>
    Private intCount1 As Integer
    Private intCount2 As Integer
    Private intCount3 As Integer
    Dim intValue1 As Integer
    Dim intValue2 As Integer
    Dim intValue3 As Integer
    Dim intValue4 As Integer
    Dim dsData4 As System.Data.DataSet
    Dim dsData5 As System.Data.DataSet
    Dim arrList1 As ArrayList
    ''' <summary>
    ''' In VB.NET the As clause applies to every name in the list, so arrList2 and arrList3 are both
    ''' typed ArrayList. Both start as Nothing, like the other lists, until code elsewhere creates
    ''' them.
    ''' </summary>
    Dim arrList2, arrList3 As ArrayList
    Dim arrList4 As ArrayList
    Dim arrList5 As ArrayList
    Dim arrList6 As ArrayList
    Dim arrList7 As ArrayList
    Dim arrList8 As ArrayList
    Dim arrList9 As ArrayList
    Dim arrList10 As ArrayList
    ''' <summary>
    ''' This initializer runs during construction, after intStatus and before intValue6 and
    ''' intValue7, following declaration order. The arrList11 and arrList12 declarations between
    ''' them have no initializer and take no part in that sequence.
    ''' </summary>
    Dim intValue5 As Integer = A.j.re(164404)
    Dim arrList11 As ArrayList
    Dim intValue6 As Integer = A.j.re(164408)
    Dim arrList12 As ArrayList
    Dim intValue7 As Integer = A.j.re(164412)
    Dim objSubsidiaryComp As SubsidiaryComp_BLL
    Dim dsSubsidiary As System.Data.DataSet
    ''' <summary>
    ''' frmWait and frmWait2 are separate fields, so code can hold two frm_wait instances at once.
    ''' Each one stays Nothing until it is assigned.
    ''' </summary>
    Dim frmWait2 As frm_wait
    Dim dsData6 As System.Data.DataSet
    Dim dsData7 As System.Data.DataSet
    ''' <summary>
    ''' Unlike the other object fields, objToolTip is constructed eagerly with every form instance.
    ''' It therefore exists before InitializeComponent runs and does not depend on the components
    ''' container.
    ''' </summary>
    Dim objToolTip As System.Windows.Forms.ToolTip = New System.Windows.Forms.ToolTip

    ''' <summary>
    ''' VB inserts an implicit MyBase.New call before the field initializers run. Every Friend
    ''' WithEvents control field is Nothing until InitializeComponent returns, so any setup that
    ''' reads controls or grids must come after this line. Declaring this parameterless constructor
    ''' is also the only way the shown code creates the form.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
