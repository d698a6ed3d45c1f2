Imports W23ACBLL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_SharePaymentDetail
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method with a matching Handles clause receive this control's events.
    ''' Assigning a different instance to the field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents btn_New As System.Windows.Forms.Button
    Friend GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents grd_SPaymentDetail As GenericDataGridView.GenericDataGridView
    Friend GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_BoardMeetingNo As WebControl.WebTextBox
    Friend Label18 As System.Windows.Forms.Label
    Friend Label17 As System.Windows.Forms.Label
    Friend Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_CategoryOfShare As WebControl.WebCombo
    Friend Label3 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_save As System.Windows.Forms.Button
    ''' <summary>
    ''' The first-call date has its own picker. The second and third call dates have separate
    ''' pickers further down, and three checkboxes, one per call amount, are declared alongside
    ''' them.
    ''' </summary>
    Friend WithEvents dtp_DateOf1stCall As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDateofBoardMeeting As System.Windows.Forms.DateTimePicker
    Friend Label7 As System.Windows.Forms.Label
    Friend WithEvents chk_3rdCall_Amt As System.Windows.Forms.CheckBox
    Friend WithEvents chk_2ndCall_Amt As System.Windows.Forms.CheckBox
    Friend WithEvents chk_1stCall_Amt As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend Label1 As System.Windows.Forms.Label
    Friend Label5 As System.Windows.Forms.Label
    Friend Label4 As System.Windows.Forms.Label
    Friend WithEvents dtp_DateOf3rdCall As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_DateOf2ndCall As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk_AmtDueIsEqualToAmtPaid As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Select_All As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Radio buttons that share a container clear each other when one is checked. That makes the
    ''' yes and no choices exclusive without extra code, provided both sit in the same group.
    ''' </summary>
    Friend WithEvents rdb_IsPaidUp_No As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_IsPaidUp_Yes As System.Windows.Forms.RadioButton
    Friend Label6 As System.Windows.Forms.Label
    Friend Label8 As System.Windows.Forms.Label
    Friend Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl_PaymentType As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_PayDetails As System.Windows.Forms.Label
    Friend Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_NominalValue As WebControl.WebTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GpBox_PerShare As System.Windows.Forms.GroupBox
    Friend WithEvents txt_PremiumVal As WebControl.WebTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend Label14 As System.Windows.Forms.Label
    Friend WithEvents lbl_PayDetails_Atpar As System.Windows.Forms.Label
    ''' <summary>
    ''' These column fields are typed as grid columns. What they display and their order come from
    ''' the designer setup, not from these declarations.
    ''' </summary>
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmountDue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmountPaid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Both fields start at fixed nonzero hexadecimal constants rather than the default zero. Any
    ''' test against them must compare with those starting values, not assume a cleared state.
    ''' </summary>
    Dim flagstatusNo As Integer = &H808C8
    Dim flagStatusFormLoad As Integer = &H808CC
    'Declaration of Variables
    Dim AuthCap_BLL As AuthCapital_BLL
    Dim IncDec_BLL As ShareIncDecDetail_BLL
    Dim ApplicantMas_BLL As ApplicantMas_BLL
    Dim ShareAllotment_BLL As ShareAllotment_MBP1_BLL
    Dim IssCapital_BLL As IssuedCapitalMaster_BLL
    Dim AltSPaidStatus_BLL As AltS_PaidStatus_BLL
    Dim AltSNxtPayment_BLL As AltS_NextPayment_BLL
    Dim ShareMeeting_BLL As ShareBoardMeeting_MBP1_BLL
    Dim fmwait As frm_wait
    Dim WebEx As BrasatiaException.BrasatiaException
    Dim flag2ndCallStatus As Integer = &H808D0
    Dim flag3rdCallStatus As Integer = &H808D4
    ''' <summary>
    ''' These two flags are typed Double, so the hexadecimal Integer literal is widened to a Double
    ''' value when the field is initialised.
    ''' </summary>
    Dim flgSelectAllCheck_PayDetails As Double = &H808D8
    Dim FlgSelectAll_PayDetail_Autoclick As Double = &H808E0
    Dim FrmValid_Flag As Integer = &H808E8
    Dim ValidateClick_Flag As Integer = &H808EC
    ''' <summary>
    ''' There is no initializer, so the id starts at zero until something assigns it.
    ''' </summary>
    Dim MI_SharePaymentDetailsID As Integer
    ''' <summary>
    ''' Both dictionaries are keyed by Integer and start as Nothing. Adding an entry before one is
    ''' created fails, and adding a key that already exists throws ArgumentException.
    ''' </summary>
    Dim dic_ShareHolderKeys As Dictionary(Of Integer, Integer)
    ''' <summary>
    ''' This Boolean defaults to False.
    ''' </summary>
    Dim IsAutoCheck As Boolean
    Dim dic_AmountDue As Dictionary(Of Integer, Double)
    Dim dic_AmountPaid As Dictionary(Of Integer, Double)
    Dim ShareApplication_BLL As ShareAppMas_BLL
    Dim _1stCall_Atpar_Flag As Integer = &H808F0
    Dim _2ndCall_Atpar_Flag As Integer = &H808F4
    Dim _3rdCall_Atpar_Flag As Integer = &H808F8
    Dim strCategoryID As Integer = &H808FC
    Dim strClassID As Integer = &H80900
    Dim _1stCall_AmtDue As Integer = &H80904
    ''' <summary>
    ''' Every DataSet field starts as Nothing. Code that reads a table from one must first check it
    ''' was filled.
    ''' </summary>
    Dim ds_AltSPayDetails As DataSet
    Dim ds_ShareHolderDtl As DataSet
    Dim ds_ClassNom As DataSet
    Dim ds_AltSNxtPayment As DataSet
    Dim ds_AltSPayDetails_AtDueStatusNo As DataSet
    Dim ds_AltSPayDetails_AtPaidStatusNo As DataSet
    Dim ds_AtDueStatusNo As DataSet
    Dim ds_2ndPaidStatusNo As DataSet
    Dim ds_3rdPaidStatusNo As DataSet
    Dim ds_CategoryClass As DataSet

    ''' <summary>
    ''' Field initializers run after the implicit base constructor and before InitializeComponent.
    ''' The flag constants above are therefore already set when the controls are built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        PlacePayment()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base class cleanup still runs even if disposing the component
        ' container throws.
        Try
            If disposing Then
                ' The container can be Nothing when no designer component needed one, so it is
                ' checked before Dispose is called.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' The base Form.Dispose releases the window handle and the child controls. It is
            ' called with the same disposing value so managed resources are freed only on an
            ' explicit dispose.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
