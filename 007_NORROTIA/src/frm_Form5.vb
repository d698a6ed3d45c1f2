Imports W23ACBLL
Imports BrasatiaException

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Form5
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared Friend WithEvents. Friend lets any code in this assembly
    ''' reach it, and WithEvents lets Handles clauses on this class bind to its events. Assigning a
    ''' new instance to one of these fields detaches the handlers from the old control and attaches
    ''' them to the new one, so replacing a control at run time keeps its handlers wired. Setting
    ''' the field to Nothing leaves the handlers with no control.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    ''' <summary>
    ''' The tab pages are named only by number (1 to 4, 6 and 7). The role of a page has to be read
    ''' from the controls placed on it, not from its field name.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' btn_save and btn_Close are plain Windows Forms buttons rather than WebControl types. So are
    ''' btn_GeneratePDF and btn_UplTemp further down. Their Click handlers take the standard sender
    ''' and EventArgs pair.
    ''' </summary>
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Most inputs from here on have a matching lbl_ field with the same suffix, for example
    ''' txt_AuthCapOfComp and lbl_AuthCapOfComp. The pairing exists only in the names. When renaming
    ''' one member of a pair, rename the other as well, or the link between label and input is lost.
    ''' </summary>
    Friend WithEvents txt_AuthCapOfComp As WebControl.WebTextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents lbl_AuthCapOfComp As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' The authorised capital inputs are split into equity, preference and unclassified groups.
    ''' Each group has a count, a nominal amount per share and a total. Nothing in these
    ''' declarations ties a total to its count and nominal amount. A total is only as consistent as
    ''' the code that fills or checks it.
    ''' </summary>
    Friend WithEvents txt_AuthCap_TotalAmtOfPrefSh As WebControl.WebTextBox
    Friend WithEvents lbl_AuthCap_TotalAmtOfEqSh As System.Windows.Forms.Label
    Friend WithEvents txt_AuthCap_TotalAmtOfEqSh As WebControl.WebTextBox
    Friend WithEvents lbl_AuthCap_NomAmtPerEqSh As System.Windows.Forms.Label
    Friend WithEvents txt_AuthCap_NomAmtPerEqSh As WebControl.WebTextBox
    Friend WithEvents lbl_AuthCap_NumOfEquitySh As System.Windows.Forms.Label
    Friend WithEvents txt_AuthCap_NumOfEquitySh As WebControl.WebTextBox
    Friend WithEvents lbl_AuthCap_TotalAmtOfUnclassifiedSh As System.Windows.Forms.Label
    Friend WithEvents txt_AuthCap_TotalAmtOfUnclassifiedSh As WebControl.WebTextBox
    Friend WithEvents lbl_AuthCap_NumOfUnclassifiedSh As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txt_AuthCap_NumOfUnclassifiedSh As WebControl.WebTextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_StateOrUT As WebControl.WebTextBox
    Friend WithEvents lbl_StateOrUT As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker always holds a DateTime in Value and can never hold Nothing. A date the
    ''' user never touched still reads back as an ordinary date. Code that needs to tell "no date
    ''' given" apart from a real date must track that in some other way, for example with
    ''' ShowCheckBox and Checked. This applies to every dtp_ field in this class.
    ''' </summary>
    Friend WithEvents dtp_DateOfPassingSpclReso As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_DateOfPassingSpclReso As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents grpBox_ArticlesOfAssoc_Altered As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The Yes and No answers are two separate fields. Code that reads the answer has to test both,
    ''' and it has to decide what it means when neither is selected.
    ''' </summary>
    Friend WithEvents rdb_ArticlesOfAssoc_Altered_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_ArticlesOfAssoc_Altered_No As WebControl.WebRadioButton
    Friend WithEvents lbl_ArticlesOfAssoc_Altered As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents btn_Pre_Fill As WebControl.WebButton
    Friend WithEvents txt_AmtOfStampDuty As WebControl.WebTextBox
    Friend WithEvents lbl_AmtOfStampDuty As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents grpBox_StampDutyPaidElectro As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' This answer is spread over three fields: NA, Yes and No. Code that reads it must test all
    ''' three. It also needs a rule for the case where none is checked.
    ''' </summary>
    Friend WithEvents rdb_StampDutyPaidElectro_NA As WebControl.WebRadioButton
    Friend WithEvents rdb_StampDutyPaidElectro_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_StampDutyPaidElectro_No As WebControl.WebRadioButton
    Friend WithEvents lbl_StampDutyPaidElectro As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    ''' <summary>
    ''' cmb_DigiSignBy and cmb_CertifiedBy are WebCombo fields. Whatever they list depends on the
    ''' code that fills their items. An empty list leaves no choice to read back.
    ''' </summary>
    Friend WithEvents cmb_DigiSignBy As WebControl.WebCombo
    Friend WithEvents lbl_DigiSignBy As System.Windows.Forms.Label
    Friend WithEvents dtp_Dated As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Dated As System.Windows.Forms.Label
    Friend WithEvents txt_ResoNo As WebControl.WebTextBox
    Friend WithEvents lbl_ResoNo As System.Windows.Forms.Label
    Friend WithEvents lbl_Verification As System.Windows.Forms.Label
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The member counts (maximum, existing, revised and difference) are text inputs. Their
    ''' contents arrive as text, and any number must be parsed from that text before arithmetic is
    ''' done. Parsing empty or non-numeric text needs its own handling.
    ''' </summary>
    Friend WithEvents txt_MaxMembers As WebControl.WebTextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents lbl_MaxMembers As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents txt_DiffInNumOfMembers As WebControl.WebTextBox
    Friend WithEvents txt_RevisedMembers As WebControl.WebTextBox
    Friend WithEvents txt_ExistingMembers As WebControl.WebTextBox
    Friend WithEvents lbl_DiffInNumOfMembers As System.Windows.Forms.Label
    Friend WithEvents lbl_RevisedMembers As System.Windows.Forms.Label
    Friend WithEvents lbl_ExistingMembers As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' Existing, revised and difference are three separate text boxes. No declaration here keeps
    ''' the difference equal to revised minus existing. If one of them changes, the others are not
    ''' updated by these fields themselves.
    ''' </summary>
    Friend WithEvents txt_DiffAuthShCap As WebControl.WebTextBox
    Friend WithEvents txt_RevisedAuthShCap As WebControl.WebTextBox
    Friend WithEvents txt_ExistingAuthShCap As WebControl.WebTextBox
    Friend WithEvents lbl_DiffAuthShCap As System.Windows.Forms.Label
    Friend WithEvents lbl_RevisedAuthShCap As System.Windows.Forms.Label
    Friend WithEvents lbl_ExistingAuthShCap As System.Windows.Forms.Label
    Friend WithEvents lbl_IncreasedAuthShCap As System.Windows.Forms.Label
    ''' <summary>
    ''' txt_SRN_Num_Form7pt14 and its label keep that exact spelling. Any code that looks up the
    ''' control by name must use the same string.
    ''' </summary>
    Friend WithEvents txt_SRN_Num_Form7pt14 As WebControl.WebTextBox
    Friend WithEvents lbl_SRN_Num_Form7pt14 As System.Windows.Forms.Label
    Friend WithEvents lbl_DateOfMeeting As System.Windows.Forms.Label
    Friend WithEvents dtp_DateOfMeeting As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents grpBox_ResoType As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The resolution type is held in two fields, rdb_OrdReso and rdb_SpclReso. To find the chosen
    ''' type, code must test each of them.
    ''' </summary>
    Friend WithEvents rdb_OrdReso As WebControl.WebRadioButton
    Friend WithEvents rdb_SpclReso As WebControl.WebRadioButton
    Friend WithEvents lbl_ResoType As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents grpBox_Purpose_Of_Form As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each purpose of the form has its own radio button field: increase, alteration, redemption,
    ''' consolidation or division, and more members. To find the chosen purpose, test each field in
    ''' turn. Because there are five fields, code that branches on the purpose must cover every one
    ''' of them plus the case where none is checked.
    ''' </summary>
    Friend WithEvents rdb_IncrsInNumOfMembrs As WebControl.WebRadioButton
    Friend WithEvents rdb_ConsolidationOrDiv As WebControl.WebRadioButton
    Friend WithEvents rdb_Redemption As WebControl.WebRadioButton
    Friend WithEvents rdb_AlterShCapital As WebControl.WebRadioButton
    Friend WithEvents rdb_IncreaseInShCapital As WebControl.WebRadioButton
    Friend WithEvents lbl_Purpose_Of_Form As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_DateOfMeetingOrder As System.Windows.Forms.Label
    Friend WithEvents dtp_DateOfMeetingOrder As System.Windows.Forms.DateTimePicker
    Friend WithEvents grpBox_ByOrderOfTribnl As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' rdb_OrderOfTribunal is a single radio button field with no declared partner in this block.
    ''' How it is cleared after being checked depends on the other radio buttons that share its
    ''' container.
    ''' </summary>
    Friend WithEvents rdb_OrderOfTribunal As WebControl.WebRadioButton
    Friend WithEvents lbl_ByOrderOfTribnl As System.Windows.Forms.Label
    Friend WithEvents grpBox_pt2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each check box in this block sits next to a text box with the same suffix: Consolidated,
    ''' Converted, Reconverted, Subdivided, Cancelled and Reclassified. The two are linked only by
    ''' name. Whether the text is read when the box is unchecked is up to the code that reads them.
    ''' </summary>
    Friend WithEvents txt_Reclassified As WebControl.WebTextBox
    Friend WithEvents chk_Reclassified As WebControl.WebCheckBox
    Friend WithEvents txt_Cancelled As WebControl.WebTextBox
    Friend WithEvents chk_Cancelled As WebControl.WebCheckBox
    Friend WithEvents txt_Subdivided As WebControl.WebTextBox
    Friend WithEvents chk_Subdivided As WebControl.WebCheckBox
    Friend WithEvents txt_Reconverted As WebControl.WebTextBox
    Friend WithEvents chk_Reconverted As WebControl.WebCheckBox
    Friend WithEvents txt_Converted As WebControl.WebTextBox
    Friend WithEvents chk_Converted As WebControl.WebCheckBox
    Friend WithEvents txt_Consolidated As WebControl.WebTextBox
    Friend WithEvents chk_Consolidated As WebControl.WebCheckBox
    Friend WithEvents dtp_DateOfNotice As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_DateOfNotice As System.Windows.Forms.Label
    Friend WithEvents lbl_ConsolidationType As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    ''' <summary>
    ''' txt_ConditionsForIssuanceOfNewSh is a free-text input. Its length and content are limited
    ''' only by the properties of the WebTextBox type.
    ''' </summary>
    Friend WithEvents txt_ConditionsForIssuanceOfNewSh As WebControl.WebTextBox
    Friend WithEvents lbl_ConditionsForIssuanceOfNewSh As System.Windows.Forms.Label
    ''' <summary>
    ''' The additional capital fields hold equity counts and amounts, preference counts and amounts,
    ''' an unclassified amount and a total. As with the authorised block, these declarations do not
    ''' link the total to its parts.
    ''' </summary>
    Friend WithEvents txt_AddCap_Total As WebControl.WebTextBox
    Friend WithEvents lbl_AddCap_Total As System.Windows.Forms.Label
    Friend WithEvents txt_AddCap_AmtOfPrefSh As WebControl.WebTextBox
    Friend WithEvents lbl_AddCap_AmtOfPrefSh As System.Windows.Forms.Label
    Friend WithEvents txt_AddCap_NumOfPrefSh As WebControl.WebTextBox
    Friend WithEvents lbl_AddCap_NumOfPrefSh As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txt_AddCap_AmtOfEquitySh As WebControl.WebTextBox
    Friend WithEvents lbl_AddCap_AmtOfEquitySh As System.Windows.Forms.Label
    Friend WithEvents txt_AddCap_NumOfEquitySh As WebControl.WebTextBox
    Friend WithEvents lbl_AddCap_NumOfEquitySh As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The order dates, from the Central Government order down to the order for the increased
    ''' authorised share capital, are separate DateTimePicker fields. Each always holds a date, even
    ''' when that part of the form does not apply to the chosen purpose.
    ''' </summary>
    Friend WithEvents dtp_Date_OrderOfCentralGovt As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Date_OrderOfCentralGovt As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents dtp_DateOfPassingOrder As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_DateOfPassingOrder As System.Windows.Forms.Label
    Friend WithEvents txt_DiffAuthCap As WebControl.WebTextBox
    Friend WithEvents txt_RevisedAuthCap As WebControl.WebTextBox
    Friend WithEvents txt_ExistingAuthCap As WebControl.WebTextBox
    Friend WithEvents lbl_DiffAuthCap As System.Windows.Forms.Label
    Friend WithEvents lbl_RevisedAuthCap As System.Windows.Forms.Label
    Friend WithEvents lbl_ExistingAuthCap As System.Windows.Forms.Label
    Friend WithEvents grpBox_Debentures_Loans As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Debentures and Loans are two radio button fields. Code that reads this choice must test both
    ''' of them.
    ''' </summary>
    Friend WithEvents rdb_Debentures As WebControl.WebRadioButton
    Friend WithEvents rdb_Loans As WebControl.WebRadioButton
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents lbl_Debentures_Loans As System.Windows.Forms.Label
    ''' <summary>
    ''' cmb_StateGovtOf sits next to the rdb_UnionGovt and rdb_StateGovt fields. Any rule that the
    ''' state list matters only when rdb_StateGovt is checked has to be applied by the code that
    ''' reads them.
    ''' </summary>
    Friend WithEvents cmb_StateGovtOf As WebControl.WebCombo
    Friend WithEvents lbl_StateGovtOf As System.Windows.Forms.Label
    Friend WithEvents grpBox_GovtType As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_UnionGovt As WebControl.WebRadioButton
    Friend WithEvents rdb_StateGovt As WebControl.WebRadioButton
    Friend WithEvents lbl_GovtType As System.Windows.Forms.Label
    Friend WithEvents dtp_Date_OrderOfIncrsdAuthShCap As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Date_OrderOfIncrsdAuthShCap As System.Windows.Forms.Label
    Friend WithEvents txt_OrderNum As WebControl.WebTextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents lbl_OrderNum As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txt_AddCap_UnclassifiedSh As WebControl.WebTextBox
    Friend WithEvents lbl_AddCap_UnclassifiedSh As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents grpBox_Redeemable_PrefShRedeemed As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Redeemable_ProfitsOfComp As WebControl.WebTextBox
    ''' <summary>
    ''' The redemption block declares both check boxes and radio buttons with overlapping names. For
    ''' example, chk_Redeemable_ProfitsOfComp and rdb_Redeemable_ProfitsOfComp are different
    ''' controls, and so are chk_ and rdb_Redeemable_ProceedsOfFreshIssue. Code must read the one it
    ''' means, because their states are independent of each other.
    ''' </summary>
    Friend WithEvents chk_Redeemable_ProceedsOfFreshIssue As WebControl.WebCheckBox
    Friend WithEvents txt_Redeemable_ProceedsOfFreshIssue As WebControl.WebTextBox
    Friend WithEvents chk_Redeemable_ProfitsOfComp As WebControl.WebCheckBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents txt_Redeemable_PrefShRedeemed As WebControl.WebTextBox
    ''' <summary>
    ''' The amount payable, nominal value, premium, face value, rate of dividend and number of
    ''' preference shares all arrive as text. Any sum or comparison between them starts with parsing
    ''' each one.
    ''' </summary>
    Friend WithEvents txt_AmtPayable_Redemption As WebControl.WebTextBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents dtp_ActualDateOfRedemption As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_ActualDateOfRedemption As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents dtp_DueDateOfRedemption As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_DueDateOfRedemption As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents dtp_Date_ShrsPaidUp As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Date_ShrsPaidUp As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents dtp_DateOfIssueOfShr As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_DateOfIssueOfShr As System.Windows.Forms.Label
    Friend WithEvents txt_DescOfPrefShr As WebControl.WebTextBox
    Friend WithEvents lbl_DescOfPrefShr As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents lbl_Redeemable_PrefShRedeemed As System.Windows.Forms.Label
    Friend WithEvents lbl_Profit_Proceeds As System.Windows.Forms.Label
    Friend WithEvents lbl_Redeemable_Premium As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txt_Redeemable_Premium As WebControl.WebTextBox
    Friend WithEvents lbl_Redeemable_NomVal As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txt_Redeemable_NomVal As WebControl.WebTextBox
    Friend WithEvents lbl_AmtPayable_Redemption As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txt_Redeemable_RateOfDividend As WebControl.WebTextBox
    Friend WithEvents lbl_Redeemable_RateOfDividend As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txt_Redeemable_FaceValOfSh As WebControl.WebTextBox
    Friend WithEvents lbl_Redeemable_FaceValOfSh As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txt_Redeemable_NumOfPrefSh As WebControl.WebTextBox
    Friend WithEvents lbl_Redeemable_NumOfPrefSh As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents dtp_Date_ResoOfBoardOfDirectors As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Date_ResoOfBoardOfDirectors As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' rdb_Redeemable_Both has its own text box, separate from the text boxes for profits and for
    ''' fresh-issue proceeds. Choosing "both" does not by itself fill or clear the other two.
    ''' </summary>
    Friend WithEvents txt_Redeemable_Both As WebControl.WebTextBox
    Friend WithEvents rdb_Redeemable_Both As WebControl.WebRadioButton
    Friend WithEvents rdb_Redeemable_ProceedsOfFreshIssue As WebControl.WebRadioButton
    Friend WithEvents rdb_Redeemable_ProfitsOfComp As WebControl.WebRadioButton
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents Label148 As System.Windows.Forms.Label
    ''' <summary>
    ''' The paid-up, subscribed and issued capital blocks repeat the layout of the authorised block.
    ''' Each has a count, a nominal amount per share and a total for equity and for preference
    ''' shares, plus an overall figure. A change to one block's field names should be mirrored in
    ''' the others, so that code walking the blocks in step stays aligned.
    ''' </summary>
    Friend WithEvents lbl_PaidupCap_TotalAmtOfPrefSh As System.Windows.Forms.Label
    Friend WithEvents txt_PaidupCap_TotalAmtOfPrefSh As WebControl.WebTextBox
    Friend WithEvents lbl_PaidupCap_NomAmtPerPrefSh As System.Windows.Forms.Label
    Friend WithEvents txt_PaidupCap_NomAmtPerPrefSh As WebControl.WebTextBox
    Friend WithEvents lbl_PaidupCap_NumOfPrefSh As System.Windows.Forms.Label
    Friend WithEvents txt_PaidupCap_NumOfPrefSh As WebControl.WebTextBox
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents lbl_PaidupCap_TotalAmtOfEqSh As System.Windows.Forms.Label
    Friend WithEvents txt_PaidupCap_TotalAmtOfEqSh As WebControl.WebTextBox
    Friend WithEvents lbl_PaidupCap_NomAmtPerEqSh As System.Windows.Forms.Label
    Friend WithEvents txt_PaidupCap_NomAmtPerEqSh As WebControl.WebTextBox
    Friend WithEvents lbl_PaidupCap_NumOfEquitySh As System.Windows.Forms.Label
    Friend WithEvents txt_PaidupCap_NumOfEquitySh As WebControl.WebTextBox
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents txt_PaidupCapOfComp As WebControl.WebTextBox
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents lbl_PaidupCapOfComp As System.Windows.Forms.Label
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents lbl_SubsCap_TotalAmtOfPrefSh As System.Windows.Forms.Label
    Friend WithEvents txt_SubsCap_TotalAmtOfPrefSh As WebControl.WebTextBox
    Friend WithEvents lbl_SubsCap_NomAmtPerPrefSh As System.Windows.Forms.Label
    Friend WithEvents txt_SubsCap_NomAmtPerPrefSh As WebControl.WebTextBox
    Friend WithEvents lbl_SubsCap_NumOfPrefSh As System.Windows.Forms.Label
    Friend WithEvents txt_SubsCap_NumOfPrefSh As WebControl.WebTextBox
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents lbl_SubsCap_TotalAmtOfEqSh As System.Windows.Forms.Label
    Friend WithEvents txt_SubsCap_TotalAmtOfEqSh As WebControl.WebTextBox
    Friend WithEvents lbl_SubsCap_NomAmtPerEqSh As System.Windows.Forms.Label
    Friend WithEvents txt_SubsCap_NomAmtPerEqSh As WebControl.WebTextBox
    Friend WithEvents lbl_SubsCap_NumOfEquitySh As System.Windows.Forms.Label
    Friend WithEvents txt_SubsCap_NumOfEquitySh As WebControl.WebTextBox
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents txt_SubsCapOfComp As WebControl.WebTextBox
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents lbl_SubsCapOfComp As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents lbl_IssuedCap_TotalAmtOfPrefSh As System.Windows.Forms.Label
    Friend WithEvents txt_IssuedCap_TotalAmtOfPrefSh As WebControl.WebTextBox
    Friend WithEvents lbl_IssuedCap_NomAmtPerPrefSh As System.Windows.Forms.Label
    Friend WithEvents txt_IssuedCap_NomAmtPerPrefSh As WebControl.WebTextBox
    Friend WithEvents lbl_IssuedCap_NumOfPrefSh As System.Windows.Forms.Label
    Friend WithEvents txt_IssuedCap_NumOfPrefSh As WebControl.WebTextBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents lbl_IssuedCap_TotalAmtOfEqSh As System.Windows.Forms.Label
    Friend WithEvents txt_IssuedCap_TotalAmtOfEqSh As WebControl.WebTextBox
    Friend WithEvents lbl_IssuedCap_NomAmtPerEqSh As System.Windows.Forms.Label
    Friend WithEvents txt_IssuedCap_NomAmtPerEqSh As WebControl.WebTextBox
    Friend WithEvents lbl_IssuedCap_NumOfEquitySh As System.Windows.Forms.Label
    Friend WithEvents txt_IssuedCap_NumOfEquitySh As WebControl.WebTextBox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents txt_IssuedCapOfComp As WebControl.WebTextBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents lbl_IssuedCapOfComp As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    ''' <summary>
    ''' The fields ending in _1 are a second, independent set of text boxes whose base names match
    ''' the block fields above them. Nothing in these declarations keeps a field and its _1 twin
    ''' equal. Each one holds whatever was last written to it.
    ''' </summary>
    Friend WithEvents txt_PaidupCap_TotalAmtOfEqSh_1 As WebControl.WebTextBox
    Friend WithEvents txt_SubsCap_TotalAmtOfEqSh_1 As WebControl.WebTextBox
    Friend WithEvents txt_IssuedCap_TotalAmtOfEqSh_1 As WebControl.WebTextBox
    Friend WithEvents lbl_TotalAmtOfEqSh As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txt_PaidupCap_NomAmtPerEqSh_1 As WebControl.WebTextBox
    Friend WithEvents txt_SubsCap_NomAmtPerEqSh_1 As WebControl.WebTextBox
    Friend WithEvents txt_IssuedCap_NomAmtPerEqSh_1 As WebControl.WebTextBox
    Friend WithEvents lbl_NomAmtPerEqSh As System.Windows.Forms.Label
    Friend WithEvents txt_PaidupCap_NumOfEqSh_1 As WebControl.WebTextBox
    Friend WithEvents txt_SubsCap_NumOfEqSh_1 As WebControl.WebTextBox
    Friend WithEvents txt_IssuedCap_NumOfEqSh_1 As WebControl.WebTextBox
    Friend WithEvents lbl_NumOfEqSh As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents lbl_AuthCap_TypeOfPrefSh As System.Windows.Forms.Label
    Friend WithEvents txt_AuthCap_TypeOfPrefSh As WebControl.WebTextBox
    Friend WithEvents lbl_AuthCap_TypeOfEquityShCap As System.Windows.Forms.Label
    Friend WithEvents txt_AuthCap_TypeOfEquityShCap As WebControl.WebTextBox
    Friend WithEvents grpBox_MemoOfAssoc_Altered As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_MemoOfAssoc_Altered_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_MemoOfAssoc_Altered_No As WebControl.WebRadioButton
    Friend WithEvents lbl_MemoOfAssoc_Altered As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents txt_Redeemable_AmtTransferred As WebControl.WebTextBox
    Friend WithEvents lbl_Redeemable_AmtTransferred As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txt_PaidupCap_TotalAmtOfPrefSh_1 As WebControl.WebTextBox
    Friend WithEvents txt_SubsCap_TotalAmtOfPrefSh_1 As WebControl.WebTextBox
    Friend WithEvents txt_IssuedCap_TotalAmtOfPrefSh_1 As WebControl.WebTextBox
    Friend WithEvents lbl_TotalAmtOfPrefSh As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents txt_PaidupCap_NomAmtPerPrefSh_1 As WebControl.WebTextBox
    Friend WithEvents txt_SubsCap_NomAmtPerPrefSh_1 As WebControl.WebTextBox
    Friend WithEvents txt_IssuedCap_NomAmtPerPrefSh_1 As WebControl.WebTextBox
    Friend WithEvents lbl_NomAmtPerPrefSh As System.Windows.Forms.Label
    ''' <summary>
    ''' This field is named with the PrefCap prefix, not PaidupCap like the rest of its row. A
    ''' search for PaidupCap will not find it.
    ''' </summary>
    Friend WithEvents txt_PrefCap_NumOfPrefSh_1 As WebControl.WebTextBox
    Friend WithEvents txt_SubsCap_NumOfPrefSh_1 As WebControl.WebTextBox
    Friend WithEvents txt_IssuedCap_NumOfPrefSh_1 As WebControl.WebTextBox
    Friend WithEvents lbl_NumOfPrefSh As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents txt_DtlsOfFormFilled As WebControl.WebTextBox
    Friend WithEvents lbl_DtlsOfFormFilled As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents lbl_AuthCap_TotalAmtOfPrefSh As System.Windows.Forms.Label
    Friend WithEvents lbl_AuthCap_NomAmtPerPrefSh As System.Windows.Forms.Label
    Friend WithEvents txt_AuthCap_NomAmtPerPrefSh As WebControl.WebTextBox
    Friend WithEvents lbl_AuthCap_NumOfPrefSh As System.Windows.Forms.Label
    Friend WithEvents txt_AuthCap_NumOfPrefSh As WebControl.WebTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' btn_GeneratePDF and btn_UplTemp are plain Button fields, like btn_save. A long action
    ''' started from their Click handlers runs on the UI thread unless it is handed to bkw_loaddata
    ''' or another worker.
    ''' </summary>
    Friend WithEvents btn_GeneratePDF As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_CertifiedBy As System.Windows.Forms.Label
    Friend WithEvents cmb_CertifiedBy As WebControl.WebCombo
    ''' <summary>
    ''' Visual Basic identifiers are not case-sensitive. A reference written as
    ''' dtp_DateOfPassingOrder_Optn4 therefore reaches dtp_DateOfPassingOrder_optn4, and the
    ''' different casing of the two suffixes here has no effect on lookup by the compiler.
    ''' </summary>
    Friend WithEvents dtp_DateOfRcptOfOrdr As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_DateOfRcptOfOrdr As System.Windows.Forms.Label
    Friend WithEvents dtp_DateOfReceiptOfOrder_Optn4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_DateOfReceiptOfOrder_Optn4 As System.Windows.Forms.Label
    Friend WithEvents dtp_DateOfPassingOrder_optn4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_DateOfPassingOrder_optn4 As System.Windows.Forms.Label
    ''' <summary>
    ''' A BackgroundWorker runs its DoWork handler on a thread-pool thread, so that handler must not
    ''' touch any control on this form directly. ProgressChanged and RunWorkerCompleted are raised
    ''' on the thread that started the worker when that thread is the UI thread. Those two handlers
    ''' are therefore where results should be moved into controls. Calling RunWorkerAsync while the
    ''' worker is still busy throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    Friend WithEvents btn_UplTemp As System.Windows.Forms.Button

    ''' <summary>
    ''' The fields from here on start as Nothing for object and DataSet types, 0 for Integer and
    ''' Double, and Nothing for String. Reading one before it is assigned gives those defaults
    ''' rather than an error. Calling a member on a Nothing reference throws NullReferenceException.
    ''' </summary>
    Private frmWait As frm_wait
    Private objForm5Bll As Form5_BLL
    ''' <summary>
    ''' The exception field uses its full namespace path even though that namespace is imported.
    ''' This is because the namespace and the type share one name.
    ''' </summary>
    Private objException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' These numbered fields belong to the form, not to any single method. A value written during
    ''' one event is still present in the next, until something overwrites it. If DoWork assigns any
    ''' of them, UI code should read them only after RunWorkerCompleted, since no lock guards them.
    ''' </summary>
    Private strValue1 As String
    ''' <summary>
    ''' Integer fields are 32-bit, with a maximum of 2,147,483,647. Under Visual Basic's default
    ''' overflow checking, an arithmetic result beyond that throws OverflowException instead of
    ''' wrapping.
    ''' </summary>
    Private intValue1 As Integer
    Private intValue2 As Integer
    ''' <summary>
    ''' objDesignation, objCompany1, objCompany2 and objCapitalStructure are separate references.
    ''' The two CompanyMaster fields can point to different instances, so changes made through one
    ''' are not seen through the other unless both point to the same object.
    ''' </summary>
    Private objDesignation As DesignationMaster
    ''' <summary>
    ''' Each DataSet field keeps its tables alive for as long as the form holds the reference. A
    ''' DataSet supports reads from several threads at once but not unsynchronized writes, so a
    ''' DataSet filled by DoWork should be handed to the UI only when the worker completes.
    ''' </summary>
    Private dsData1 As DataSet
    Private dsData2 As DataSet
    Private objCompany1 As CompanyMaster
    Private dsData3 As DataSet
    ''' <summary>
    ''' Double is binary floating point, so amounts such as 0.1 and 0.2 are stored inexactly, and
    ''' their sum does not compare equal to 0.3. Any total built in these fields and checked with =
    ''' against another figure can fail by a tiny margin. Rounding both sides to a fixed number of
    ''' decimal places before comparing avoids that.
    ''' </summary>
    Private dblValue1 As Double
    Private dblValue2 As Double
    Private dblValue3 As Double
    Private dblValue4 As Double
    Private dblValue5 As Double
    Private dblValue6 As Double
    Private dblValue7 As Double
    Private dsData4 As DataSet
    Private objCompany2 As CompanyMaster
    Private dsData5 As DataSet
    ''' <summary>
    ''' Like strValue1, strValue2 starts as Nothing. Visual Basic's &amp; operator treats Nothing as
    ''' empty text when concatenating, but calling a String method such as Trim on it throws
    ''' NullReferenceException.
    ''' </summary>
    Private strValue2 As String
    Private objCapitalStructure As CapitalStructure_BLL
    Private dsData6 As DataSet
    ''' <summary>
    ''' intValue3 to intValue5, like intValue1 and intValue2, keep their values between events. Any
    ''' counter or index stored here must be reset explicitly before each new run.
    ''' </summary>
    Private intValue3 As Integer
    Private intValue4 As Integer
    Private intValue5 As Integer
    ''' <summary>
    ''' dsData7 is the last DataSet field. Like the others, it starts as Nothing, so code must check
    ''' for Nothing before reading its Tables collection.
    ''' </summary>
    Private dsData7 As DataSet
End Class
