Imports W23ACBLL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Form2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declares every control on the allotment form as a Friend WithEvents field, then the private
    ''' fields that hold the form's working state at form level. Because each control field is
    ''' WithEvents, VB keeps Handles clauses attached to whatever control the field currently holds,
    ''' so reassigning a field moves its handlers from the old instance to the new one. The controls
    ''' include check-box groups for kind of security and type of issue, date pickers and text boxes
    ''' for allotment particulars, three list views each paired with an Add button, text-box grids
    ''' for capital and debt structure, and combo boxes for verification. The private fields at the
    ''' end start as Nothing, zero or False until something assigns them.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    ''' <summary>
    ''' The declared pages are TabPage1, TabPage2, TabPage3 and TabPage5, with no TabPage4 field.
    ''' TabPages is indexed by the order pages were added, not by name, so code that selects a page
    ''' by position must not assume the number in a name is its index.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_AddSecAllottedForNonCash As System.Windows.Forms.Button
    ''' <summary>
    ''' A ListView stores each row's values as SubItems, read back by index in the order of its
    ''' Columns collection. Adding, removing or reordering a column header shifts every index used
    ''' to write or read rows in this list.
    ''' </summary>
    Friend WithEvents lvw_SecAllottedForNonCash As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader_ As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The PS, ESWODR, ESWDR and Debt headers repeat in sets of four numbered 1 to 8, which gives 8
    ''' × 4 = 32 headers. Sets 1 and 2 are declared here and sets 3 to 8 further down.
    ''' </summary>
    Friend WithEvents PS1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ESWODR1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ESWDR1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Debt1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PS2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ESWODR2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ESWDR2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Debt2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_AddSecAllottedForCash As System.Windows.Forms.Button
    Friend WithEvents lvw_SecAllottedForCash As System.Windows.Forms.ListView
    ''' <summary>
    ''' DateOfAllotment here is a ColumnHeader, not a date. The picker that holds an allotment date
    ''' is dtp_DateOfAllotment, and the bonus-share picker is dtp_BS_DateOfAllotment, so a search on
    ''' the bare name lands on this header.
    ''' </summary>
    Friend WithEvents DateOfAllotment As System.Windows.Forms.ColumnHeader
    Friend WithEvents DateOfPassinShrhldrReso As System.Windows.Forms.ColumnHeader
    Friend WithEvents SRN_FormMGT_14 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The _Cash suffix separates these four headers from PrefShr, EqShrWithoutDiffRights,
    ''' EqShrWithDiffRights and Debentures, which are declared later without the suffix. Both sets
    ''' use ColumnHeader as their type, so the compiler will not catch a mix-up between them.
    ''' </summary>
    Friend WithEvents PrefShr_Cash As System.Windows.Forms.ColumnHeader
    Friend WithEvents EqShrWithoutDiffRights_Cash As System.Windows.Forms.ColumnHeader
    Friend WithEvents EqShrWithDiffRights_Cash As System.Windows.Forms.ColumnHeader
    Friend WithEvents Debentures_Cash As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Cash_PS, Cash_ESWODR, Cash_ESWDR and Cash_Debt repeat in sets of four numbered 1 to 16,
    ''' which gives 16 × 4 = 64 headers. Set 4 is split: Cash_PS4 and Cash_ESWODR4 are here, while
    ''' Cash_ESWDR4 and Cash_Debt4 follow the non-cash headers. Check both places when changing that
    ''' set.
    ''' </summary>
    Friend WithEvents Cash_PS1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_ESWODR1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_ESWDR1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_Debt1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_PS2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_ESWODR2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_ESWDR2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_Debt2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_PS3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_ESWODR3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_ESWDR3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_Debt3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_PS4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_ESWODR4 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Field names use both spellings, Allotted and Alloted, as in lbl_SecuritiesAllotted,
    ''' lbl_SecuritiesAllotedCash and txt_NoOfSecuritiesAlloted. A text search for either spelling
    ''' alone misses some of the related controls.
    ''' </summary>
    Friend WithEvents lbl_SecuritiesAllotted As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lbl_SecuritiesAllotedCash As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' These two boxes are WebControl.WebTextBox, while the nearby particulars boxes are
    ''' System.Windows.Forms.TextBox. Code that walks a Controls collection and branches on the type
    ''' must handle each control type the form actually uses.
    ''' </summary>
    Friend WithEvents txt_OtherThanCash As WebControl.WebTextBox
    Friend WithEvents txt_Cash As WebControl.WebTextBox
    Friend WithEvents lbl_OtherThanCash As System.Windows.Forms.Label
    Friend WithEvents lbl_Cash As System.Windows.Forms.Label
    Friend WithEvents lbl_ConsiderationReceived As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker's Value always holds a DateTime and cannot be blank. If the user never
    ''' touches this picker, the form reads back whatever value the picker already held rather than
    ''' an empty date.
    ''' </summary>
    Friend WithEvents dtp_DateOfAllotment As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_BriefParticulars As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A System.Windows.Forms.TextBox only holds free text and enforces no number format. Empty or
    ''' non-numeric input must be parsed and checked before it is used as a count, because
    ''' Integer.Parse throws on both.
    ''' </summary>
    Friend WithEvents txt_NoOfSecuritiesAlloted As System.Windows.Forms.TextBox
    Friend WithEvents lbl_BriefParticulars As System.Windows.Forms.Label
    Friend WithEvents lbl_NoOfSecuritiesAlloted As System.Windows.Forms.Label
    Friend WithEvents lbl_DateOfAllotment As System.Windows.Forms.Label
    ''' <summary>
    ''' txt_SRN is a plain TextBox. txt_SRN_SpclReso is a separate WebTextBox with its own label,
    ''' lbl_SRN_SpclReso, so the two values are read from different controls and through different
    ''' control types.
    ''' </summary>
    Friend WithEvents txt_SRN As System.Windows.Forms.TextBox
    Friend WithEvents lbl_SRN As System.Windows.Forms.Label
    ''' <summary>
    ''' dtp_DatePassingSpecialReso is a different field from dtp_DateOfPassingSpclReso, which is
    ''' declared with the bonus-share controls. Their names differ only slightly, so check which
    ''' picker a handler or load routine actually touches.
    ''' </summary>
    Friend WithEvents dtp_DatePassingSpecialReso As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_DatePassingBoardReso As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_DatePassingSpecialReso As System.Windows.Forms.Label
    Friend WithEvents lbl_DatePassingBoardReso As System.Windows.Forms.Label
    Friend WithEvents lbl_ParticularsOfAllotment As System.Windows.Forms.Label
    ''' <summary>
    ''' Every option in this group is a System.Windows.Forms.CheckBox, and those boxes do not clear
    ''' one another. Any number of issue types can be ticked at once unless event code enforces a
    ''' single choice.
    ''' </summary>
    Friend WithEvents grpBox_TypeOfIssue As System.Windows.Forms.GroupBox
    Friend WithEvents chk_ConversionOfLoan As System.Windows.Forms.CheckBox
    Friend WithEvents chk_ConversionType As System.Windows.Forms.CheckBox
    Friend WithEvents chk_ReIssue As System.Windows.Forms.CheckBox
    Friend WithEvents chk_SharesIssued As System.Windows.Forms.CheckBox
    Friend WithEvents chk_PreferentialIssue As System.Windows.Forms.CheckBox
    Friend WithEvents chk_BonusIssue As System.Windows.Forms.CheckBox
    Friend WithEvents chk_RightIssue As System.Windows.Forms.CheckBox
    Friend WithEvents chk_PublicIssue As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_TypeOfIssue As System.Windows.Forms.Label
    Friend WithEvents txt_ClassOfSecurities As System.Windows.Forms.TextBox
    Friend WithEvents lbl_ClassOfSecurities As System.Windows.Forms.Label
    Friend WithEvents grpBox_KindOfSecurity As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' txt_1_Others sits beside chk_1_Others and shares its _1_Others suffix. The other kinds of
    ''' security in this group have only a check box and no text box of their own.
    ''' </summary>
    Friend WithEvents txt_1_Others As System.Windows.Forms.TextBox
    Friend WithEvents chk_1_Others As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Bonds As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Debentures As System.Windows.Forms.CheckBox
    Friend WithEvents chk_EquityShares_Rights As System.Windows.Forms.CheckBox
    Friend WithEvents chk_EquityShares As System.Windows.Forms.CheckBox
    Friend WithEvents chk_PreferenceShares As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_KindOfSecurty As System.Windows.Forms.Label
    Friend WithEvents lbl_SRN_SpclReso As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lbl_DateOfPassingSpclReso As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txt_SRN_SpclReso As WebControl.WebTextBox
    ''' <summary>
    ''' The BS_ prefix and the BonusShr names mark the bonus-share inputs. The amount, the nominal
    ''' amount per share and the number of shares are WebControl.WebTextBox fields, while the
    ''' allotment date is a DateTimePicker. Their values therefore come from different control
    ''' types.
    ''' </summary>
    Friend WithEvents txt_BS_AmtTreatdAsPaidUp As WebControl.WebTextBox
    Friend WithEvents dtp_DateOfPassingSpclReso As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txt_NomAmtPerBonusShr As WebControl.WebTextBox
    Friend WithEvents txt_NumOfBonusShrs As WebControl.WebTextBox
    Friend WithEvents dtp_BS_DateOfAllotment As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_BS_AmtTreatdAsPaidUp As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lbl_NomAmtPerBonusShr As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lbl_NumOfBonusShrs As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbl_BS_DateOfAllotment As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The capital rows are numbered i to viii. Rows i to vi each have four boxes (AuthCapital,
    ''' IssuedCapital, SubsCapital and PaidCapital), while rows vii and viii declare only an
    ''' AuthCapital box. A loop over rows and columns must skip the columns that rows vii and viii
    ''' lack.
    ''' </summary>
    Friend WithEvents txt_10_viii_AuthCapital As WebControl.WebTextBox
    Friend WithEvents lbl_10_viii_AmtOfUnclassifiedShares As System.Windows.Forms.Label
    ''' <summary>
    ''' The Total row has one box for each of the four capital columns, matching lbl_10_AuthCapital,
    ''' lbl_10_IssuedCapital, lbl_SubsCapital and lbl_PaidCapital. That gives four total boxes
    ''' against 6 × 4 + 2 = 26 row boxes.
    ''' </summary>
    Friend WithEvents txt_10_Total_PaidCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_Total_SubsCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_Total_IssuedCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_Total_AuthCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_vii_AuthCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_vi_PaidCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_vi_SubsCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_vi_IssuedCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_vi_AuthCapital As WebControl.WebTextBox
    Friend WithEvents lbl_10_Total As System.Windows.Forms.Label
    Friend WithEvents lbl_10_vii_UnclassifiedShares As System.Windows.Forms.Label
    Friend WithEvents lbl_10vi_TotalAmtPrefShares As System.Windows.Forms.Label
    Friend WithEvents txt_10_v_PaidCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_v_SubsCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_v_IssuedCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_v_AuthCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_iv_PaidCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_iv_SubsCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_iv_IssuedCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_iv_AuthCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_iii_PaidCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_iii_SubsCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_iii_IssuedCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_iii_AuthCapital As WebControl.WebTextBox
    Friend WithEvents lbl_10v_NominalVal As System.Windows.Forms.Label
    Friend WithEvents lbl_10_iv_NoOfPrefShares As System.Windows.Forms.Label
    Friend WithEvents lbl_10iii_TotalAmtEqShares As System.Windows.Forms.Label
    ''' <summary>
    ''' Row ii's IssuedCapital box is not declared in this block. It appears later, next to the
    ''' Label28 to Label33 fields, so row ii's four boxes are found in two places.
    ''' </summary>
    Friend WithEvents txt_10_ii_PaidCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_ii_SubsCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_ii_AuthCapital As WebControl.WebTextBox
    Friend WithEvents lbl_10ii_NominalAmt As System.Windows.Forms.Label
    Friend WithEvents txt_10_i_PaidCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_i_SubsCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_i_IssuedCapital As WebControl.WebTextBox
    Friend WithEvents txt_10_i_AuthCapital As WebControl.WebTextBox
    Friend WithEvents lbl_10i_NoOfEqShares As System.Windows.Forms.Label
    Friend WithEvents lbl_PaidCapital As System.Windows.Forms.Label
    Friend WithEvents lbl_SubsCapital As System.Windows.Forms.Label
    Friend WithEvents lbl_10_IssuedCapital As System.Windows.Forms.Label
    Friend WithEvents lbl_10_AuthCapital As System.Windows.Forms.Label
    Friend WithEvents lbl_10_Particulars As System.Windows.Forms.Label
    Friend WithEvents lbl_10_CapitalStruct As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    ''' <summary>
    ''' The 9a category boxes are WebControl.WebCheckBox, unlike the System CheckBox fields in the
    ''' issue and security groups. The Others box is paired by name with txt_9a_Others, which is
    ''' declared with the 9b declaration boxes.
    ''' </summary>
    Friend WithEvents grpBox_9a_Category As System.Windows.Forms.GroupBox
    Friend WithEvents chk_9a_Dir As WebControl.WebCheckBox
    Friend WithEvents chk_9a_Others As WebControl.WebCheckBox
    Friend WithEvents chk_9a_QIB As WebControl.WebCheckBox
    Friend WithEvents chk_9a_Emp As WebControl.WebCheckBox
    Friend WithEvents chk_9a_ExistingShareholders As WebControl.WebCheckBox
    Friend WithEvents lbl_9_PrvtPlacement As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The three verification combos, cmb_DigiSignBy, cmb_CertifiedBy and cmb_Designation, are all
    ''' WebControl.WebCombo. The verification inputs also include dtp_Dated for the date and
    ''' txt_ResoNo as a WebTextBox.
    ''' </summary>
    Friend WithEvents cmb_DigiSignBy As WebControl.WebCombo
    Friend WithEvents lbl_DigiSignBy As System.Windows.Forms.Label
    Friend WithEvents lbl_CertifiedBy As System.Windows.Forms.Label
    Friend WithEvents cmb_CertifiedBy As WebControl.WebCombo
    Friend WithEvents dtp_Dated As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Dated As System.Windows.Forms.Label
    Friend WithEvents txt_ResoNo As WebControl.WebTextBox
    Friend WithEvents lbl_ResoNo As System.Windows.Forms.Label
    Friend WithEvents lbl_Verification As System.Windows.Forms.Label
    ''' <summary>
    ''' The debt structure is a 3 × 3 grid of nine boxes. Rows 11_i, 11_ii and 11_iii sit under the
    ''' lbl_11i_Debentures, lbl_11ii_SecuredLoans and lbl_11iii_Others labels, and the columns are
    ''' TotalSecurities, NominalVal and TotalAmt. Unlike the capital grid, this grid has no Total
    ''' row of boxes.
    ''' </summary>
    Friend WithEvents txt_11_iii_TotalAmt As WebControl.WebTextBox
    Friend WithEvents txt_11_iii_NominalVal As WebControl.WebTextBox
    Friend WithEvents txt_11_iii_TotalSecurities As WebControl.WebTextBox
    Friend WithEvents txt_11_ii_TotalAmt As WebControl.WebTextBox
    Friend WithEvents txt_11_ii_NominalVal As WebControl.WebTextBox
    Friend WithEvents txt_11_ii_TotalSecurities As WebControl.WebTextBox
    Friend WithEvents lbl_11iii_Others As System.Windows.Forms.Label
    Friend WithEvents lbl_11ii_SecuredLoans As System.Windows.Forms.Label
    Friend WithEvents txt_11_i_TotalAmt As WebControl.WebTextBox
    Friend WithEvents txt_11_i_NominalVal As WebControl.WebTextBox
    Friend WithEvents txt_11_i_TotalSecurities As WebControl.WebTextBox
    Friend WithEvents lbl_11i_Debentures As System.Windows.Forms.Label
    Friend WithEvents lbl_11_TotalAmt As System.Windows.Forms.Label
    Friend WithEvents lbl_11_NominalVal As System.Windows.Forms.Label
    Friend WithEvents lbl_11_TotalSecurities As System.Windows.Forms.Label
    Friend WithEvents lbl_DebtStruct As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl_Designation As System.Windows.Forms.Label
    Friend WithEvents cmb_Designation As WebControl.WebCombo
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents grpBox_ListOfAllotteesAttached As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The Yes and No options are WebControl.WebRadioButton fields, each kept in its own field.
    ''' Reading the answer means checking both fields, because neither one alone covers the case
    ''' where nothing is selected.
    ''' </summary>
    Friend WithEvents rdb_ListOfAllotteesAttached_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_ListOfAllotteesAttached_No As WebControl.WebRadioButton
    Friend WithEvents lbl_ListOfAllotteesAttached As System.Windows.Forms.Label
    ''' <summary>
    ''' These headers continue the PS, ESWODR, ESWDR and Debt sets from 3 through 8, after sets 1
    ''' and 2 declared earlier. The numbering has no gaps, so a new set would be 9.
    ''' </summary>
    Friend WithEvents PS3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ESWODR3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ESWDR3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Debt3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PS4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ESWODR4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ESWDR4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Debt4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PS5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ESWODR5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ESWDR5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Debt5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PS6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ESWODR6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ESWDR6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Debt6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PS7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ESWODR7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ESWDR7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Debt7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PS8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ESWODR8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ESWDR8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Debt8 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Six Desc and Value pairs follow: Prop, Goodwill, Services, ConvrtDebt, ConvrtLoans and
    ''' OtherItems, which makes 12 headers. Keep each pair adjacent, because swapping a Desc with
    ''' its Value in the column order swaps the text and the amount in every row.
    ''' </summary>
    Friend WithEvents Prop_Desc As System.Windows.Forms.ColumnHeader
    Friend WithEvents Prop_Value As System.Windows.Forms.ColumnHeader
    Friend WithEvents Goodwill_Desc As System.Windows.Forms.ColumnHeader
    Friend WithEvents Goodwill_Value As System.Windows.Forms.ColumnHeader
    Friend WithEvents Services_Desc As System.Windows.Forms.ColumnHeader
    Friend WithEvents Services_Value As System.Windows.Forms.ColumnHeader
    Friend WithEvents ConvrtDebt_Desc As System.Windows.Forms.ColumnHeader
    Friend WithEvents ConvrtDebt_Value As System.Windows.Forms.ColumnHeader
    Friend WithEvents ConvrtLoans_Desc As System.Windows.Forms.ColumnHeader
    Friend WithEvents ConvrtLoans_Value As System.Windows.Forms.ColumnHeader
    Friend WithEvents OtherItems_Desc As System.Windows.Forms.ColumnHeader
    Friend WithEvents OtherItems_Value As System.Windows.Forms.ColumnHeader
    Friend WithEvents Agreement As System.Windows.Forms.ColumnHeader
    Friend WithEvents ValRpt As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ID_NonCash, ID_Cash and ID_Considrtn are the only ID-prefixed headers, and their suffixes
    ''' match the three list views. Treat them as row identifiers carried in the list, not as values
    ''' shown to the user.
    ''' </summary>
    Friend WithEvents ID_NonCash As System.Windows.Forms.ColumnHeader
    Friend WithEvents PrefShr As System.Windows.Forms.ColumnHeader
    Friend WithEvents EqShrWithoutDiffRights As System.Windows.Forms.ColumnHeader
    Friend WithEvents EqShrWithDiffRights As System.Windows.Forms.ColumnHeader
    Friend WithEvents Debentures As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' These headers complete set 4 of the Cash_ series and then run through set 16. The highest
    ''' set is Cash_PS16 to Cash_Debt16.
    ''' </summary>
    Friend WithEvents Cash_ESWDR4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_Debt4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_PS5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_ESWODR5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_ESWDR5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_Debt5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_PS6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_ESWODR6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_ESWDR6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_Debt6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_PS7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_ESWODR7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_ESWDR7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_Debt7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_PS8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_ESWODR8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_ESWDR8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_Debt8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_PS9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_ESWODR9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_ESWDR9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_Debt9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_PS10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_ESWODR10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_ESWDR10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_Debt10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_PS11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_ESWODR11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cash_ESWDR11 As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' SocietyId starts as Nothing, not an empty string, and ModuleId starts at 0 until assigned.
    ''' Anything that reads them before they are set sees those defaults.
    ''' </summary>
    Private SocietyId As String
    Private ModuleId As Integer
    ''' <summary>
    ''' The DataSet fields start as Nothing. Reading Tables from any of them before assignment
    ''' throws a NullReferenceException, so each must be loaded before use.
    ''' </summary>
    Private dsLetter As DataSet
    Private DesigMaster As DesignationMaster
    Private ds_Dsgntn As DataSet
    Private wait As frm_wait
    ''' <summary>
    ''' BoardMeetingForm2BL is typed Form2_BLL from the imported W23ACBLL namespace. Like the other
    ''' object fields, it is Nothing until assigned.
    ''' </summary>
    Private BoardMeetingForm2BL As Form2_BLL
    Private objBrasatiaException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' ImgCount and Counter are Integers that start at 0 when the form is constructed. They keep
    ''' their values for the life of the form instance unless code resets them.
    ''' </summary>
    Private ImgCount As Integer
    ''' <summary>
    ''' ErrMsg is a non-generic ArrayList, so its items come back as Object and must be converted
    ''' before string operations. It is Nothing until an instance is assigned, so calling Add before
    ''' then throws.
    ''' </summary>
    Private ErrMsg As System.Collections.ArrayList
    Private al As ArrayList
    Private ds_boardmeet_Form8 As DataSet
    Private ds_GetMemberList As DataSet
    Private ds_MBP1Reso As DataSet
    ''' <summary>
    ''' isConvertDebt and isConvertLoan start as False, and ProFinConvrtDebt and ProFinConvrtLoans
    ''' start at 0.0. Each flag shares a Debt or Loan suffix with one Double, so changing how one is
    ''' set may require matching the other.
    ''' </summary>
    Private isConvertDebt As Boolean
    Private isConvertLoan As Boolean
    Private ProFinConvrtDebt As Double
    Private ProFinConvrtLoans As Double
    Private Counter As Integer

End Class
