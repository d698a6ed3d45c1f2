Imports System.Data.OleDb
Imports WebControl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_ShareAllotment
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form cleanup still runs if disposing the component
        ' container throws. Without it, the window handle and child controls could be left
        ' undisposed.
        Try
            ' disposing is True only on an explicit Dispose call. On the finaliser path it is
            ' False, and other managed objects must not be touched then, so only the base call
            ' runs.
            If disposing Then
                ' components stays Nothing when the designer placed no container-held components
                ' on the form. This check avoids a NullReferenceException in that case.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' Placed in Finally so that Form's own disposal, which also disposes the child
            ' controls, always happens whatever the earlier step did.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

    ''' <summary>
    ''' WithEvents on these control fields lets event handlers attach through Handles clauses.
    ''' Assigning a different instance to one of these fields moves those handlers to the new object
    ''' and detaches them from the old one.
    ''' </summary>
    Friend WithEvents GpBox_PanelHolder As UIComponents.GradientPanel
    Friend WithEvents GpBoxSTotal As System.Windows.Forms.GroupBox
    Friend WithEvents btn_New As System.Windows.Forms.Button
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_BoardMeetingNumber As WebControl.WebTextBox
    Friend WithEvents dtpDateofBoardMeeting As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cmb_CategoryOfShare As WebControl.WebCombo
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents btn_ShareApplicationMaster As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents dtp_DateofAllotment As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_AuthorisedShareCapital As WebControl.WebTextBox
    Friend WithEvents txt_ExactlyAllotedShare As WebControl.WebTextBox
    Friend WithEvents txt_ExactlyAllotedShareCapital As WebControl.WebTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_NoofAuthoriseshares As WebControl.WebTextBox
    Friend WithEvents txt_ActualShrAllotted As WebControl.WebTextBox
    Friend WithEvents txt_ShareTobeAllotted As WebControl.WebTextBox
    Friend WithEvents chk_SCSetting As System.Windows.Forms.CheckBox
    Friend WithEvents pnl_ShareCertificateSetting As System.Windows.Forms.Panel
    Friend WithEvents txt_ShareCertificateSetting As WebControl.WebTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents pnl_SCSetting_Top As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btn_Close_pnl_SCSetting As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents pnl_ShrCertSett_Lbl As System.Windows.Forms.Panel
    Friend WithEvents txt_NoofShareperCertificate As WebControl.WebTextBox
    Friend WithEvents GroupBox_Outer As System.Windows.Forms.GroupBox
    Friend WithEvents pnl_AllotPending_Total As System.Windows.Forms.Panel
    Friend WithEvents txt_Total_OfNoofShareToBeAlloted As WebControl.WebTextBox
    Friend WithEvents txt_Total_AmtToBe_AdjAlt_orCal As WebControl.WebTextBox
    Friend WithEvents txt_Total_AmtToBe_Refund As WebControl.WebTextBox
    Friend WithEvents txt_Total_OfActualNoofShareAlloted As WebControl.WebTextBox
    ''' <summary>
    ''' grd_ShareAllot and grd_ShareAlloted differ only in their ending, so check which grid a
    ''' change targets before editing either.
    ''' </summary>
    Friend WithEvents grd_ShareAllot As GenericDataGridView.GenericDataGridView
    Friend WithEvents pnl_AllotPending_Label As System.Windows.Forms.Panel
    Friend WithEvents lbl_PendingHeading As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Chk_sltall As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_ShrAppl_isEql_Allot As System.Windows.Forms.CheckBox
    Friend WithEvents grd_ShareAlloted As GenericDataGridView.GenericDataGridView
    Friend WithEvents pnl_AllotedShareLabel As System.Windows.Forms.Panel
    Friend WithEvents lbl_AllotedHeading As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewCheckBoxColumn2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_Mup As System.Windows.Forms.Button
    Friend WithEvents btn_Mdown As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SequanceNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button

    ''' <summary>
    ''' None of these business objects is created here, so each stays Nothing until some code
    ''' assigns it. Calling a member on one before that assignment throws a NullReferenceException.
    ''' </summary>
    Dim objShareAppMas_BLL As W23ACBLL.ShareAppMas_BLL
    Dim objBrasatiaException As BrasatiaException.BrasatiaException
    Dim objAuthCapital_BLL As W23ACBLL.AuthCapital_BLL
    Dim objApplicantMas_BLL As W23ACBLL.ApplicantMas_BLL
    Dim objShareBoardMeeting_MBP1_BLL As W23ACBLL.ShareBoardMeeting_MBP1_BLL
    Dim objShareAllotment_MBP1_BLL As W23ACBLL.ShareAllotment_MBP1_BLL
    Dim objShareIncDecDetail_BLL As W23ACBLL.ShareIncDecDetail_BLL
    Dim objIssuedCapitalMaster_BLL As W23ACBLL.IssuedCapitalMaster_BLL
    ''' <summary>
    ''' Like the business objects, this DataSet is Nothing until assigned, so code reading its
    ''' tables needs it filled first.
    ''' </summary>
    Dim ds_ShareAllotment As DataSet
    Dim objfrm_wait As frm_wait
    ''' <summary>
    ''' These Int32 counters start at 0 by language default, because they have no initialiser.
    ''' </summary>
    Dim iShowingRecordsinNavigation As Int32
    Dim iCountOfAllotedGrid As Int32
    Dim iCountOfApplGrid As Int32
    ''' <summary>
    ''' Field initialisers like this one run during construction before the body of New. The value
    ''' is therefore already set when InitializeComponent runs and when any event fires afterwards.
    ''' </summary>
    Dim iEachCertificatePopupLoad As Int32 = A.j.re(511712)
    ''' <summary>
    ''' ChkShareSel starts False, and both Double totals start at 0 until code accumulates into
    ''' them.
    ''' </summary>
    Dim ChkShareSel As Boolean
    Dim TotSelShare As Double
    Dim TotAmtToBe_Refund As Double
    ''' <summary>
    ''' These five Integer fields are fixed at construction from A.j.re, one value for each. Nothing
    ''' shown here reassigns them.
    ''' </summary>
    Dim intShare_CLName_AsseID As Integer = A.j.re(511716)
    Dim intShare_ActAlloted_AsseID As Integer = A.j.re(511720)
    Dim intShare_Refunded_AsseID As Integer = A.j.re(511724)
    Dim intShare_Alloted_AsseID As Integer = A.j.re(511728)
    Dim intShare_Balance_AsseID As Integer = A.j.re(511732)
    ''' <summary>
    ''' These two Double totals take their starting value from A.j.aaos rather than A.j.re, so their
    ''' type and source differ from the Int32 fields around them.
    ''' </summary>
    Dim Total_OfNoofSharetobeAloted As Double = A.j.aaos(511736)
    Dim Total_OfActualNoofShareAlloted As Double = A.j.aaos(511744)
    Dim Flg_ShareCertificateSetting As Int32 = A.j.re(511752)
    ''' <summary>
    ''' This counter has no initialiser, so it starts at 0.
    ''' </summary>
    Dim inCount_DB_Insert_ChangeName As Int32
    Dim objShareLedgerFolio_BLL As W23ACBLL.ShareLedgerFolio_BLL
    ''' <summary>
    ''' These DataSet fields, including the _filter ones, are all Nothing at construction. Code that
    ''' reads or copies between them needs the source set assigned first.
    ''' </summary>
    Dim ds_ShareAllotment_Old As DataSet
    Dim ds_ShareAlloted_All As DataSet
    Dim ds_ShareAplnGrid As DataSet
    Dim ds_ShareAllotmentGrid As DataSet
    Dim ds_ShareAlloted_All_filter As DataSet
    Dim ds_ShareApplnGrid_filter As DataSet
    Dim ds_ShareAllotmentGrid_filter As DataSet
    ''' <summary>
    ''' Both flags start False, because Boolean fields default to False when no initialiser is
    ''' given.
    ''' </summary>
    Dim IsEditClick As Boolean
    Dim IstabChange_isTrue As Boolean
    ''' <summary>
    ''' strSelectedTab is explicitly set to an empty String, so it is never Nothing. Comparisons and
    ''' length checks on it will not throw before a tab value is stored.
    ''' </summary>
    Dim strSelectedTab As String = ""
    Dim intBoardMetingNo As Int32 = A.j.re(511756)
    ''' <summary>
    ''' foundAllValue starts False, since it has no initialiser.
    ''' </summary>
    Dim foundAllValue As Boolean
    ''' <summary>
    ''' The dictionary is declared but not created, so it is Nothing until a New Dictionary is
    ''' assigned. Calling Add or reading a key before that throws. Keys are Int32 and values are
    ''' Double.
    ''' </summary>
    Dim dic As Dictionary(Of Int32, Double)
    Dim ds_AllApplGrid As DataSet

    ''' <summary>
    ''' InitializeComponent must run before any control field is used. Until it runs, every
    ''' WithEvents control above is Nothing, and no Handles-bound event can fire.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
End Class
