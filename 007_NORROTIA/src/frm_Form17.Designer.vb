Partial Class frm_Form17
    Inherits System.Windows.Forms.Form

    Friend WithEvents CterGroupBox2 As UIComponents.GradientPanel
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label543 As System.Windows.Forms.Label
    Friend WithEvents PrintPreviewButton As System.Windows.Forms.Button
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents Label244 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label522 As System.Windows.Forms.Label
    Friend WithEvents Label521 As System.Windows.Forms.Label
    Friend WithEvents Label520 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rblReasonYes As WebControl.WebRadioButton
    Friend WithEvents rblReason As WebControl.WebRadioButton
    Friend WithEvents txtReasonDetail As WebControl.WebTextBox
    Friend WithEvents Label533 As System.Windows.Forms.Label
    Friend WithEvents Label532 As System.Windows.Forms.Label
    Friend WithEvents Label531 As System.Windows.Forms.Label
    Friend WithEvents Label530 As System.Windows.Forms.Label
    Friend WithEvents Label529 As System.Windows.Forms.Label
    Friend WithEvents Label528 As System.Windows.Forms.Label
    Friend WithEvents Label527 As System.Windows.Forms.Label
    Friend WithEvents Label526 As System.Windows.Forms.Label
    Friend WithEvents cmdAdd_5_2_3 As WebControl.WebButton
    Friend WithEvents dtpBirthDate_5_2_3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label537 As System.Windows.Forms.Label
    Friend WithEvents Label536 As System.Windows.Forms.Label
    Friend WithEvents dtpStartDate_5_2_3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label539 As System.Windows.Forms.Label
    Friend WithEvents Label538 As System.Windows.Forms.Label
    Friend WithEvents txtInvestment_5_2_3 As WebControl.WebTextBox
    Friend WithEvents txtNetProfit_5_2_3 As WebControl.WebTextBox
    Friend WithEvents Label534 As System.Windows.Forms.Label
    Friend WithEvents Label535 As System.Windows.Forms.Label
    Friend WithEvents Label542 As System.Windows.Forms.Label
    Friend WithEvents Label491 As System.Windows.Forms.Label
    Friend WithEvents txtRelation_5_2_3 As WebControl.WebTextBox
    Friend WithEvents Label492 As System.Windows.Forms.Label
    Friend WithEvents Label493 As System.Windows.Forms.Label
    Friend WithEvents cmbInstallationName_5_2_3 As WebControl.WebCombo
    Friend WithEvents Label541 As System.Windows.Forms.Label
    Friend WithEvents dtpEndDate_5_2_3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label540 As System.Windows.Forms.Label
    Friend WithEvents txtPercent_5_2_3 As WebControl.WebTextBox
    Friend WithEvents Label494 As System.Windows.Forms.Label
    Friend WithEvents Label495 As System.Windows.Forms.Label
    Friend WithEvents Label496 As System.Windows.Forms.Label
    Friend WithEvents Label497 As System.Windows.Forms.Label
    Friend WithEvents Label498 As System.Windows.Forms.Label
    Friend WithEvents Label499 As System.Windows.Forms.Label
    Friend WithEvents Label500 As System.Windows.Forms.Label
    Friend WithEvents cmbInstallation_5_2_2 As WebControl.WebCombo
    Friend WithEvents Label501 As System.Windows.Forms.Label
    Friend WithEvents Label502 As System.Windows.Forms.Label
    Friend WithEvents Label503 As System.Windows.Forms.Label
    Friend WithEvents Label504 As System.Windows.Forms.Label
    Friend WithEvents Label505 As System.Windows.Forms.Label
    Friend WithEvents Label506 As System.Windows.Forms.Label
    Friend WithEvents Label507 As System.Windows.Forms.Label
    Friend WithEvents dtpDate_5_2_2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label530_1 As System.Windows.Forms.Label
    Friend WithEvents Label489 As System.Windows.Forms.Label
    Friend WithEvents txtNetProfit_5_1_1 As WebControl.WebTextBox
    Friend WithEvents Label488 As System.Windows.Forms.Label
    Friend WithEvents Label508 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtDetail_5_1_1 As WebControl.WebTextBox
    Friend WithEvents Label490 As System.Windows.Forms.Label
    Friend WithEvents Label509 As System.Windows.Forms.Label
    Friend WithEvents cmbInstallationName_5_1_2 As WebControl.WebCombo
    Friend WithEvents Label510 As System.Windows.Forms.Label
    Friend WithEvents Label511 As System.Windows.Forms.Label
    Friend WithEvents txtInvestment_5_1_2 As WebControl.WebTextBox
    Friend WithEvents txtNetProfit_5_1_2 As WebControl.WebTextBox
    Friend WithEvents Label512 As System.Windows.Forms.Label
    Friend WithEvents Label513 As System.Windows.Forms.Label
    Friend WithEvents Label514 As System.Windows.Forms.Label
    Friend WithEvents Label515 As System.Windows.Forms.Label
    Friend WithEvents Label516 As System.Windows.Forms.Label
    Friend WithEvents Label517 As System.Windows.Forms.Label
    Friend WithEvents txtPercent_5_1_2 As WebControl.WebTextBox
    Friend WithEvents Label518 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbHasContract As WebControl.WebRadioButton
    Friend WithEvents rbNoContract As WebControl.WebRadioButton
    Friend WithEvents GroupBox42 As System.Windows.Forms.GroupBox
    Friend WithEvents rbHasDispute As WebControl.WebRadioButton
    Friend WithEvents rbNoDispute As WebControl.WebRadioButton
    Friend WithEvents Label519 As System.Windows.Forms.Label
    Friend WithEvents Label523 As System.Windows.Forms.Label
    Friend WithEvents txtDisputeDetail As WebControl.WebTextBox
    Friend WithEvents Label524 As System.Windows.Forms.Label
    Friend WithEvents Label525 As System.Windows.Forms.Label
    Friend WithEvents Label544 As System.Windows.Forms.Label
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents btn_Back As System.Windows.Forms.Button
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbodeAssessme1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnLoadcin As System.Windows.Forms.Button
    Friend WithEvents txtDIN As WebControl.WebTextBox
    Friend WithEvents txtBCIN As WebControl.WebTextBox
    Friend WithEvents rbtautosufidclyesno As WebControl.WebRadioButton
    Friend WithEvents rbtautosufidclyesno1 As WebControl.WebRadioButton
    Friend WithEvents btnsubmit As System.Windows.Forms.Button
    Friend WithEvents dtpFinYear As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpfilatlrn As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpdateofapointmnt As System.Windows.Forms.DateTimePicker
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents cmbFinacialAdviser As WebControl.WebCombo
    Friend WithEvents btnfinadvisCin As System.Windows.Forms.Button
    Friend WithEvents btnSubmit_prereq As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.CterGroupBox2 = New UIComponents.GradientPanel()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.TabControl2)
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label543 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label543)
        Me.PrintPreviewButton = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.PrintPreviewButton)
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.BtnOk)
        Me.Label244 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label244)
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox14)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox2)
        Me.Label522 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label522)
        Me.Label521 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label521)
        Me.Label520 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label520)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox4)
        Me.rblReasonYes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rblReasonYes)
        Me.rblReason = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rblReason)
        Me.txtReasonDetail = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtReasonDetail)
        Me.Label533 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label533)
        Me.Label532 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label532)
        Me.Label531 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label531)
        Me.Label530 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label530)
        Me.Label529 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label529)
        Me.Label528 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label528)
        Me.Label527 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label527)
        Me.Label526 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label526)
        Me.cmdAdd_5_2_3 = New WebControl.WebButton()
        Me.Controls.Add(Me.cmdAdd_5_2_3)
        Me.dtpBirthDate_5_2_3 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpBirthDate_5_2_3)
        Me.Label537 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label537)
        Me.Label536 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label536)
        Me.dtpStartDate_5_2_3 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpStartDate_5_2_3)
        Me.Label539 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label539)
        Me.Label538 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label538)
        Me.txtInvestment_5_2_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtInvestment_5_2_3)
        Me.txtNetProfit_5_2_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNetProfit_5_2_3)
        Me.Label534 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label534)
        Me.Label535 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label535)
        Me.Label542 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label542)
        Me.Label491 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label491)
        Me.txtRelation_5_2_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRelation_5_2_3)
        Me.Label492 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label492)
        Me.Label493 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label493)
        Me.cmbInstallationName_5_2_3 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbInstallationName_5_2_3)
        Me.Label541 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label541)
        Me.dtpEndDate_5_2_3 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpEndDate_5_2_3)
        Me.Label540 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label540)
        Me.txtPercent_5_2_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPercent_5_2_3)
        Me.Label494 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label494)
        Me.Label495 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label495)
        Me.Label496 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label496)
        Me.Label497 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label497)
        Me.Label498 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label498)
        Me.Label499 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label499)
        Me.Label500 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label500)
        Me.cmbInstallation_5_2_2 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbInstallation_5_2_2)
        Me.Label501 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label501)
        Me.Label502 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label502)
        Me.Label503 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label503)
        Me.Label504 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label504)
        Me.Label505 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label505)
        Me.Label506 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label506)
        Me.Label507 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label507)
        Me.dtpDate_5_2_2 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpDate_5_2_2)
        Me.Label530_1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label530_1)
        Me.Label489 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label489)
        Me.txtNetProfit_5_1_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNetProfit_5_1_1)
        Me.Label488 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label488)
        Me.Label508 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label508)
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtDetail_5_1_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDetail_5_1_1)
        Me.Label490 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label490)
        Me.Label509 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label509)
        Me.cmbInstallationName_5_1_2 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbInstallationName_5_1_2)
        Me.Label510 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label510)
        Me.Label511 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label511)
        Me.txtInvestment_5_1_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtInvestment_5_1_2)
        Me.txtNetProfit_5_1_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNetProfit_5_1_2)
        Me.Label512 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label512)
        Me.Label513 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label513)
        Me.Label514 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label514)
        Me.Label515 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label515)
        Me.Label516 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label516)
        Me.Label517 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label517)
        Me.txtPercent_5_1_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPercent_5_1_2)
        Me.Label518 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label518)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox3)
        Me.rbHasContract = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbHasContract)
        Me.rbNoContract = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbNoContract)
        Me.GroupBox42 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox42)
        Me.rbHasDispute = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbHasDispute)
        Me.rbNoDispute = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbNoDispute)
        Me.Label519 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label519)
        Me.Label523 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label523)
        Me.txtDisputeDetail = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDisputeDetail)
        Me.Label524 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label524)
        Me.Label525 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label525)
        Me.Label544 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label544)
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.TabControl1)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label30)
        Me.lbl_ChrgRegdFavourOfARC = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChrgRegdFavourOfARC)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.grpBox_ChrgRegdFavourOfARC = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_ChrgRegdFavourOfARC)
        Me.rdb_ChrgRegdFavourOfARC_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ChrgRegdFavourOfARC_Yes)
        Me.rdb_ChrgRegdFavourOfARC_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ChrgRegdFavourOfARC_No)
        Me.txt_ChrgID_Num = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ChrgID_Num)
        Me.lbl_ChrgID_Num = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChrgID_Num)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.lbl_Category_Name = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Category_Name)
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label51)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.btn_PreFill_ChrgID = New WebControl.WebButton()
        Me.Controls.Add(Me.btn_PreFill_ChrgID)
        Me.dtp_Date_LastModication = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Date_LastModication)
        Me.lbl_Date_LastModication = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Date_LastModication)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.dtp_Date_CreationOfChrg = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Date_CreationOfChrg)
        Me.lbl_Date_CreationOfChrg = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Date_CreationOfChrg)
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label68)
        Me.txt_Amt_Secured_Words = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Amt_Secured_Words)
        Me.txt_Amt_Secured_Figures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Amt_Secured_Figures)
        Me.lbl_Amt_Secured_Words = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Amt_Secured_Words)
        Me.lbl_Amt_Secured_Figures_old = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Amt_Secured_Figures_old)
        Me.lbl_Amt_Secured_Figures = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Amt_Secured_Figures)
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label78)
        Me.txt_DigiSignByChrgHldr_PAN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DigiSignByChrgHldr_PAN)
        Me.lbl_DigiSignBy_ARC = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DigiSignBy_ARC)
        Me.lbl_DigiSignBy_ChgHol = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DigiSignBy_ChgHol)
        Me.cmb_DigiSignBy = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_DigiSignBy)
        Me.lbl_DigiSignBy = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DigiSignBy)
        Me.dtp_Dated = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Dated)
        Me.lbl_Dated = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Dated)
        Me.txt_ResoNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ResoNo)
        Me.lbl_ResoNo = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ResoNo)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label17)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label19)
        Me.cmb_Category_Name = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Category_Name)
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label22)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label21)
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label20)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label24)
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label25)
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label26)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label18)
        Me.dtp_Date_SatisfactionOfChrg = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Date_SatisfactionOfChrg)
        Me.lbl_Date_SatisfactionOfChrg = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Date_SatisfactionOfChrg)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.txt_OtherDetails = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_OtherDetails)
        Me.lbl_OtherDetails = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_OtherDetails)
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label85)
        Me.txt_Amt_Equivalent = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Amt_Equivalent)
        Me.lbl_OtherDetails_old = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_OtherDetails_old)
        Me.lbl_Amt_Equivalent = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Amt_Equivalent)
        Me.cmb_Category = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Category)
        Me.lbl_Category = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Category)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.txt_Add_Pin_Code = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Add_Pin_Code)
        Me.txt_CIN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CIN)
        Me.lbl_Add_Pin_Code = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Add_Pin_Code)
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label56)
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label57)
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label55)
        Me.lbl_CIN = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_CIN)
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label53)
        Me.txt_SRN_Num = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SRN_Num)
        Me.lbl_SRN_Num = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SRN_Num)
        Me.grpBox_btw_30and300_Days = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_btw_30and300_Days)
        Me.rdb_After30Days_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_After30Days_Yes)
        Me.rdb_After30Days_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_After30Days_No)
        Me.grpBox_Applicant = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_Applicant)
        Me.rdb_Company = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Company)
        Me.rdb_ChrgHldr = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ChrgHldr)
        Me.lbl_Applicant = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Applicant)
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label23)
        Me.txt_Reason_For_Delay = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Reason_For_Delay)
        Me.lbl_Reason_For_Delay = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Reason_For_Delay)
        Me.lbl_btw_30and300_Days = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_btw_30and300_Days)
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label28)
        Me.txt_DigiSignByARC_Email = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DigiSignByARC_Email)
        Me.lbl_DigiSignByARC_Email = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DigiSignByARC_Email)
        Me.lbl_DigiSignByARC_PAN = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DigiSignByARC_PAN)
        Me.txt_DigiSignByARC_PAN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DigiSignByARC_PAN)
        Me.txt_DigiSignByChrgHldr_Email = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DigiSignByChrgHldr_Email)
        Me.lbl_DigiSignByChrgHldr_Email = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DigiSignByChrgHldr_Email)
        Me.lbl_DigiSignByChrgHldr_PAN = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DigiSignByChrgHldr_PAN)
        Me.btn_Pre_Fill = New WebControl.WebButton()
        Me.Controls.Add(Me.btn_Pre_Fill)
        Me.txt_DigiSignBy_ARC = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DigiSignBy_ARC)
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label29)
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label27)
        Me.lbl_FormFiledAfter30Days = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_FormFiledAfter30Days)
        Me.grpbox_FormFiledAfter30Days = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpbox_FormFiledAfter30Days)
        Me.rdb_FormFiledAfter30Days_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_FormFiledAfter30Days_Yes)
        Me.rdb_FormFiledAfter30Days_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_FormFiledAfter30Days_No)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label31)
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label32)
        Me.lbl_CertifiedBy = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_CertifiedBy)
        Me.cmb_CertifiedBy = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_CertifiedBy)
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label33)
        Me.btn_GeneratePDF = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_GeneratePDF)
        Me.bkw_loaddata = New System.ComponentModel.BackgroundWorker()
        Me.WebButton1 = New WebControl.WebButton()
        Me.Controls.Add(Me.WebButton1)
        Me.txtAddress_ChArAs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAddress_ChArAs)
        Me.lblEmail_ChArAs = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblEmail_ChArAs)
        Me.lblAddress_ChArAs = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblAddress_ChArAs)
        Me.lblName_ChArAs = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblName_ChArAs)
        Me.lblCIN_ChArAs = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCIN_ChArAs)
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label39)
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label38)
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label37)
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label36)
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label35)
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label34)
        Me.txtEmail_ChArAs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtEmail_ChArAs)
        Me.txtName_ChArAs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtName_ChArAs)
        Me.txtCIN_ChArAs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCIN_ChArAs)
        Me.btn_UplTemp = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_UplTemp)
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Cancel)
        Me.btn_Back = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Back)
        Me.btnReset = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnReset)
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpFromDate)
        Me.cbodeAssessme1 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.cbodeAssessme1)
        Me.btnLoadcin = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnLoadcin)
        Me.txtDIN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDIN)
        Me.txtBCIN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBCIN)
        Me.rbtautosufidclyesno = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbtautosufidclyesno)
        Me.rbtautosufidclyesno1 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbtautosufidclyesno1)
        Me.btnsubmit = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnsubmit)
        Me.dtpFinYear = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpFinYear)
        Me.dtpfilatlrn = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpfilatlrn)
        Me.dtpdateofapointmnt = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpdateofapointmnt)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.cmbFinacialAdviser = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbFinacialAdviser)
        Me.btnfinadvisCin = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnfinadvisCin)
        Me.btnSubmit_prereq = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnSubmit_prereq)
        Me.tab_main = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.tab_main)
        Me.tab_main.TabPages.AddRange(New System.Windows.Forms.TabPage() {Me.TabPage1, Me.TabPage2, Me.TabPage3})
        Me.cbodeSubmissionD0 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.cbodeSubmissionD0)
        Me.ckconfirm = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.ckconfirm)
        Me.radPOALegalPerson = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.radPOALegalPerson)
        Me.radPOAIndividuals = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.radPOAIndividuals)
        Me.rdoPOBIndividuals = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoPOBIndividuals)
        Me.rdoPOBLegalPerson = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoPOBLegalPerson)
        Me.rdoAutho1Individuals = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoAutho1Individuals)
        Me.rdoAutho1LegalPerson = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoAutho1LegalPerson)
        Me.cboPOBIndustry3 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboPOBIndustry3)
        Me.cboPositionCapacityBmit = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboPositionCapacityBmit)
        Me.cboDepartmentcode1 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboDepartmentcode1)
        Me.txtPOAIndustry1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPOAIndustry1)
        Me.txtPOBIndividuals = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPOBIndividuals)
        Me.txtAutho1IndustryA3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAutho1IndustryA3)
        Me.txtPartyType1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPartyType1)
        Me.txtOtherName1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherName1)
        Me.txtDeclarationName1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDeclarationName1)
        Me.txtAppointPositionCapacity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAppointPositionCapacity)
        Me.txtAuthorizedRepresentati1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAuthorizedRepresentati1)
        Me.txtAppointPositionCapacity1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAppointPositionCapacity1)
        Me.txtTaxOfficerPartyName1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtTaxOfficerPartyName1)
        Me.txtTin1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtTin1)
        Me.txtAutho1IndividualsR3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAutho1IndividualsR3)
        Me.txtAutho1OtherNames3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAutho1OtherNames3)
        Me.txtLegalPerson = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLegalPerson)
        Me.cmb_Bank_ADCode = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Bank_ADCode)
        Me.cmb_InvestorType = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_InvestorType)
        Me.dtp_DateOfRemittance = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOfRemittance)
        Me.dtp_DateofService = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateofService)
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker3)
        Me.txtAppointAddEFillerName1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAppointAddEFillerName1)
        Me.txtautosufidcl = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtautosufidcl)
        Me.txtdinnwords = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtdinnwords)
        Me.txtFinadvisCIN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFinadvisCIN)
        Me.txtfinadvisName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtfinadvisName)
        Me.txtFinancialadviseraddress = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFinancialadviseraddress)
        Me.txtFinadvisEmail = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFinadvisEmail)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents tab_main As System.Windows.Forms.TabControl
    Friend WithEvents cbodeSubmissionD0 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ckconfirm As System.Windows.Forms.DateTimePicker
    Friend WithEvents radPOALegalPerson As WebControl.WebCheckBox
    Friend WithEvents radPOAIndividuals As WebControl.WebCheckBox
    Friend WithEvents rdoPOBIndividuals As WebControl.WebRadioButton
    Friend WithEvents rdoPOBLegalPerson As WebControl.WebRadioButton
    Friend WithEvents rdoAutho1Individuals As WebControl.WebRadioButton
    Friend WithEvents rdoAutho1LegalPerson As WebControl.WebRadioButton
    Friend WithEvents cboPOBIndustry3 As WebControl.WebCombo
    Friend WithEvents cboPositionCapacityBmit As WebControl.WebCombo
    Friend WithEvents cboDepartmentcode1 As WebControl.WebCombo
    Friend WithEvents txtPOAIndustry1 As WebControl.WebTextBox
    Friend WithEvents txtPOBIndividuals As WebControl.WebTextBox
    Friend WithEvents txtAutho1IndustryA3 As WebControl.WebTextBox
    Friend WithEvents txtPartyType1 As WebControl.WebTextBox
    Friend WithEvents txtOtherName1 As WebControl.WebTextBox
    Friend WithEvents txtDeclarationName1 As WebControl.WebTextBox
    Friend WithEvents txtAppointPositionCapacity As WebControl.WebTextBox
    Friend WithEvents txtAuthorizedRepresentati1 As WebControl.WebTextBox
    Friend WithEvents txtAppointPositionCapacity1 As WebControl.WebTextBox
    Friend WithEvents txtTaxOfficerPartyName1 As WebControl.WebTextBox
    Friend WithEvents txtTin1 As WebControl.WebTextBox
    Friend WithEvents txtAutho1IndividualsR3 As WebControl.WebTextBox
    Friend WithEvents txtAutho1OtherNames3 As WebControl.WebTextBox
    Friend WithEvents txtLegalPerson As WebControl.WebTextBox
    Friend WithEvents cmb_Bank_ADCode As WebControl.WebCombo
    Friend WithEvents cmb_InvestorType As WebControl.WebCombo
    Friend WithEvents dtp_DateOfRemittance As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_DateofService As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtAppointAddEFillerName1 As WebControl.WebTextBox
    Friend WithEvents txtautosufidcl As WebControl.WebTextBox
    Friend WithEvents txtdinnwords As WebControl.WebTextBox
    Friend WithEvents txtFinadvisCIN As WebControl.WebTextBox
    Friend WithEvents txtfinadvisName As WebControl.WebTextBox
    Friend WithEvents txtFinancialadviseraddress As WebControl.WebTextBox
    Friend WithEvents txtFinadvisEmail As WebControl.WebTextBox
End Class
