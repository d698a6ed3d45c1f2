Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Runtime.InteropServices

''' <summary>
''' Purpose                 :   TO INPUT NO OF SHARES AND NO OF DEBENTURES ALLOTTED FOR OTHER THAN CASH
''' </summary>
''' <remarks></remarks>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Form2_SecuritiesAllottedForOtherThanCash
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Grid boxes are named txt_NonCash_&lt;row&gt;_&lt;kind&gt;, where row is a roman numeral from
    ''' i to viii and kind is PrefShr, EqShrWithoutDiffRights, EqShrWithDiffRights or Debentures, so
    ''' each cell is found by name rather than by position.
    ''' </summary>
    Friend WithEvents txt_NonCash_viii_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_viii_PrefShr As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_vii_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_vii_PrefShr As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_v_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_v_PrefShr As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_iv_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_iv_PrefShr As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_iii_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_iii_PrefShr As WebControl.WebTextBox
    ''' <summary>
    ''' Only rows i to v of the grid have a named particulars label (lbl_7a_i to lbl_7a_v); the
    ''' labels for the other rows are among the numbered Label fields.
    ''' </summary>
    Friend WithEvents lbl_7a_v_AmtPaidOnCalls As System.Windows.Forms.Label
    Friend WithEvents lbl_7a_iv_AmtDiscount As System.Windows.Forms.Label
    Friend WithEvents lbl_7a_iii_PreAmt As System.Windows.Forms.Label
    Friend WithEvents lbl_7a_ii_AmountTreated As System.Windows.Forms.Label
    Friend WithEvents lbl_7a_i_NominalValue As System.Windows.Forms.Label
    Friend WithEvents lbl_NonCash_Particulars As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' There is one check box for each grid column, and its suffix matches the textbox suffix of
    ''' that column.
    ''' </summary>
    Friend WithEvents chk_NonCash_Debentures As System.Windows.Forms.CheckBox
    Friend WithEvents chk_NonCash_EqShrWithDiffRights As System.Windows.Forms.CheckBox
    Friend WithEvents chk_NonCash_EqShrWithoutDiffRights As System.Windows.Forms.CheckBox
    Friend WithEvents chk_NonCash_PrefShr As System.Windows.Forms.CheckBox
    Friend WithEvents txt_NonCash_ii_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_ii_PrefShr As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_i_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_i_PrefShr As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_vi_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_vi_PrefShr As WebControl.WebTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_NonCash_ii_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_i_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_vi_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_viii_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_vii_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_v_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_iv_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_iii_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_ii_EqShrWithDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_i_EqShrWithDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_vi_EqShrWithDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_viii_EqShrWithDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_vii_EqShrWithDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_v_EqShrWithDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_iv_EqShrWithDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_NonCash_iii_EqShrWithDiffRights As WebControl.WebTextBox
    ''' <summary>
    ''' These controls hold the reference number of the related filing, the date of the
    ''' shareholders' resolution and the allotment date.
    ''' </summary>
    Friend WithEvents txt_SRNOfMgt_14_NonCash As WebControl.WebTextBox
    Friend WithEvents dtp_DateOfPassingShrHldrReso_NonCash As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_DateOfAllotmnt_NonCash As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl_SRNOfMgt_14_NonCash As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_DateOfPassingShrHldrReso_NonCash As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl_DateOfAllotmnt_NonCash As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each consideration row (7b i to vi) pairs a _Des box with an amount box; for services that
    ''' box ends in _Total instead of _Value, so code that loops over the rows by name must handle
    ''' that case.
    ''' </summary>
    Friend WithEvents txt_7b_v_ConvrtLoans_Value As WebControl.WebTextBox
    Friend WithEvents txt_7b_v_ConvrtLoans_Des As WebControl.WebTextBox
    Friend WithEvents lbl_7b_v_ConvrtLoans As System.Windows.Forms.Label
    Friend WithEvents txt_7b_iv_ConvrtDebentures_Value As WebControl.WebTextBox
    Friend WithEvents txt_7b_iv_ConvrtDebentures_Des As WebControl.WebTextBox
    Friend WithEvents lbl_7b_iv_ConvrtDebentures As System.Windows.Forms.Label
    Friend WithEvents txt_7b_vi_OtherConsideration_Value As WebControl.WebTextBox
    Friend WithEvents txt_7b_vi_OtherConsideration_Des As WebControl.WebTextBox
    Friend WithEvents txt_7b_iii_Services_Total As WebControl.WebTextBox
    Friend WithEvents txt_7b_iii_Services_Des As WebControl.WebTextBox
    Friend WithEvents txt_7b_ii_Goodwill_Value As WebControl.WebTextBox
    Friend WithEvents txt_7b_ii_Goodwill_Des As WebControl.WebTextBox
    Friend WithEvents txt_7b_i_PropAcquired_Value As WebControl.WebTextBox
    Friend WithEvents txt_7b_i_PropAcquired_Des As WebControl.WebTextBox
    Friend WithEvents lbl_7b_vi_OtherConsideration As System.Windows.Forms.Label
    Friend WithEvents lbl_7b_iii_Services As System.Windows.Forms.Label
    Friend WithEvents lbl_7b_ii_Goodwill As System.Windows.Forms.Label
    Friend WithEvents lbl_7b_i_PropAcquired As System.Windows.Forms.Label
    Friend WithEvents lbl_7b_Value As System.Windows.Forms.Label
    Friend WithEvents lbl_7b_Description As System.Windows.Forms.Label
    Friend WithEvents lbl_7b_Consideration As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents grpBox_8_ValuationReport As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The valuation report (group 8) and the agreement (group 7c) each keep their own Yes/No pair
    ''' in a separate group box.
    ''' </summary>
    Friend WithEvents rdb_ValRpt_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_ValRpt_No As WebControl.WebRadioButton
    Friend WithEvents grpBox_7c_Agreement As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_Agreemnt_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_Agreemnt_No As WebControl.WebRadioButton
    Friend WithEvents lbl_ValuationReport As System.Windows.Forms.Label
    Friend WithEvents lbl_Agreement As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label

    ''' <summary>
    ''' Nothing in the constructor or in Dispose creates this field or releases it.
    ''' </summary>
    Private objWait As frm_wait
    Private blnFirstLoad As Boolean '//FLAG FOR FIRST TIME FOR PAGE LOAD

    Private intValRptYesCount As Integer '//TO STORE TOTAL VALUATION REPORT YES IF 'YES' IS CLICKED
    Private intDetailsAddedCount As Integer '//TO STORE TOTAL NO OF DETAILS ADDED IF 'ADD' IS CLICKED
    Private intAgreementYesCount As Integer '// TO STORE TOTAL AGREEMENT YES IF 'YES' IS CLICKED
    Private dblNoOfShares As Double '// TO STORE NO OF SHARES FOR EACH CATEGORY
    Private dblNoOfDebentures As Double '//TO STORE NO OF DEBENTURES FOR EACH CATEGORY
    Private blnIsXbrl As Boolean   'CHECK FOR W-2(XBRL)
    ''' <summary>
    ''' Neither index is set in the constructor, so both start at 0.
    ''' </summary>
    Private intRowIndex As Integer
    Private intRecordIndex As Integer

    Sub New()

        ' This logging call runs before InitializeComponent, so no control exists yet when it
        ' runs.
        CS_DEV_ENTRY_LOG() ' ADDED FOR DEV ENTRY LOGS
        InitializeComponent()

        ' The flag is computed once, at construction, and is true whenever
        ' pub_FormTypeForPreviousVersion is anything other than Form_2. Changing that value later
        ' does not affect a form that is already open.
        blnIsXbrl = (pub_FormTypeForPreviousVersion <> FormType.Form_2)
        ' This must run after InitializeComponent because it acts on the controls created there;
        ' the cast passes the form as a plain Form.
        DisableColoursForEntireForm(CType(Me, System.Windows.Forms.Form))

        'Put panel name for the below property to support lock panel functionlity
        btn_Close.Tag = New clsKeyOpt() With {.KeyForceQuit = 1}
        ' Both tags are set after InitializeComponent because that is where the buttons are
        ' created; doing this earlier would dereference Nothing. Close is tagged with KeyForceQuit
        ' = 1 and Add with pnlLock as its panel name.
        btn_Add.Tag = New clsKeyOpt() With {.panelname = pnlLock}
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose always runs, even when disposing the
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose call (disposing = True), never
            ' on the finalizer path.
            If disposing Then
                ' The container can be Nothing when the designer created no components that need
                ' it, so it is checked before being disposed.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' Base disposal releases the window handle and the child controls, whatever the value
            ' of disposing.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
