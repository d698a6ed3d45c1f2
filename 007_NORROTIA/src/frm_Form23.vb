Imports W23ACBLL.Form23_BLL
Imports W23ACEntity.Form23_Entity

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Form23
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is declared WithEvents, so any method with a Handles clause on it is
    ''' bound automatically, and assigning a new instance to the field moves those handlers to the
    ''' new control. Friend access lets other code in the same assembly reach the controls directly.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_DigiSignBy As WebControl.WebCombo
    Friend WithEvents lbl_DigiSignBy As System.Windows.Forms.Label
    Friend WithEvents dtp_Dated As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Dated As System.Windows.Forms.Label
    Friend WithEvents txt_ResoNo As WebControl.WebTextBox
    Friend WithEvents lbl_ResoNo As System.Windows.Forms.Label
    Friend WithEvents lbl_Verification As System.Windows.Forms.Label
    ''' <summary>
    ''' The column headers declared further down are separate fields, so code can refer to a column
    ''' through its field, for example its Index, instead of a fixed position in the list view.
    ''' </summary>
    Friend WithEvents lvw_DtlsOfReso As System.Windows.Forms.ListView
    Friend WithEvents btn_DtlsOfReso As System.Windows.Forms.Button
    Friend WithEvents txt_NumOfResoOrAgreemnt As WebControl.WebTextBox
    Friend WithEvents lbl_NumOfResoOrAgreemnt As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents grpBox_FilingOf As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These are check boxes, not radio buttons, so the resolution, agreement, postal ballot and
    ''' other filing options in grpBox_FilingOf can be ticked in any combination, including none.
    ''' </summary>
    Friend WithEvents chk_FilingOf_Agreemnt As WebControl.WebCheckBox
    Friend WithEvents chk_FilingOf_Reso As WebControl.WebCheckBox
    Friend WithEvents lbl_FilingOf As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chk_FilingOf_PostalBallot As WebControl.WebCheckBox
    ''' <summary>
    ''' These headers from PurposeOfReso to RcdNo make up the columns of the resolution list above.
    ''' </summary>
    Friend WithEvents PurposeOfReso As System.Windows.Forms.ColumnHeader
    Friend WithEvents SectionNo_2013 As System.Windows.Forms.ColumnHeader
    Friend WithEvents SectionNo_1956 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Authority_Reso As System.Windows.Forms.ColumnHeader
    Friend WithEvents TypeOfReso As System.Windows.Forms.ColumnHeader
    Friend WithEvents ResoPassedByPB As System.Windows.Forms.ColumnHeader
    Friend WithEvents OtherPurpose_Reso As System.Windows.Forms.ColumnHeader
    Friend WithEvents SubjMatter As System.Windows.Forms.ColumnHeader
    Friend WithEvents ID_Reso As System.Windows.Forms.ColumnHeader
    Friend WithEvents RcdNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents txt_TtlNumOfMembrs As WebControl.WebTextBox
    Friend WithEvents lbl_TtlNumOfMembrs As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txt_SRN As WebControl.WebTextBox
    Friend WithEvents lbl_SRN As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents chk_FilingOf_ProReso As WebControl.WebCheckBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents lbl_CertifiedBy As System.Windows.Forms.Label
    Friend WithEvents cmb_CertifiedBy As WebControl.WebCombo
    Friend WithEvents btn_GeneratePDF As System.Windows.Forms.Button
    Friend WithEvents dtp_DateOfPassingPostalBallotReso As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_PassingReso As System.Windows.Forms.Label
    Friend WithEvents lbl_PassingPostalBallotReso As System.Windows.Forms.Label
    Friend WithEvents dtp_DateOfNotice_PBReso As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Notice_Reso As System.Windows.Forms.Label
    Friend WithEvents dtp_DateOfPassingReso As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_DateOfPassingOfReso As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents dtp_DateOfNotice_Reso As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_DateOfDispatch As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbl_Notice_PostalBallotReso As System.Windows.Forms.Label
    Friend WithEvents cmb_DescOfMainDiv As WebControl.WebCombo
    Friend WithEvents lbl_DescriptionOfMainDiv As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txt_Main_Division As WebControl.WebTextBox
    Friend WithEvents lbl_Main_Division As System.Windows.Forms.Label
    Friend WithEvents grpBox_ChangeInIndusAct As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The Yes and No choices sit in their own group box, grpBox_ChangeInIndusAct, apart from the
    ''' winding-up mode pair in grpBox_ModeOfWindingUp.
    ''' </summary>
    Friend WithEvents rdb_ChangeInIndusAct_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_ChangeInIndusAct_No As WebControl.WebRadioButton
    Friend WithEvents lbl_ChangeInIndusAct As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' Two tab pages split the form's inputs, so a control can be hidden from view on one page
    ''' while its value is still held and readable.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The agreement list uses its own set of column headers, Purpose through RecordNum, apart from
    ''' the resolution list's headers.
    ''' </summary>
    Friend WithEvents lvw_DtlsOfAgreemnt As System.Windows.Forms.ListView
    Friend WithEvents Purpose As System.Windows.Forms.ColumnHeader
    Friend WithEvents DateOfAgreement As System.Windows.Forms.ColumnHeader
    Friend WithEvents Authority As System.Windows.Forms.ColumnHeader
    Friend WithEvents Section As System.Windows.Forms.ColumnHeader
    Friend WithEvents OtherPurpose As System.Windows.Forms.ColumnHeader
    Friend WithEvents SubjectMatter As System.Windows.Forms.ColumnHeader
    Friend WithEvents Section_1956 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents RecordNum As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_DtlsOfAgreemnt As System.Windows.Forms.Button
    Friend WithEvents dtp_DateOfCommencement As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_DateOfCommencement As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents grpBox_ModeOfWindingUp As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_Members As WebControl.WebRadioButton
    Friend WithEvents rdb_Creditors As WebControl.WebRadioButton
    Friend WithEvents lbl_ModeOfWindingUp As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' The liquidator list's columns run from IncometaxPAN through the two unnamed ColumnHeader
    ''' fields. Any code that reads a row by subitem position depends on that column order.
    ''' </summary>
    Friend WithEvents lvw_DtlsOfLiquidator As System.Windows.Forms.ListView
    Friend WithEvents IncometaxPAN As System.Windows.Forms.ColumnHeader
    Friend WithEvents pName As System.Windows.Forms.ColumnHeader
    Friend WithEvents Addrs_Line1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Addrs_Line2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Addrs_City As System.Windows.Forms.ColumnHeader
    Friend WithEvents Addrs_State As System.Windows.Forms.ColumnHeader
    Friend WithEvents Addrs_Country As System.Windows.Forms.ColumnHeader
    Friend WithEvents Addrs_PinCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_AddLiquidator As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lbl_liquditor As System.Windows.Forms.Label
    Friend WithEvents Txt_liqudatior As WebControl.WebTextBox
    Friend WithEvents cmb_designation As WebControl.WebCombo
    Friend WithEvents lbl_designation As System.Windows.Forms.Label
    Friend WithEvents btn_UplTemp As System.Windows.Forms.Button

#Region "Declare Variables & Objects"

    ''' <summary>
    ''' These fields are declared without New, so they stay Nothing until something assigns them.
    ''' Code must assign them before first use.
    ''' </summary>
    Private frmWait As frm_wait
    Private objForm23BLL As W23ACBLL.Form23_BLL
    ''' <summary>
    ''' A second business-layer reference lets two separate Form23_BLL instances be held at the same
    ''' time.
    ''' </summary>
    Private objForm23BLL2 As W23ACBLL.Form23_BLL
    Private objException As BrasatiaException.BrasatiaException
    Private strValue As String
    Private intValue1, intValue2 As Integer
    ''' <summary>
    ''' dsData1 has no New and starts as Nothing. In VB, declaring dsData2 through dsData5 together
    ''' with As New gives each one its own empty DataSet, so they never share one instance.
    ''' </summary>
    Private dsData1 As DataSet
    Private dsData2, dsData3, dsData4, dsData5 As New DataSet
    ''' <summary>
    ''' Each of these three lists is its own empty ArrayList from construction. arrList4 to
    ''' arrList7, declared later without New, start as Nothing.
    ''' </summary>
    Private arrList1, arrList2, arrList3 As New ArrayList

    ''' <summary>
    ''' Boolean fields start False, and intIndex starts at 0, until code sets them.
    ''' </summary>
    Private blnFlag1, blnFlag2, blnFlag3 As Boolean
    Private frmDetailsOfResolution As frm_Form23_DetailsOfResolution
    Private objLiquidator As W23ACEntity.Form23_Liquidator
    Private intIndex As Integer
    ''' <summary>
    ''' Field initializers run before the body of New, so each permission flag is read once when the
    ''' form is created. A change to the value after the form opens is not seen by this instance.
    ''' </summary>
    Private blnCanInsertResoDetails As Boolean = A.j.re(i_Boolean.t_CanInsertResoDetails)
    Private blnCanInsertAgreementDetails As Boolean = A.j.re(i_Boolean.t_CanInsertAgreementDetails)
    Private blnCanInsertLiquidatorDetails As Boolean = A.j.re(i_Boolean.t_CanInsertLiquidatorDetails)
    Private arrList4, arrList5, arrList6 As ArrayList
    Private objDesignationMaster As W23ACBLL.DesignationMaster
    Private dsDesignation As DataSet
    Private arrList7 As ArrayList
    ''' <summary>
    ''' These two flags are also taken once at construction, the same way as the insert flags above.
    ''' </summary>
    Private blnCanUpdateRegisteredOffice As Boolean = A.j.re(i_Boolean.t_CanUpdateRegisteredOffice)
    Private blnCanUpdatePrincipalPlaceOfBusiness As Boolean = A.j.re(i_Boolean.t_CanUpdatePrincipalPlaceOfBusiness)
    ''' <summary>
    ''' intValue3 and intValue4 start at 0. dsData6 is its own empty DataSet.
    ''' </summary>
    Private intValue3, intValue4 As Integer
    Private dsData6 As New DataSet
    ''' <summary>
    ''' The threshold is also fixed at construction and kept as a Double. Any later comparison
    ''' against a turnover uses this captured value.
    ''' </summary>
    Private dblThresholdTurnover As Double = A.j.aaos(i_Double.t_Int_ThresholdTurnover)
    ''' <summary>
    ''' Unlike strValue, which starts as Nothing, this string starts empty, so string operations on
    ''' it do not raise a null reference error before it is first set.
    ''' </summary>
    Private strValue2 As String = ""
#End Region

    ''' <summary>
    ''' InitializeComponent creates every control field declared above. Until it returns those
    ''' fields are Nothing, so any setup that touches controls must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base class is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, and other managed objects
            ' must not be touched then. So the container is released only on an explicit Dispose.
            If disposing Then
                ' The container can be Nothing when no component on the form needed one. This
                ' check keeps Dispose from failing in that case.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' The base Form then releases its window handle and child controls. Leaving this call
            ' out would leak those resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
