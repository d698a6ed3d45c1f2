Partial Class FORMDPT_3
    Inherits System.Windows.Forms.Form

    Friend WithEvents GradientPanel4 As UIComponents.GradientPanel
    Friend WithEvents Label704 As System.Windows.Forms.Label
    Friend WithEvents Label703 As System.Windows.Forms.Label
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage25 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage26 As System.Windows.Forms.TabPage
    Friend WithEvents btnCopy998 As System.Windows.Forms.Button
    Friend WithEvents btnCopy999 As System.Windows.Forms.Button
    Friend WithEvents Label20525 As System.Windows.Forms.Label
    Friend WithEvents txtNumber648_2 As WebControl.WebTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label20122 As System.Windows.Forms.Label
    Friend WithEvents Label20120 As System.Windows.Forms.Label
    Friend WithEvents Label20213 As System.Windows.Forms.Label
    Friend WithEvents Label20214 As System.Windows.Forms.Label
    Friend WithEvents Label20119 As System.Windows.Forms.Label
    Friend WithEvents txtNumber650 As WebControl.WebTextBox
    Friend WithEvents Label20884 As System.Windows.Forms.Label
    Friend WithEvents txtText3181 As WebControl.WebTextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtText11061_0 As WebControl.WebTextBox
    Friend WithEvents txtText11061_1 As WebControl.WebTextBox
    Friend WithEvents Label18383 As System.Windows.Forms.Label
    Friend WithEvents GroupBox51 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20242 As System.Windows.Forms.Label
    Friend WithEvents Label20239 As System.Windows.Forms.Label
    Friend WithEvents Label18869 As System.Windows.Forms.Label
    Friend WithEvents txtNumber2786 As WebControl.WebTextBox
    Friend WithEvents txtNumber2240 As WebControl.WebTextBox
    Friend WithEvents Label18768 As System.Windows.Forms.Label
    Friend WithEvents txtNumber2348 As WebControl.WebTextBox
    Friend WithEvents Label18873 As System.Windows.Forms.Label
    Friend WithEvents Label18770 As System.Windows.Forms.Label
    Friend WithEvents Label18867 As System.Windows.Forms.Label
    Friend WithEvents txtNumber2347 As WebControl.WebTextBox
    Friend WithEvents txtNumber2364 As WebControl.WebTextBox
    Friend WithEvents Label20233 As System.Windows.Forms.Label
    Friend WithEvents Label20232 As System.Windows.Forms.Label
    Friend WithEvents txtText10947 As WebControl.WebTextBox
    Friend WithEvents Label18787 As System.Windows.Forms.Label
    Friend WithEvents txtDate242 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label20497 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label20499 As System.Windows.Forms.Label
    Friend WithEvents Label20128 As System.Windows.Forms.Label
    Friend WithEvents Label18364 As System.Windows.Forms.Label
    Friend WithEvents Label18910 As System.Windows.Forms.Label
    Friend WithEvents txtSupp4 As WebControl.WebTextBox
    Friend WithEvents Label20249 As System.Windows.Forms.Label
    Friend WithEvents Label18902 As System.Windows.Forms.Label
    Friend WithEvents Label18901 As System.Windows.Forms.Label
    Friend WithEvents txtSupp3 As WebControl.WebTextBox
    Friend WithEvents Label20131 As System.Windows.Forms.Label
    Friend WithEvents Label20130 As System.Windows.Forms.Label
    Friend WithEvents Label17954 As System.Windows.Forms.Label
    Friend WithEvents Label17488 As System.Windows.Forms.Label
    Friend WithEvents Label20127 As System.Windows.Forms.Label
    Friend WithEvents Label20248 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtText11061_4 As WebControl.WebTextBox
    Friend WithEvents Label20133 As System.Windows.Forms.Label
    Friend WithEvents txtDate82 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label20531 As System.Windows.Forms.Label
    Friend WithEvents Label18954 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label4466 As System.Windows.Forms.Label
    Friend WithEvents txtDate238 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label62151 As System.Windows.Forms.Label
    Friend WithEvents Label62149 As System.Windows.Forms.Label
    Friend WithEvents cbText4967 As WebControl.WebCombo
    Friend WithEvents txtText4911 As WebControl.WebTextBox
    Friend WithEvents Label4509 As System.Windows.Forms.Label
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents txtText2071 As WebControl.WebTextBox
    Friend WithEvents Label4803 As System.Windows.Forms.Label
    Friend WithEvents Label17496 As System.Windows.Forms.Label
    Friend WithEvents Label17944 As System.Windows.Forms.Label
    Friend WithEvents txtText981 As WebControl.WebTextBox
    Friend WithEvents Label17492 As System.Windows.Forms.Label
    Friend WithEvents Label17947 As System.Windows.Forms.Label
    Friend WithEvents txtText979 As WebControl.WebTextBox
    Friend WithEvents Label17407 As System.Windows.Forms.Label
    Friend WithEvents Label17483 As System.Windows.Forms.Label
    Friend WithEvents Label17495 As System.Windows.Forms.Label
    Friend WithEvents Label17498 As System.Windows.Forms.Label
    Friend WithEvents txtText978 As WebControl.WebTextBox
    Friend WithEvents Label17948 As System.Windows.Forms.Label
    Friend WithEvents Label4810 As System.Windows.Forms.Label
    Friend WithEvents txtText982 As WebControl.WebTextBox
    Friend WithEvents Label4808 As System.Windows.Forms.Label
    Friend WithEvents Label4806 As System.Windows.Forms.Label
    Friend WithEvents txtNumber2365 As WebControl.WebTextBox
    Friend WithEvents Label17486 As System.Windows.Forms.Label
    Friend WithEvents Label20528 As System.Windows.Forms.Label
    Friend WithEvents txtNumber2245 As WebControl.WebTextBox
    Friend WithEvents Label18965 As System.Windows.Forms.Label
    Friend WithEvents txtNumber649_2 As WebControl.WebTextBox
    Friend WithEvents Label18800 As System.Windows.Forms.Label
    Friend WithEvents BSIMPAN As System.Windows.Forms.Button
    Friend WithEvents BTLOAD As System.Windows.Forms.Button
    Friend WithEvents _2307 As WebControl.WebTextBox
    Friend WithEvents CancelBox As System.Windows.Forms.Button
    Friend WithEvents tbl_01_28_1_1_1a As WebControl.WebTextBox
    Friend WithEvents tbl_01_29_1_1_1b As WebControl.WebTextBox
    Friend WithEvents tbl_01_31h_1_2_3 As WebControl.WebTextBox
    Friend WithEvents tbl_01_31i_1_2_3 As WebControl.WebTextBox
    Friend WithEvents tbl_01_31j_1_2_3 As WebControl.WebTextBox
    Friend WithEvents tbl_01_31k_1_2_3 As WebControl.WebTextBox
    Friend WithEvents tbl_01_31l_1_2_3 As WebControl.WebTextBox
    Friend WithEvents tbl_01_26_1_1 As WebControl.WebTextBox
    Friend WithEvents tbl_01_27_1_1a As WebControl.WebTextBox
    Friend WithEvents tbl_01_27a_1_1b As WebControl.WebTextBox
    Friend WithEvents tbl_01_32_1_2 As WebControl.WebTextBox
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents txtasof9 As WebControl.WebTextBox
    Friend WithEvents __n1d2e36c0b4cdd850e7b387b3 As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me._2303 = New WebControl.WebTextBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me._2304 = New WebControl.WebTextBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me._2305 = New WebControl.WebTextBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me._2306 = New WebControl.WebTextBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me._2308 = New WebControl.WebTextBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.BW = New System.ComponentModel.BackgroundWorker()
        Me.CMCCOPY = New System.Windows.Forms.ContextMenuStrip()
        Me.TSCOPY = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMCCOPY.Items.Add(Me.TSCOPY)
        Me.Label125 = New System.Windows.Forms.Label()
        Me.TxtC11 = New WebControl.WebTextBox()
        Me.TxtC01 = New WebControl.WebTextBox()
        Me.TxtC21 = New WebControl.WebTextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TxtC31 = New WebControl.WebTextBox()
        Me.BTPROSES = New System.Windows.Forms.Button()
        Me.TxtComment = New WebControl.WebTextBox()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.DTOpCode = New System.Windows.Forms.DateTimePicker()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.TxtRm = New WebControl.WebTextBox()
        Me.DTOK = New System.Windows.Forms.DateTimePicker()
        Me.DTT1 = New System.Windows.Forms.DateTimePicker()
        Me.DTT2 = New System.Windows.Forms.DateTimePicker()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.BTUTUP = New System.Windows.Forms.Button()
        Me.GradientPanel4 = New UIComponents.GradientPanel()
        Me.Label704 = New System.Windows.Forms.Label()
        Me.Label703 = New System.Windows.Forms.Label()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage25 = New System.Windows.Forms.TabPage()
        Me.TabPage26 = New System.Windows.Forms.TabPage()
        Me.btnCopy998 = New System.Windows.Forms.Button()
        Me.btnCopy999 = New System.Windows.Forms.Button()
        Me.Label20525 = New System.Windows.Forms.Label()
        Me.txtNumber648_2 = New WebControl.WebTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label20122 = New System.Windows.Forms.Label()
        Me.Label20120 = New System.Windows.Forms.Label()
        Me.Label20213 = New System.Windows.Forms.Label()
        Me.Label20214 = New System.Windows.Forms.Label()
        Me.Label20119 = New System.Windows.Forms.Label()
        Me.txtNumber650 = New WebControl.WebTextBox()
        Me.Label20884 = New System.Windows.Forms.Label()
        Me.txtText3181 = New WebControl.WebTextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtText11061_0 = New WebControl.WebTextBox()
        Me.txtText11061_1 = New WebControl.WebTextBox()
        Me.Label18383 = New System.Windows.Forms.Label()
        Me.GroupBox51 = New System.Windows.Forms.GroupBox()
        Me.Label20242 = New System.Windows.Forms.Label()
        Me.Label20239 = New System.Windows.Forms.Label()
        Me.Label18869 = New System.Windows.Forms.Label()
        Me.txtNumber2786 = New WebControl.WebTextBox()
        Me.txtNumber2240 = New WebControl.WebTextBox()
        Me.Label18768 = New System.Windows.Forms.Label()
        Me.txtNumber2348 = New WebControl.WebTextBox()
        Me.Label18873 = New System.Windows.Forms.Label()
        Me.Label18770 = New System.Windows.Forms.Label()
        Me.Label18867 = New System.Windows.Forms.Label()
        Me.txtNumber2347 = New WebControl.WebTextBox()
        Me.txtNumber2364 = New WebControl.WebTextBox()
        Me.Label20233 = New System.Windows.Forms.Label()
        Me.Label20232 = New System.Windows.Forms.Label()
        Me.txtText10947 = New WebControl.WebTextBox()
        Me.Label18787 = New System.Windows.Forms.Label()
        Me.txtDate242 = New System.Windows.Forms.DateTimePicker()
        Me.Label20497 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20499 = New System.Windows.Forms.Label()
        Me.Label20128 = New System.Windows.Forms.Label()
        Me.Label18364 = New System.Windows.Forms.Label()
        Me.Label18910 = New System.Windows.Forms.Label()
        Me.txtSupp4 = New WebControl.WebTextBox()
        Me.Label20249 = New System.Windows.Forms.Label()
        Me.Label18902 = New System.Windows.Forms.Label()
        Me.Label18901 = New System.Windows.Forms.Label()
        Me.txtSupp3 = New WebControl.WebTextBox()
        Me.Label20131 = New System.Windows.Forms.Label()
        Me.Label20130 = New System.Windows.Forms.Label()
        Me.Label17954 = New System.Windows.Forms.Label()
        Me.Label17488 = New System.Windows.Forms.Label()
        Me.Label20127 = New System.Windows.Forms.Label()
        Me.Label20248 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtText11061_4 = New WebControl.WebTextBox()
        Me.Label20133 = New System.Windows.Forms.Label()
        Me.txtDate82 = New System.Windows.Forms.DateTimePicker()
        Me.Label20531 = New System.Windows.Forms.Label()
        Me.Label18954 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label4466 = New System.Windows.Forms.Label()
        Me.txtDate238 = New System.Windows.Forms.DateTimePicker()
        Me.Label62151 = New System.Windows.Forms.Label()
        Me.Label62149 = New System.Windows.Forms.Label()
        Me.cbText4967 = New WebControl.WebCombo()
        Me.txtText4911 = New WebControl.WebTextBox()
        Me.Label4509 = New System.Windows.Forms.Label()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.txtText2071 = New WebControl.WebTextBox()
        Me.Label4803 = New System.Windows.Forms.Label()
        Me.Label17496 = New System.Windows.Forms.Label()
        Me.Label17944 = New System.Windows.Forms.Label()
        Me.txtText981 = New WebControl.WebTextBox()
        Me.Label17492 = New System.Windows.Forms.Label()
        Me.Label17947 = New System.Windows.Forms.Label()
        Me.txtText979 = New WebControl.WebTextBox()
        Me.Label17407 = New System.Windows.Forms.Label()
        Me.Label17483 = New System.Windows.Forms.Label()
        Me.Label17495 = New System.Windows.Forms.Label()
        Me.Label17498 = New System.Windows.Forms.Label()
        Me.txtText978 = New WebControl.WebTextBox()
        Me.Label17948 = New System.Windows.Forms.Label()
        Me.Label4810 = New System.Windows.Forms.Label()
        Me.txtText982 = New WebControl.WebTextBox()
        Me.Label4808 = New System.Windows.Forms.Label()
        Me.Label4806 = New System.Windows.Forms.Label()
        Me.txtNumber2365 = New WebControl.WebTextBox()
        Me.Label17486 = New System.Windows.Forms.Label()
        Me.Label20528 = New System.Windows.Forms.Label()
        Me.txtNumber2245 = New WebControl.WebTextBox()
        Me.Label18965 = New System.Windows.Forms.Label()
        Me.txtNumber649_2 = New WebControl.WebTextBox()
        Me.Label18800 = New System.Windows.Forms.Label()
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.lbl_frm_no = New System.Windows.Forms.Label()
        Me.lbl_sectioc_pursuant = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.lblObjectcompany = New System.Windows.Forms.Label()
        Me.txt_objectCompany = New WebControl.WebTextBox()
        Me.lbl_Dateofissue = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl_Expiry = New System.Windows.Forms.Label()
        Me.lblAdvirtisementDate = New System.Windows.Forms.Label()
        Me.Txt_AmountDeposit = New WebControl.WebTextBox()
        Me.lbl_AmountDeposit = New System.Windows.Forms.Label()
        Me.Txt_amountDer = New WebControl.WebTextBox()
        Me.lbl_Amount_deposit = New System.Windows.Forms.Label()
        Me.txt_AmountMaturing = New WebControl.WebTextBox()
        Me.Txt_liquidAsseset = New WebControl.WebTextBox()
        Me.lbl_liquidAsset = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lvlAmount = New System.Windows.Forms.Label()
        Me.lbl_scheduleBank = New System.Windows.Forms.Label()
        Me.lbl_central = New System.Windows.Forms.Label()
        Me.Txt_Schedule_Amount = New WebControl.WebTextBox()
        Me.text_AmountFaceValue = New WebControl.WebTextBox()
        Me.lbl_FaceValue = New System.Windows.Forms.Label()
        Me.Txt_MarketValue = New WebControl.WebTextBox()
        Me.lbl_MarketValue = New System.Windows.Forms.Label()
        Me.lblMarket = New System.Windows.Forms.Label()
        Me.Lbl_securitesFaceValue = New System.Windows.Forms.Label()
        Me.Txt_AmountValue = New WebControl.WebTextBox()
        Me.Txt_SecFacevalue = New WebControl.WebTextBox()
        Me.lbl_trust = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Txt_Insure = New WebControl.WebTextBox()
        Me.lbl_InsureName = New System.Windows.Forms.Label()
        Me.dtp_Insurance = New System.Windows.Forms.DateTimePicker()
        Me.lbl_Insurance = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.lbl_AmountMaturing = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Txt_MaximumCalling = New WebControl.WebTextBox()
        Me.lblMaximumcalling = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.lblPremumPaid = New System.Windows.Forms.Label()
        Me.Txt_Prepayble = New WebControl.WebTextBox()
        Me.lbl_PremiumPayble = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.lbl_valueProparty = New System.Windows.Forms.Label()
        Me.lbl_ParticularParpartyoth = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Txt_Trastee = New WebControl.WebTextBox()
        Me.lvl_Tarstee = New System.Windows.Forms.Label()
        Me.dtp_dateEntering = New System.Windows.Forms.DateTimePicker()
        Me.lblDateEntering = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.lbl_Sign = New System.Windows.Forms.Label()
        Me.Dtp_MainDate = New System.Windows.Forms.DateTimePicker()
        Me.LblMain_Date = New System.Windows.Forms.Label()
        Me.lbl_Place = New System.Windows.Forms.Label()
        Me.cmb_verifyd = New WebControl.WebCombo()
        Me.Txt_Place = New WebControl.WebTextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Txt_duringDeposit = New WebControl.WebTextBox()
        Me.lblBal_total = New System.Windows.Forms.Label()
        Me.lbl_duringDeposit = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Txt_Unsucured = New WebControl.WebTextBox()
        Me.lblUnsecured = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Txt_Secureddeposit = New WebControl.WebTextBox()
        Me.lbl_SecuredDeposit = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblNewdeposit = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Txt_ExtingDeposit = New WebControl.WebTextBox()
        Me.lbl_ExistingDeposit = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Txt_govt_company = New WebControl.WebTextBox()
        Me.lbl_govt_company = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Txt_NetWorth = New WebControl.WebTextBox()
        Me.Lbl_NetWorth = New System.Windows.Forms.Label()
        Me.Txt_premiralyExpanse = New WebControl.WebTextBox()
        Me.lbl_other = New System.Windows.Forms.Label()
        Me.Txt_Deffered = New WebControl.WebTextBox()
        Me.lbl_premiralyExpanse = New System.Windows.Forms.Label()
        Me.Txt_Unprovided = New WebControl.WebTextBox()
        Me.lbl_Unprovided = New System.Windows.Forms.Label()
        Me.Txt_other = New WebControl.WebTextBox()
        Me.lbl_balancedeffered = New System.Windows.Forms.Label()
        Me.Txt_Accummlated = New WebControl.WebTextBox()
        Me.lbl_Accummlated = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Txt_freeReverse = New WebControl.WebTextBox()
        Me.Lbl_freeReverse = New System.Windows.Forms.Label()
        Me.Txt_PaidUp = New WebControl.WebTextBox()
        Me.lbl_PaidUp = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip()
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMCCOPY.Items.Add(Me.DeleteRowToolStripMenuItem)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblrepaid = New System.Windows.Forms.Label()
        Me.TextNew = New WebControl.WebTextBox()
        Me.Txt_year = New WebControl.WebTextBox()
        Me.lbl_fol_year = New System.Windows.Forms.Label()
        Me.Txt_parpartyoth = New WebControl.WebTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Txt_valueProparty = New WebControl.WebTextBox()
        Me.btn_GeneratePDF = New System.Windows.Forms.Button()
        Me.TxtResNo = New WebControl.WebTextBox()
        Me.lblResNo = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.dtp_PaidUpTo = New System.Windows.Forms.DateTimePicker()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_total = New WebControl.WebTextBox()
        Me.dtp_Advertisement = New System.Windows.Forms.DateTimePicker()
        Me.dtp_Expary = New System.Windows.Forms.DateTimePicker()
        Me.Txt_Dateofissue = New System.Windows.Forms.DateTimePicker()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.btn_UplTemp = New System.Windows.Forms.Button()
        Me.BSIMPAN = New System.Windows.Forms.Button()
        Me.BTLOAD = New System.Windows.Forms.Button()
        Me._2307 = New WebControl.WebTextBox()
        Me.CancelBox = New System.Windows.Forms.Button()
        Me.tbl_01_28_1_1_1a = New WebControl.WebTextBox()
        Me.tbl_01_29_1_1_1b = New WebControl.WebTextBox()
        Me.tbl_01_31h_1_2_3 = New WebControl.WebTextBox()
        Me.tbl_01_31i_1_2_3 = New WebControl.WebTextBox()
        Me.tbl_01_31j_1_2_3 = New WebControl.WebTextBox()
        Me.tbl_01_31k_1_2_3 = New WebControl.WebTextBox()
        Me.tbl_01_31l_1_2_3 = New WebControl.WebTextBox()
        Me.tbl_01_26_1_1 = New WebControl.WebTextBox()
        Me.tbl_01_27_1_1a = New WebControl.WebTextBox()
        Me.tbl_01_27a_1_1b = New WebControl.WebTextBox()
        Me.tbl_01_32_1_2 = New WebControl.WebTextBox()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.txtasof9 = New WebControl.WebTextBox()
        Me.__n1d2e36c0b4cdd850e7b387b3 = New System.Windows.Forms.Button()
        Me.resdil = New System.Windows.Forms.DialogResult()
        Me.DTT3 = New System.Windows.Forms.DateTimePicker()
        Me.cbTaxOffice_01_02_BagianA = New WebControl.WebCombo()
        Me.tbl_01_31m_1_2_3 = New WebControl.WebTextBox()
        Me.tbl_01_33_1_2 = New WebControl.WebTextBox()
        Me.n2d37035d29adb13da1bc43a5 = New WebControl.WebTextBox()
        Me.ne52d9c508c502347344d8c07 = New System.Windows.Forms.TabControl()
        Me.nf25a3ecbac0116fdbb747757 = New WebControl.WebTextBox()
        Me.n690ba5b8a42559f61d848e99 = New WebControl.WebTextBox()
        Me.n2d8a2f07b3508ed650e91220 = New WebControl.WebTextBox()
        Me.n332078622e9d44ebffd2e1df = New WebControl.WebTextBox()
        Me.nf5ced90fd1be73a76a863237 = New WebControl.WebTextBox()
        Me.nee3747da99ef96634d147b4b = New WebControl.WebTextBox()
        Me.nab897fbdedfa502b2d839b6a = New WebControl.WebTextBox()
        Me.n4a64a107f0cb32536e5bce6c = New WebControl.WebTextBox()
        Me.n2f0fd1e89b8de1d57292742e = New WebControl.WebTextBox()
        Me.n01ba4719c80b6fe911b091a7 = New WebControl.WebTextBox()
        Me.n9c85ae29c8bdc4831e0bebe9 = New WebControl.WebTextBox()
        Me.n7cb7c4547cf2653590d7a9ac = New WebControl.WebTextBox()
        Me.n57a811f1ed181bb2fd2786c1 = New WebControl.WebTextBox()
        Me.n8cbe9b40a9caad8751f0d148 = New System.Windows.Forms.DateTimePicker()
        Me.n5c6037e17112ad2502ced33a = New WebControl.WebTextBox()
        Me.nf9535535516e208e35e9c0e7 = New System.Windows.Forms.DateTimePicker()
        Me.n70e34c863b2cd26829ca7eaf = New WebControl.WebTextBox()
        Me.n5afca95c7d5190420fa373fe = New System.Windows.Forms.DateTimePicker()
        Me.n60f36778672960a29dea1793 = New WebControl.WebTextBox()
        Me.n6c166939bbd94a6b63f83d11 = New WebControl.WebTextBox()
        Me.n4a095b18e3bbcbddb68389e0 = New WebControl.WebCheckBox()
        Me.nddc33e37775dda87f02e504e = New WebControl.WebTextBox()
        Me.nce175b867a1e88f9a5799858 = New WebControl.WebCheckBox()
        Me.n8655173af1ec080de2dae0c6 = New WebControl.WebCheckBox()
        Me.ncc3b39181a7b3677e834cc35 = New WebControl.WebTextBox()
        Me.n39d286a801db89a2f9790778 = New System.Windows.Forms.DateTimePicker()
        Me.n05565904fe65aa6c49626e54 = New WebControl.WebTextBox()
        Me.nab34c342b3b99152861b162b = New WebControl.WebTextBox()
        Me.nae73cbf5ed35a09a919057d9 = New WebControl.WebTextBox()
        Me.na8d5dd63fba471ebcb1f3e8f = New WebControl.WebTextBox()
        Me.n0ce3940bebf2b22a5d2108ec = New WebControl.WebTextBox()
        Me.ne52a17ac92fe77c8d553d5a4 = New WebControl.WebTextBox()
        Me.n9eefa461c6e7babd740914c9 = New WebControl.WebTextBox()
        Me.nb0dc5c381a7c21a3fa9fdc2b = New WebControl.WebTextBox()
        Me.__n2d37035d29adb13da1bc43a5 = New WebControl.WebTextBox()
        PlaceItems()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents FThread As frm_wait
    Friend WithEvents DTT3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbTaxOffice_01_02_BagianA As WebControl.WebCombo
    Friend WithEvents tbl_01_31m_1_2_3 As WebControl.WebTextBox
    Friend WithEvents tbl_01_33_1_2 As WebControl.WebTextBox
    Friend WithEvents n2d37035d29adb13da1bc43a5 As WebControl.WebTextBox
    Friend WithEvents ne52d9c508c502347344d8c07 As System.Windows.Forms.TabControl
    Friend WithEvents nf25a3ecbac0116fdbb747757 As WebControl.WebTextBox
    Friend WithEvents n690ba5b8a42559f61d848e99 As WebControl.WebTextBox
    Friend WithEvents n2d8a2f07b3508ed650e91220 As WebControl.WebTextBox
    Friend WithEvents n332078622e9d44ebffd2e1df As WebControl.WebTextBox
    Friend WithEvents nf5ced90fd1be73a76a863237 As WebControl.WebTextBox
    Friend WithEvents nee3747da99ef96634d147b4b As WebControl.WebTextBox
    Friend WithEvents nab897fbdedfa502b2d839b6a As WebControl.WebTextBox
    Friend WithEvents n4a64a107f0cb32536e5bce6c As WebControl.WebTextBox
    Friend WithEvents n2f0fd1e89b8de1d57292742e As WebControl.WebTextBox
    Friend WithEvents n01ba4719c80b6fe911b091a7 As WebControl.WebTextBox
    Friend WithEvents n9c85ae29c8bdc4831e0bebe9 As WebControl.WebTextBox
    Friend WithEvents n7cb7c4547cf2653590d7a9ac As WebControl.WebTextBox
    Friend WithEvents n57a811f1ed181bb2fd2786c1 As WebControl.WebTextBox
    Friend WithEvents n8cbe9b40a9caad8751f0d148 As System.Windows.Forms.DateTimePicker
    Friend WithEvents n5c6037e17112ad2502ced33a As WebControl.WebTextBox
    Friend WithEvents nf9535535516e208e35e9c0e7 As System.Windows.Forms.DateTimePicker
    Friend WithEvents n70e34c863b2cd26829ca7eaf As WebControl.WebTextBox
    Friend WithEvents n5afca95c7d5190420fa373fe As System.Windows.Forms.DateTimePicker
    Friend WithEvents n60f36778672960a29dea1793 As WebControl.WebTextBox
    Friend WithEvents n6c166939bbd94a6b63f83d11 As WebControl.WebTextBox
    Friend WithEvents n4a095b18e3bbcbddb68389e0 As WebControl.WebCheckBox
    Friend WithEvents nddc33e37775dda87f02e504e As WebControl.WebTextBox
    Friend WithEvents nce175b867a1e88f9a5799858 As WebControl.WebCheckBox
    Friend WithEvents n8655173af1ec080de2dae0c6 As WebControl.WebCheckBox
    Friend WithEvents ncc3b39181a7b3677e834cc35 As WebControl.WebTextBox
    Friend WithEvents n39d286a801db89a2f9790778 As System.Windows.Forms.DateTimePicker
    Friend WithEvents n05565904fe65aa6c49626e54 As WebControl.WebTextBox
    Friend WithEvents nab34c342b3b99152861b162b As WebControl.WebTextBox
    Friend WithEvents nae73cbf5ed35a09a919057d9 As WebControl.WebTextBox
    Friend WithEvents na8d5dd63fba471ebcb1f3e8f As WebControl.WebTextBox
    Friend WithEvents n0ce3940bebf2b22a5d2108ec As WebControl.WebTextBox
    Friend WithEvents ne52a17ac92fe77c8d553d5a4 As WebControl.WebTextBox
    Friend WithEvents n9eefa461c6e7babd740914c9 As WebControl.WebTextBox
    Friend WithEvents nb0dc5c381a7c21a3fa9fdc2b As WebControl.WebTextBox
    Friend WithEvents __n2d37035d29adb13da1bc43a5 As WebControl.WebTextBox
End Class
