Partial Class frm_Form2_SecuritiesAllottedForOtherThanCash
    Inherits System.Windows.Forms.Form

    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents txtProvAllocEquitySharesAltRef As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesPublicAltRef As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesEmployeesAltRef As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesDirectorsAltRef As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesPromotersAltRef As WebControl.WebTextBox
    Friend WithEvents txtProvAllocPrefSharesInstAltRef As WebControl.WebTextBox
    Friend WithEvents txtProvAllocWarrantsVentureCapitalAltRef As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesBodiesAltRef As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesFIAltRef As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesNRIAltRef As WebControl.WebTextBox
    Friend WithEvents lblAllocEquityShares As System.Windows.Forms.Label
    Friend WithEvents lblSub As System.Windows.Forms.Label
    Friend WithEvents lblSubbb As System.Windows.Forms.Label
    Friend WithEvents lblSubcc As System.Windows.Forms.Label
    Friend WithEvents lblSubdd As System.Windows.Forms.Label
    Friend WithEvents lblAllocWarrants As System.Windows.Forms.Label
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents btn_Ok As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents chkProvAllocApplyPR As System.Windows.Forms.CheckBox
    Friend WithEvents chkProvAllocApplyRF As System.Windows.Forms.CheckBox
    Friend WithEvents chkProvAllocApplyKMP As System.Windows.Forms.CheckBox
    Friend WithEvents chkProvAllocApplyPlacement As System.Windows.Forms.CheckBox
    Friend WithEvents txtProvAllocEquitySharesNRISOBAsAltRef As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesFPIAltRef As WebControl.WebTextBox
    Friend WithEvents txtProvAllocPrefSharesOthersAltRef As WebControl.WebTextBox
    Friend WithEvents txtProvAllocWarrantsVentureCapitalDiscLink As WebControl.WebTextBox
    Friend WithEvents txtProvAllocWarrantsVentureCapitalAlphaCode As WebControl.WebTextBox
    Friend WithEvents WebTextBox11 As WebControl.WebTextBox
    Friend WithEvents lblAllocPrefShares As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents txtProvAllocPrefSharesInstDiscLink As WebControl.WebTextBox
    Friend WithEvents txtProvAllocPrefSharesInstAlphaCode As WebControl.WebTextBox
    Friend WithEvents WebTextBox1 As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesDirectorsDiscLink As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesDirectorsAlphaCode As WebControl.WebTextBox
    Friend WithEvents WebTextBox3 As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesPromotersDiscLink As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesPromotersAlphaCode As WebControl.WebTextBox
    Friend WithEvents WebTextBox5 As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesPublicDiscLink As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesPublicAlphaCode As WebControl.WebTextBox
    Friend WithEvents WebTextBox7 As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesEmployeesDiscLink As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesEmployeesAlphaCode As WebControl.WebTextBox
    Friend WithEvents WebTextBox9 As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesBodiesDiscLink As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesBodiesAlphaCode As WebControl.WebTextBox
    Friend WithEvents dtpProvAllocDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpProvAllocExtdDateNA As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox13 As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesFIDiscLink As WebControl.WebTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtProvAllocEquitySharesFIAlphaCode As WebControl.WebTextBox
    Friend WithEvents WebTextBox18 As WebControl.WebTextBox
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents txtProvAllocEquitySharesNRIDiscLink As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesNRIAlphaCode As WebControl.WebTextBox
    Friend WithEvents WebTextBox21 As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesNRISOBAsDiscLink As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesNRISOBAsAlphaCode As WebControl.WebTextBox
    Friend WithEvents WebTextBox24 As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesFPIDiscLink As WebControl.WebTextBox
    Friend WithEvents txtProvAllocEquitySharesFPIAlphaCode As WebControl.WebTextBox
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents lblProvAllocEquitySharesDeleteRow As System.Windows.Forms.Label
    Friend WithEvents lblProvAllocPrefSharesDeleteRow As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txt_No_of_Securities_2 As WebControl.WebTextBox
    Friend WithEvents txt_Total_Premium_2 As WebControl.WebTextBox
    Friend WithEvents txt_Total_Discount_2 As WebControl.WebTextBox
    Friend WithEvents txt_Total_Nominal_2 As WebControl.WebTextBox
    Friend WithEvents txt_No_of_Securities_3 As WebControl.WebTextBox
    Friend WithEvents txt_Total_Premium_3 As WebControl.WebTextBox
    Friend WithEvents txt_Total_Discount_3 As WebControl.WebTextBox
    Friend WithEvents txt_Total_Nominal_3 As WebControl.WebTextBox
    Friend WithEvents txt_Particulars_1 As WebControl.WebTextBox
    Friend WithEvents txt_Particulars_2 As WebControl.WebTextBox
    Friend WithEvents txt_Particulars_3 As WebControl.WebTextBox
    Friend WithEvents txt_Particulars_4 As WebControl.WebTextBox
    Friend WithEvents txt_Particulars_5 As WebControl.WebTextBox
    Friend WithEvents txt_Particulars_6 As WebControl.WebTextBox
    Friend WithEvents txt_Name_of_investigation As WebControl.WebTextBox
    Friend WithEvents chk_4_Othr_than_cash_Security As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Othr_than_cash_Security As System.Windows.Forms.CheckBox
    Friend WithEvents chk_2_Othr_than_cash_Security As System.Windows.Forms.CheckBox
    Friend WithEvents chk_3_Othr_than_cash_Security As System.Windows.Forms.CheckBox
    Friend WithEvents txt_KeyInput As WebControl.WebTextBox
    Friend WithEvents btn_Reset As System.Windows.Forms.Button
    Friend WithEvents btn_Next As System.Windows.Forms.Button
    Friend WithEvents lnk_Next As WebControl.WebTextBox
    Friend WithEvents txtValue29 As WebControl.WebTextBox
    Friend WithEvents txtValue09 As WebControl.WebTextBox
    Friend WithEvents txtValue01 As WebControl.WebTextBox
    Friend WithEvents txtValue21 As WebControl.WebTextBox
    Friend WithEvents txtValue30 As WebControl.WebTextBox
    Friend WithEvents txtValue10 As WebControl.WebTextBox
    Friend WithEvents txtValue02 As WebControl.WebTextBox
    Friend WithEvents txtValue22 As WebControl.WebTextBox
    Friend WithEvents txtDiscountTotalEquity As WebControl.WebTextBox
    Friend WithEvents txtNominalTotalEquity As WebControl.WebTextBox
    Friend WithEvents txtNumberDebenture As WebControl.WebTextBox
    Friend WithEvents txtPremiumTotalDebenture As WebControl.WebTextBox
    Friend WithEvents txtDiscountTotalPreference As WebControl.WebTextBox
    Friend WithEvents txtNominalTotalPreference As WebControl.WebTextBox
    Friend WithEvents chkCategory3 As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox29)
        Me.txtProvAllocEquitySharesAltRef = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesAltRef)
        Me.txtProvAllocEquitySharesPublicAltRef = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesPublicAltRef)
        Me.txtProvAllocEquitySharesEmployeesAltRef = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesEmployeesAltRef)
        Me.txtProvAllocEquitySharesDirectorsAltRef = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesDirectorsAltRef)
        Me.txtProvAllocEquitySharesPromotersAltRef = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesPromotersAltRef)
        Me.txtProvAllocPrefSharesInstAltRef = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocPrefSharesInstAltRef)
        Me.txtProvAllocWarrantsVentureCapitalAltRef = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocWarrantsVentureCapitalAltRef)
        Me.txtProvAllocEquitySharesBodiesAltRef = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesBodiesAltRef)
        Me.txtProvAllocEquitySharesFIAltRef = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesFIAltRef)
        Me.txtProvAllocEquitySharesNRIAltRef = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesNRIAltRef)
        Me.lblAllocEquityShares = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblAllocEquityShares)
        Me.lblSub = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblSub)
        Me.lblSubbb = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblSubbb)
        Me.lblSubcc = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblSubcc)
        Me.lblSubdd = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblSubdd)
        Me.lblAllocWarrants = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblAllocWarrants)
        Me.btn_Add = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Add)
        Me.btn_Ok = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Ok)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label19)
        Me.chkProvAllocApplyPR = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkProvAllocApplyPR)
        Me.chkProvAllocApplyRF = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkProvAllocApplyRF)
        Me.chkProvAllocApplyKMP = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkProvAllocApplyKMP)
        Me.chkProvAllocApplyPlacement = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkProvAllocApplyPlacement)
        Me.txtProvAllocEquitySharesNRISOBAsAltRef = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesNRISOBAsAltRef)
        Me.txtProvAllocEquitySharesFPIAltRef = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesFPIAltRef)
        Me.txtProvAllocPrefSharesOthersAltRef = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocPrefSharesOthersAltRef)
        Me.txtProvAllocWarrantsVentureCapitalDiscLink = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocWarrantsVentureCapitalDiscLink)
        Me.txtProvAllocWarrantsVentureCapitalAlphaCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocWarrantsVentureCapitalAlphaCode)
        Me.WebTextBox11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox11)
        Me.lblAllocPrefShares = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblAllocPrefShares)
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label73)
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label80)
        Me.txtProvAllocPrefSharesInstDiscLink = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocPrefSharesInstDiscLink)
        Me.txtProvAllocPrefSharesInstAlphaCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocPrefSharesInstAlphaCode)
        Me.WebTextBox1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox1)
        Me.txtProvAllocEquitySharesDirectorsDiscLink = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesDirectorsDiscLink)
        Me.txtProvAllocEquitySharesDirectorsAlphaCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesDirectorsAlphaCode)
        Me.WebTextBox3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox3)
        Me.txtProvAllocEquitySharesPromotersDiscLink = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesPromotersDiscLink)
        Me.txtProvAllocEquitySharesPromotersAlphaCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesPromotersAlphaCode)
        Me.WebTextBox5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox5)
        Me.txtProvAllocEquitySharesPublicDiscLink = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesPublicDiscLink)
        Me.txtProvAllocEquitySharesPublicAlphaCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesPublicAlphaCode)
        Me.WebTextBox7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox7)
        Me.txtProvAllocEquitySharesEmployeesDiscLink = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesEmployeesDiscLink)
        Me.txtProvAllocEquitySharesEmployeesAlphaCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesEmployeesAlphaCode)
        Me.WebTextBox9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox9)
        Me.txtProvAllocEquitySharesBodiesDiscLink = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesBodiesDiscLink)
        Me.txtProvAllocEquitySharesBodiesAlphaCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesBodiesAlphaCode)
        Me.dtpProvAllocDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpProvAllocDate)
        Me.dtpProvAllocExtdDateNA = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpProvAllocExtdDateNA)
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label83)
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label86)
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label89)
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label92)
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label95)
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label98)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.WebTextBox13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox13)
        Me.txtProvAllocEquitySharesFIDiscLink = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesFIDiscLink)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.txtProvAllocEquitySharesFIAlphaCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesFIAlphaCode)
        Me.WebTextBox18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox18)
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label112)
        Me.txtProvAllocEquitySharesNRIDiscLink = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesNRIDiscLink)
        Me.txtProvAllocEquitySharesNRIAlphaCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesNRIAlphaCode)
        Me.WebTextBox21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox21)
        Me.txtProvAllocEquitySharesNRISOBAsDiscLink = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesNRISOBAsDiscLink)
        Me.txtProvAllocEquitySharesNRISOBAsAlphaCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesNRISOBAsAlphaCode)
        Me.WebTextBox24 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox24)
        Me.txtProvAllocEquitySharesFPIDiscLink = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesFPIDiscLink)
        Me.txtProvAllocEquitySharesFPIAlphaCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProvAllocEquitySharesFPIAlphaCode)
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label110)
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label111)
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label113)
        Me.lblProvAllocEquitySharesDeleteRow = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblProvAllocEquitySharesDeleteRow)
        Me.lblProvAllocPrefSharesDeleteRow = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblProvAllocPrefSharesDeleteRow)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label18)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox2)
        Me.txt_NonCash_viii_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_viii_EqShrWithoutDiffRights)
        Me.txt_NonCash_viii_PrefShr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_viii_PrefShr)
        Me.txt_NonCash_vii_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_vii_EqShrWithoutDiffRights)
        Me.txt_NonCash_vii_PrefShr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_vii_PrefShr)
        Me.txt_NonCash_v_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_v_EqShrWithoutDiffRights)
        Me.txt_NonCash_v_PrefShr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_v_PrefShr)
        Me.txt_NonCash_iv_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_iv_EqShrWithoutDiffRights)
        Me.txt_NonCash_iv_PrefShr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_iv_PrefShr)
        Me.txt_NonCash_iii_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_iii_EqShrWithoutDiffRights)
        Me.txt_NonCash_iii_PrefShr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_iii_PrefShr)
        Me.lbl_7a_v_AmtPaidOnCalls = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_7a_v_AmtPaidOnCalls)
        Me.lbl_7a_iv_AmtDiscount = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_7a_iv_AmtDiscount)
        Me.lbl_7a_iii_PreAmt = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_7a_iii_PreAmt)
        Me.lbl_7a_ii_AmountTreated = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_7a_ii_AmountTreated)
        Me.lbl_7a_i_NominalValue = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_7a_i_NominalValue)
        Me.lbl_NonCash_Particulars = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NonCash_Particulars)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.chk_NonCash_Debentures = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_NonCash_Debentures)
        Me.chk_NonCash_EqShrWithDiffRights = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_NonCash_EqShrWithDiffRights)
        Me.chk_NonCash_EqShrWithoutDiffRights = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_NonCash_EqShrWithoutDiffRights)
        Me.chk_NonCash_PrefShr = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_NonCash_PrefShr)
        Me.txt_NonCash_ii_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_ii_EqShrWithoutDiffRights)
        Me.txt_NonCash_ii_PrefShr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_ii_PrefShr)
        Me.txt_NonCash_i_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_i_EqShrWithoutDiffRights)
        Me.txt_NonCash_i_PrefShr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_i_PrefShr)
        Me.txt_NonCash_vi_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_vi_EqShrWithoutDiffRights)
        Me.txt_NonCash_vi_PrefShr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_vi_PrefShr)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.txt_NonCash_ii_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_ii_Debentures)
        Me.txt_NonCash_i_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_i_Debentures)
        Me.txt_NonCash_vi_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_vi_Debentures)
        Me.txt_NonCash_viii_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_viii_Debentures)
        Me.txt_NonCash_vii_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_vii_Debentures)
        Me.txt_NonCash_v_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_v_Debentures)
        Me.txt_NonCash_iv_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_iv_Debentures)
        Me.txt_NonCash_iii_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_iii_Debentures)
        Me.txt_NonCash_ii_EqShrWithDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_ii_EqShrWithDiffRights)
        Me.txt_NonCash_i_EqShrWithDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_i_EqShrWithDiffRights)
        Me.txt_NonCash_vi_EqShrWithDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_vi_EqShrWithDiffRights)
        Me.txt_NonCash_viii_EqShrWithDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_viii_EqShrWithDiffRights)
        Me.txt_NonCash_vii_EqShrWithDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_vii_EqShrWithDiffRights)
        Me.txt_NonCash_v_EqShrWithDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_v_EqShrWithDiffRights)
        Me.txt_NonCash_iv_EqShrWithDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_iv_EqShrWithDiffRights)
        Me.txt_NonCash_iii_EqShrWithDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonCash_iii_EqShrWithDiffRights)
        Me.txt_SRNOfMgt_14_NonCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SRNOfMgt_14_NonCash)
        Me.dtp_DateOfPassingShrHldrReso_NonCash = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOfPassingShrHldrReso_NonCash)
        Me.dtp_DateOfAllotmnt_NonCash = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOfAllotmnt_NonCash)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.lbl_SRNOfMgt_14_NonCash = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SRNOfMgt_14_NonCash)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.lbl_DateOfPassingShrHldrReso_NonCash = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DateOfPassingShrHldrReso_NonCash)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.lbl_DateOfAllotmnt_NonCash = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DateOfAllotmnt_NonCash)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.txt_7b_v_ConvrtLoans_Value = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_7b_v_ConvrtLoans_Value)
        Me.txt_7b_v_ConvrtLoans_Des = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_7b_v_ConvrtLoans_Des)
        Me.lbl_7b_v_ConvrtLoans = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_7b_v_ConvrtLoans)
        Me.txt_7b_iv_ConvrtDebentures_Value = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_7b_iv_ConvrtDebentures_Value)
        Me.txt_7b_iv_ConvrtDebentures_Des = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_7b_iv_ConvrtDebentures_Des)
        Me.lbl_7b_iv_ConvrtDebentures = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_7b_iv_ConvrtDebentures)
        Me.txt_7b_vi_OtherConsideration_Value = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_7b_vi_OtherConsideration_Value)
        Me.txt_7b_vi_OtherConsideration_Des = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_7b_vi_OtherConsideration_Des)
        Me.txt_7b_iii_Services_Total = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_7b_iii_Services_Total)
        Me.txt_7b_iii_Services_Des = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_7b_iii_Services_Des)
        Me.txt_7b_ii_Goodwill_Value = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_7b_ii_Goodwill_Value)
        Me.txt_7b_ii_Goodwill_Des = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_7b_ii_Goodwill_Des)
        Me.txt_7b_i_PropAcquired_Value = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_7b_i_PropAcquired_Value)
        Me.txt_7b_i_PropAcquired_Des = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_7b_i_PropAcquired_Des)
        Me.lbl_7b_vi_OtherConsideration = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_7b_vi_OtherConsideration)
        Me.lbl_7b_iii_Services = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_7b_iii_Services)
        Me.lbl_7b_ii_Goodwill = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_7b_ii_Goodwill)
        Me.lbl_7b_i_PropAcquired = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_7b_i_PropAcquired)
        Me.lbl_7b_Value = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_7b_Value)
        Me.lbl_7b_Description = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_7b_Description)
        Me.lbl_7b_Consideration = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_7b_Consideration)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.grpBox_8_ValuationReport = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_8_ValuationReport)
        Me.rdb_ValRpt_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ValRpt_Yes)
        Me.rdb_ValRpt_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ValRpt_No)
        Me.grpBox_7c_Agreement = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_7c_Agreement)
        Me.rdb_Agreemnt_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Agreemnt_Yes)
        Me.rdb_Agreemnt_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Agreemnt_No)
        Me.lbl_ValuationReport = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ValuationReport)
        Me.lbl_Agreement = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Agreement)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label20)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label17)
        Me.txt_No_of_Securities_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_No_of_Securities_2)
        Me.txt_Total_Premium_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Total_Premium_2)
        Me.txt_Total_Discount_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Total_Discount_2)
        Me.txt_Total_Nominal_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Total_Nominal_2)
        Me.txt_No_of_Securities_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_No_of_Securities_3)
        Me.txt_Total_Premium_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Total_Premium_3)
        Me.txt_Total_Discount_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Total_Discount_3)
        Me.txt_Total_Nominal_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Total_Nominal_3)
        Me.txt_Particulars_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Particulars_1)
        Me.txt_Particulars_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Particulars_2)
        Me.txt_Particulars_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Particulars_3)
        Me.txt_Particulars_4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Particulars_4)
        Me.txt_Particulars_5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Particulars_5)
        Me.txt_Particulars_6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Particulars_6)
        Me.txt_Name_of_investigation = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Name_of_investigation)
        Me.chk_4_Othr_than_cash_Security = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_4_Othr_than_cash_Security)
        Me.chk_Othr_than_cash_Security = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_Othr_than_cash_Security)
        Me.chk_2_Othr_than_cash_Security = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_2_Othr_than_cash_Security)
        Me.chk_3_Othr_than_cash_Security = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_3_Othr_than_cash_Security)
        Me.txt_KeyInput = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_KeyInput)
        Me.btn_Reset = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Reset)
        Me.btn_Next = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Next)
        Me.lnk_Next = New WebControl.WebTextBox()
        Me.Controls.Add(Me.lnk_Next)
        Me.txtValue29 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue29)
        Me.txtValue09 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue09)
        Me.txtValue01 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue01)
        Me.txtValue21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue21)
        Me.txtValue30 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue30)
        Me.txtValue10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue10)
        Me.txtValue02 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue02)
        Me.txtValue22 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue22)
        Me.txtDiscountTotalEquity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDiscountTotalEquity)
        Me.txtNominalTotalEquity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNominalTotalEquity)
        Me.txtNumberDebenture = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNumberDebenture)
        Me.txtPremiumTotalDebenture = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPremiumTotalDebenture)
        Me.txtDiscountTotalPreference = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDiscountTotalPreference)
        Me.txtNominalTotalPreference = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNominalTotalPreference)
        Me.chkCategory3 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkCategory3)
        Me.txtNumberEquity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNumberEquity)
        Me.txtPremiumTotalEquity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPremiumTotalEquity)
        Me.txtDiscountTotalDebenture = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDiscountTotalDebenture)
        Me.txtNominalTotalDebenture = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNominalTotalDebenture)
        Me.txtNumberPreference = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNumberPreference)
        Me.txtPremiumTotalPreference = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPremiumTotalPreference)
        Me.txt_Nominal_Per_Security_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Nominal_Per_Security_2)
        Me.txt_Premium_Per_Security_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Premium_Per_Security_2)
        Me.txt_Discount_Per_Security_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Discount_Per_Security_2)
        Me.txt_Discount_Per_Security_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Discount_Per_Security_3)
        Me.txt_Nominal_Per_Security_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Nominal_Per_Security_3)
        Me.txt_Premium_Per_Security_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Premium_Per_Security_3)
        Me.txt_No_of_Securities_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_No_of_Securities_1)
        Me.txt_Nominal_Per_Security_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Nominal_Per_Security_1)
        Me.txt_Premium_Per_Security_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Premium_Per_Security_1)
        Me.txt_Discount_Per_Security_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Discount_Per_Security_1)
        Me.txt_Particulars_Value_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Particulars_Value_1)
        Me.txt_Particulars_Value_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Particulars_Value_2)
        Me.txt_Particulars_Value_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Particulars_Value_3)
        Me.txt_Particulars_Value_4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Particulars_Value_4)
        Me.txt_Total_Nominal_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Total_Nominal_1)
        Me.txt_Particulars_Value_5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Particulars_Value_5)
        Me.txt_Particulars_Value_6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Particulars_Value_6)
        Me.txt_Nature_of_Asset = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Nature_of_Asset)
        Me.txt_Nominal_Value = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Nominal_Value)
        Me.txt_No_of_Securities_Branch = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_No_of_Securities_Branch)
        Me.txt_Method_Of_valuation = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Method_Of_valuation)
        Me.txt_Place_Of_Valuation = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Place_Of_Valuation)
        Me.txt_Asset_Details = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Asset_Details)
        Me.txt_Securities_Details = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Securities_Details)
        Me.txt_Valuation_Details = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Valuation_Details)
        Me.txt_Total_Premium_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Total_Premium_1)
        Me.txt_Total_Discount_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Total_Discount_1)
        Me.txt_Date_of_allotment_7a = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.txt_Date_of_allotment_7a)
        Me.txt_Date_Of_Agreement = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.txt_Date_Of_Agreement)
        Me.txt_Secs_At_Not_Cash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Secs_At_Not_Cash)
        Me.txt_At_Not_Cash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_At_Not_Cash)
        Me.txt_Secs_partly_otherthn_Cash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Secs_partly_otherthn_Cash)
        Me.txt_partly_otherthn_Cash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_partly_otherthn_Cash)
        Me.txt_SecUnlessWhollyCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SecUnlessWhollyCash)
        Me.txt_ValueUnlessWhollyCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ValueUnlessWhollyCash)
        Me.txt_pursntContract_Form3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_pursntContract_Form3)
        Me.txt_NotPursntContract_Form3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NotPursntContract_Form3)
        Me.txtItAsTypeAmount3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtItAsTypeAmount3)
        Me.txt_ItAsTotCap = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ItAsTotCap)
        Me.txtItAsTypeAmount2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtItAsTypeAmount2)
        Me.chk_UnSec = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_UnSec)
        Me.txtUnSecTypeAmount1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtUnSecTypeAmount1)
        Me.txtUnSecTypeAmount2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtUnSecTypeAmount2)
        Me.txtUnSecTypeAmount3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtUnSecTypeAmount3)
        Me.txtUnSecIssuedCap = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtUnSecIssuedCap)
        Me.txt_SecAllUnSeCashAmount = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SecAllUnSeCashAmount)
        Me.chk_Bonds = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_Bonds)
        Me.txt_FRCDDeb = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_FRCDDeb)
        Me.txt_FRCDCapylin = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_FRCDCapylin)
        Me.txt_FRCDSuppCapylin = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_FRCDSuppCapylin)
        Me.txt_FRCDIssuedCap = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_FRCDIssuedCap)
        Me.txt_FRCDDebOthLiab = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_FRCDDebOthLiab)
        Me.chk_Deben = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_Deben)
        Me.txt_DebSec = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DebSec)
        Me.txt_DebCap = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DebCap)
        Me.txt_DebSuppCap = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DebSuppCap)
        Me.txt_DebIssuedCap = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DebIssuedCap)
        Me.txt_DebSuppCapyOtherLiab = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DebSuppCapyOtherLiab)
        Me.txtShareIsu = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareIsu)
        Me.txt_DebenIsu = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DebenIsu)
        Me.txt_FRCDOrdShr_Obld = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_FRCDOrdShr_Obld)
        Me.txt_Deben_FRCDNewShrObld = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Deben_FRCDNewShrObld)
        Me.txt_FRCDIsu = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_FRCDIsu)
        Me.txtUnSecIsu = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtUnSecIsu)
        Me.txtShareIsuCapy = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareIsuCapy)
        Me.txt_FRCDIsuCapyl = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_FRCDIsuCapyl)
        Me.txtUnSecIsuCap = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtUnSecIsuCap)
        Me.txt_DebenIsuCap = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DebenIsuCap)
        Me.txt_FRCDOrdShr_Obld_Cap = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_FRCDOrdShr_Obld_Cap)
        Me.txt_Deben_FRCDNewShrObld_cap = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Deben_FRCDNewShrObld_cap)
        Me.RadioButton1 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RadioButton1)
        Me.RadioButton6 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RadioButton6)
        Me.RadioButton2 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RadioButton2)
        Me.RadioButton3 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RadioButton3)
        Me.chk_Date = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.chk_Date)
        Me.chk_LiabAcc = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.chk_LiabAcc)
        Me.chk_ItAs = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_ItAs)
        Me.txtItAsTypeAmount1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtItAsTypeAmount1)
        Me.txt_ItAsIssuedCap = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ItAsIssuedCap)
        Me.txtValue25 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue25)
        Me.txtValue26 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue26)
        Me.txtValue27 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue27)
        Me.txtValue28 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue28)
        Me.txtValue31 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue31)
        Me.txtValue32 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue32)
        Me.txtValue33 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue33)
        Me.txtValue34 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue34)
        Me.txtValue35 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue35)
        Me.txtValue36 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue36)
        Me.txtValue37 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue37)
        Me.txtValue38 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue38)
        Me.txtValue39 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue39)
        Me.txtValue40 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue40)
        Me.txtValue41 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue41)
        Me.txtValue42 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue42)
        Me.txtValue43 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue43)
        Me.txtValue44 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue44)
        Me.rdoFirstYes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoFirstYes)
        Me.rdoFirstNo = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoFirstNo)
        Me.rdoSecondYes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoSecondYes)
        Me.rdoSecondNo = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoSecondNo)
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpFromDate)
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpToDate)
        Me.txtParticulars = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtParticulars)
        Me.chkOption1 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkOption1)
        Me.chkOption2 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkOption2)
        Me.chkOption3 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkOption3)
        Me.chkOption4 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkOption4)
        Me.txtValue03 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue03)
        Me.txtValue04 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue04)
        Me.txtValue05 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue05)
        Me.txtValue06 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue06)
        Me.txtValue07 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue07)
        Me.txtValue08 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue08)
        Me.txtValue11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue11)
        Me.txtValue12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue12)
        Me.txtValue13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue13)
        Me.txtValue14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue14)
        Me.txtValue15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue15)
        Me.txtValue16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue16)
        Me.txtValue17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue17)
        Me.txtValue18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue18)
        Me.txtValue19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue19)
        Me.txtValue20 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue20)
        Me.txtValue23 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue23)
        Me.txtValue24 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtValue24)
        Me.txtOtherDetail2Equity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherDetail2Equity)
        Me.txtOtherDetail2Preference = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherDetail2Preference)
        Me.txtOtherDetail2Debenture = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherDetail2Debenture)
        Me.txtOtherDetail2Others = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherDetail2Others)
        Me.txtOtherDetail3Equity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherDetail3Equity)
        Me.txtOtherDetail3Preference = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherDetail3Preference)
        Me.txtOtherDetail3Debenture = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherDetail3Debenture)
        Me.txtOtherDetail3Others = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherDetail3Others)
        Me.rdoOFSPhysReg = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoOFSPhysReg)
        Me.rdoOFSPhysUnReg = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoOFSPhysUnReg)
        Me.rdoOFSConsForOFSPhysical = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoOFSConsForOFSPhysical)
        Me.rdoOFSConsForOFSPhysical1 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoOFSConsForOFSPhysical1)
        Me.chkEquity = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkEquity)
        Me.txtDiscountPerUnitEquity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDiscountPerUnitEquity)
        Me.txtNominalPerUnitEquity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNominalPerUnitEquity)
        Me.txtPremiumPerUnitEquity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPremiumPerUnitEquity)
        Me.chkPreference = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkPreference)
        Me.txtDiscountPerUnitPreference = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDiscountPerUnitPreference)
        Me.txtNominalPerUnitPreference = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNominalPerUnitPreference)
        Me.txtPremiumPerUnitPreference = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPremiumPerUnitPreference)
        Me.dtpDtOfAllotment = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpDtOfAllotment)
        Me.dtpToOfAllotment = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpToOfAllotment)
        Me.txtAllotmentNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAllotmentNo)
        Me.chkDebenture = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkDebenture)
        Me.chkOthers = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkOthers)
        Me.txtNumberOthers = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNumberOthers)
        Me.txtNominalPerUnitDebenture = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNominalPerUnitDebenture)
        Me.txtNominalPerUnitOthers = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNominalPerUnitOthers)
        Me.txtNominalTotalOthers = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNominalTotalOthers)
        Me.txtPaidUpPerUnitEquity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPaidUpPerUnitEquity)
        Me.txtPaidUpPerUnitPreference = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPaidUpPerUnitPreference)
        Me.txtPaidUpPerUnitDebenture = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPaidUpPerUnitDebenture)
        Me.txtPaidUpPerUnitOthers = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPaidUpPerUnitOthers)
        Me.txtPremiumPerUnitDebenture = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPremiumPerUnitDebenture)
        Me.txtPremiumPerUnitOthers = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPremiumPerUnitOthers)
        Me.txtPremiumTotalOthers = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPremiumTotalOthers)
        Me.txtDiscountPerUnitDebenture = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDiscountPerUnitDebenture)
        Me.txtDiscountPerUnitOthers = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDiscountPerUnitOthers)
        Me.txtDiscountTotalOthers = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDiscountTotalOthers)
        Me.txtOtherDetail1Equity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherDetail1Equity)
        Me.txtOtherDetail1Preference = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherDetail1Preference)
        Me.txtOtherDetail1Debenture = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherDetail1Debenture)
        Me.txtOtherDetail1Others = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherDetail1Others)
        Me.txtCategory2Value5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory2Value5)
        Me.txtCategory2Value1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory2Value1)
        Me.txtCategory2Note1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory2Note1)
        Me.txtCategory2Value2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory2Value2)
        Me.txtCategory2Value3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory2Value3)
        Me.txtCategory2Note2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory2Note2)
        Me.txtCategory2Value4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory2Value4)
        Me.txtCategory2Note3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory2Note3)
        Me.txtCategory3Value1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory3Value1)
        Me.txtCategory3Value2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory3Value2)
        Me.txtCategory3Value3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory3Value3)
        Me.txtCategory3Value4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory3Value4)
        Me.txtCategory3Value5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory3Value5)
        Me.txtCategory3Note1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory3Note1)
        Me.txtCategory3Note2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory3Note2)
        Me.txtCategory3Note3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory3Note3)
        Me.chkCategory1 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkCategory1)
        Me.txtCategory1Value1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory1Value1)
        Me.txtCategory1Value2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory1Value2)
        Me.txtCategory1Value3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory1Value3)
        Me.txtCategory1Value4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory1Value4)
        Me.txtCategory1Value5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory1Value5)
        Me.txtCategory1Note1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory1Note1)
        Me.txtCategory1Note2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory1Note2)
        Me.txtCategory1Note3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCategory1Note3)
        Me.chkCategory2 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkCategory2)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents txtNumberEquity As WebControl.WebTextBox
    Friend WithEvents txtPremiumTotalEquity As WebControl.WebTextBox
    Friend WithEvents txtDiscountTotalDebenture As WebControl.WebTextBox
    Friend WithEvents txtNominalTotalDebenture As WebControl.WebTextBox
    Friend WithEvents txtNumberPreference As WebControl.WebTextBox
    Friend WithEvents txtPremiumTotalPreference As WebControl.WebTextBox
    Friend WithEvents txt_Nominal_Per_Security_2 As WebControl.WebTextBox
    Friend WithEvents txt_Premium_Per_Security_2 As WebControl.WebTextBox
    Friend WithEvents txt_Discount_Per_Security_2 As WebControl.WebTextBox
    Friend WithEvents txt_Discount_Per_Security_3 As WebControl.WebTextBox
    Friend WithEvents txt_Nominal_Per_Security_3 As WebControl.WebTextBox
    Friend WithEvents txt_Premium_Per_Security_3 As WebControl.WebTextBox
    Friend WithEvents txt_No_of_Securities_1 As WebControl.WebTextBox
    Friend WithEvents txt_Nominal_Per_Security_1 As WebControl.WebTextBox
    Friend WithEvents txt_Premium_Per_Security_1 As WebControl.WebTextBox
    Friend WithEvents txt_Discount_Per_Security_1 As WebControl.WebTextBox
    Friend WithEvents txt_Particulars_Value_1 As WebControl.WebTextBox
    Friend WithEvents txt_Particulars_Value_2 As WebControl.WebTextBox
    Friend WithEvents txt_Particulars_Value_3 As WebControl.WebTextBox
    Friend WithEvents txt_Particulars_Value_4 As WebControl.WebTextBox
    Friend WithEvents txt_Total_Nominal_1 As WebControl.WebTextBox
    Friend WithEvents txt_Particulars_Value_5 As WebControl.WebTextBox
    Friend WithEvents txt_Particulars_Value_6 As WebControl.WebTextBox
    Friend WithEvents txt_Nature_of_Asset As WebControl.WebTextBox
    Friend WithEvents txt_Nominal_Value As WebControl.WebTextBox
    Friend WithEvents txt_No_of_Securities_Branch As WebControl.WebTextBox
    Friend WithEvents txt_Method_Of_valuation As WebControl.WebTextBox
    Friend WithEvents txt_Place_Of_Valuation As WebControl.WebTextBox
    Friend WithEvents txt_Asset_Details As WebControl.WebTextBox
    Friend WithEvents txt_Securities_Details As WebControl.WebTextBox
    Friend WithEvents txt_Valuation_Details As WebControl.WebTextBox
    Friend WithEvents txt_Total_Premium_1 As WebControl.WebTextBox
    Friend WithEvents txt_Total_Discount_1 As WebControl.WebTextBox
    Friend WithEvents txt_Date_of_allotment_7a As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_Date_Of_Agreement As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_Secs_At_Not_Cash As WebControl.WebTextBox
    Friend WithEvents txt_At_Not_Cash As WebControl.WebTextBox
    Friend WithEvents txt_Secs_partly_otherthn_Cash As WebControl.WebTextBox
    Friend WithEvents txt_partly_otherthn_Cash As WebControl.WebTextBox
    Friend WithEvents txt_SecUnlessWhollyCash As WebControl.WebTextBox
    Friend WithEvents txt_ValueUnlessWhollyCash As WebControl.WebTextBox
    Friend WithEvents txt_pursntContract_Form3 As WebControl.WebTextBox
    Friend WithEvents txt_NotPursntContract_Form3 As WebControl.WebTextBox
    Friend WithEvents txtItAsTypeAmount3 As WebControl.WebTextBox
    Friend WithEvents txt_ItAsTotCap As WebControl.WebTextBox
    Friend WithEvents txtItAsTypeAmount2 As WebControl.WebTextBox
    Friend WithEvents chk_UnSec As System.Windows.Forms.CheckBox
    Friend WithEvents txtUnSecTypeAmount1 As WebControl.WebTextBox
    Friend WithEvents txtUnSecTypeAmount2 As WebControl.WebTextBox
    Friend WithEvents txtUnSecTypeAmount3 As WebControl.WebTextBox
    Friend WithEvents txtUnSecIssuedCap As WebControl.WebTextBox
    Friend WithEvents txt_SecAllUnSeCashAmount As WebControl.WebTextBox
    Friend WithEvents chk_Bonds As System.Windows.Forms.CheckBox
    Friend WithEvents txt_FRCDDeb As WebControl.WebTextBox
    Friend WithEvents txt_FRCDCapylin As WebControl.WebTextBox
    Friend WithEvents txt_FRCDSuppCapylin As WebControl.WebTextBox
    Friend WithEvents txt_FRCDIssuedCap As WebControl.WebTextBox
    Friend WithEvents txt_FRCDDebOthLiab As WebControl.WebTextBox
    Friend WithEvents chk_Deben As System.Windows.Forms.CheckBox
    Friend WithEvents txt_DebSec As WebControl.WebTextBox
    Friend WithEvents txt_DebCap As WebControl.WebTextBox
    Friend WithEvents txt_DebSuppCap As WebControl.WebTextBox
    Friend WithEvents txt_DebIssuedCap As WebControl.WebTextBox
    Friend WithEvents txt_DebSuppCapyOtherLiab As WebControl.WebTextBox
    Friend WithEvents txtShareIsu As WebControl.WebTextBox
    Friend WithEvents txt_DebenIsu As WebControl.WebTextBox
    Friend WithEvents txt_FRCDOrdShr_Obld As WebControl.WebTextBox
    Friend WithEvents txt_Deben_FRCDNewShrObld As WebControl.WebTextBox
    Friend WithEvents txt_FRCDIsu As WebControl.WebTextBox
    Friend WithEvents txtUnSecIsu As WebControl.WebTextBox
    Friend WithEvents txtShareIsuCapy As WebControl.WebTextBox
    Friend WithEvents txt_FRCDIsuCapyl As WebControl.WebTextBox
    Friend WithEvents txtUnSecIsuCap As WebControl.WebTextBox
    Friend WithEvents txt_DebenIsuCap As WebControl.WebTextBox
    Friend WithEvents txt_FRCDOrdShr_Obld_Cap As WebControl.WebTextBox
    Friend WithEvents txt_Deben_FRCDNewShrObld_cap As WebControl.WebTextBox
    Friend WithEvents RadioButton1 As WebControl.WebCheckBox
    Friend WithEvents RadioButton6 As WebControl.WebCheckBox
    Friend WithEvents RadioButton2 As WebControl.WebCheckBox
    Friend WithEvents RadioButton3 As WebControl.WebCheckBox
    Friend WithEvents chk_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk_LiabAcc As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk_ItAs As System.Windows.Forms.CheckBox
    Friend WithEvents txtItAsTypeAmount1 As WebControl.WebTextBox
    Friend WithEvents txt_ItAsIssuedCap As WebControl.WebTextBox
    Friend WithEvents txtValue25 As WebControl.WebTextBox
    Friend WithEvents txtValue26 As WebControl.WebTextBox
    Friend WithEvents txtValue27 As WebControl.WebTextBox
    Friend WithEvents txtValue28 As WebControl.WebTextBox
    Friend WithEvents txtValue31 As WebControl.WebTextBox
    Friend WithEvents txtValue32 As WebControl.WebTextBox
    Friend WithEvents txtValue33 As WebControl.WebTextBox
    Friend WithEvents txtValue34 As WebControl.WebTextBox
    Friend WithEvents txtValue35 As WebControl.WebTextBox
    Friend WithEvents txtValue36 As WebControl.WebTextBox
    Friend WithEvents txtValue37 As WebControl.WebTextBox
    Friend WithEvents txtValue38 As WebControl.WebTextBox
    Friend WithEvents txtValue39 As WebControl.WebTextBox
    Friend WithEvents txtValue40 As WebControl.WebTextBox
    Friend WithEvents txtValue41 As WebControl.WebTextBox
    Friend WithEvents txtValue42 As WebControl.WebTextBox
    Friend WithEvents txtValue43 As WebControl.WebTextBox
    Friend WithEvents txtValue44 As WebControl.WebTextBox
    Friend WithEvents rdoFirstYes As WebControl.WebRadioButton
    Friend WithEvents rdoFirstNo As WebControl.WebRadioButton
    Friend WithEvents rdoSecondYes As WebControl.WebRadioButton
    Friend WithEvents rdoSecondNo As WebControl.WebRadioButton
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtParticulars As WebControl.WebTextBox
    Friend WithEvents chkOption1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption4 As System.Windows.Forms.CheckBox
    Friend WithEvents txtValue03 As WebControl.WebTextBox
    Friend WithEvents txtValue04 As WebControl.WebTextBox
    Friend WithEvents txtValue05 As WebControl.WebTextBox
    Friend WithEvents txtValue06 As WebControl.WebTextBox
    Friend WithEvents txtValue07 As WebControl.WebTextBox
    Friend WithEvents txtValue08 As WebControl.WebTextBox
    Friend WithEvents txtValue11 As WebControl.WebTextBox
    Friend WithEvents txtValue12 As WebControl.WebTextBox
    Friend WithEvents txtValue13 As WebControl.WebTextBox
    Friend WithEvents txtValue14 As WebControl.WebTextBox
    Friend WithEvents txtValue15 As WebControl.WebTextBox
    Friend WithEvents txtValue16 As WebControl.WebTextBox
    Friend WithEvents txtValue17 As WebControl.WebTextBox
    Friend WithEvents txtValue18 As WebControl.WebTextBox
    Friend WithEvents txtValue19 As WebControl.WebTextBox
    Friend WithEvents txtValue20 As WebControl.WebTextBox
    Friend WithEvents txtValue23 As WebControl.WebTextBox
    Friend WithEvents txtValue24 As WebControl.WebTextBox
    Friend WithEvents txtOtherDetail2Equity As WebControl.WebTextBox
    Friend WithEvents txtOtherDetail2Preference As WebControl.WebTextBox
    Friend WithEvents txtOtherDetail2Debenture As WebControl.WebTextBox
    Friend WithEvents txtOtherDetail2Others As WebControl.WebTextBox
    Friend WithEvents txtOtherDetail3Equity As WebControl.WebTextBox
    Friend WithEvents txtOtherDetail3Preference As WebControl.WebTextBox
    Friend WithEvents txtOtherDetail3Debenture As WebControl.WebTextBox
    Friend WithEvents txtOtherDetail3Others As WebControl.WebTextBox
    Friend WithEvents rdoOFSPhysReg As WebControl.WebRadioButton
    Friend WithEvents rdoOFSPhysUnReg As WebControl.WebRadioButton
    Friend WithEvents rdoOFSConsForOFSPhysical As WebControl.WebRadioButton
    Friend WithEvents rdoOFSConsForOFSPhysical1 As WebControl.WebRadioButton
    Friend WithEvents chkEquity As System.Windows.Forms.CheckBox
    Friend WithEvents txtDiscountPerUnitEquity As WebControl.WebTextBox
    Friend WithEvents txtNominalPerUnitEquity As WebControl.WebTextBox
    Friend WithEvents txtPremiumPerUnitEquity As WebControl.WebTextBox
    Friend WithEvents chkPreference As System.Windows.Forms.CheckBox
    Friend WithEvents txtDiscountPerUnitPreference As WebControl.WebTextBox
    Friend WithEvents txtNominalPerUnitPreference As WebControl.WebTextBox
    Friend WithEvents txtPremiumPerUnitPreference As WebControl.WebTextBox
    Friend WithEvents dtpDtOfAllotment As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpToOfAllotment As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtAllotmentNo As WebControl.WebTextBox
    Friend WithEvents chkDebenture As System.Windows.Forms.CheckBox
    Friend WithEvents chkOthers As System.Windows.Forms.CheckBox
    Friend WithEvents txtNumberOthers As WebControl.WebTextBox
    Friend WithEvents txtNominalPerUnitDebenture As WebControl.WebTextBox
    Friend WithEvents txtNominalPerUnitOthers As WebControl.WebTextBox
    Friend WithEvents txtNominalTotalOthers As WebControl.WebTextBox
    Friend WithEvents txtPaidUpPerUnitEquity As WebControl.WebTextBox
    Friend WithEvents txtPaidUpPerUnitPreference As WebControl.WebTextBox
    Friend WithEvents txtPaidUpPerUnitDebenture As WebControl.WebTextBox
    Friend WithEvents txtPaidUpPerUnitOthers As WebControl.WebTextBox
    Friend WithEvents txtPremiumPerUnitDebenture As WebControl.WebTextBox
    Friend WithEvents txtPremiumPerUnitOthers As WebControl.WebTextBox
    Friend WithEvents txtPremiumTotalOthers As WebControl.WebTextBox
    Friend WithEvents txtDiscountPerUnitDebenture As WebControl.WebTextBox
    Friend WithEvents txtDiscountPerUnitOthers As WebControl.WebTextBox
    Friend WithEvents txtDiscountTotalOthers As WebControl.WebTextBox
    Friend WithEvents txtOtherDetail1Equity As WebControl.WebTextBox
    Friend WithEvents txtOtherDetail1Preference As WebControl.WebTextBox
    Friend WithEvents txtOtherDetail1Debenture As WebControl.WebTextBox
    Friend WithEvents txtOtherDetail1Others As WebControl.WebTextBox
    Friend WithEvents txtCategory2Value5 As WebControl.WebTextBox
    Friend WithEvents txtCategory2Value1 As WebControl.WebTextBox
    Friend WithEvents txtCategory2Note1 As WebControl.WebTextBox
    Friend WithEvents txtCategory2Value2 As WebControl.WebTextBox
    Friend WithEvents txtCategory2Value3 As WebControl.WebTextBox
    Friend WithEvents txtCategory2Note2 As WebControl.WebTextBox
    Friend WithEvents txtCategory2Value4 As WebControl.WebTextBox
    Friend WithEvents txtCategory2Note3 As WebControl.WebTextBox
    Friend WithEvents txtCategory3Value1 As WebControl.WebTextBox
    Friend WithEvents txtCategory3Value2 As WebControl.WebTextBox
    Friend WithEvents txtCategory3Value3 As WebControl.WebTextBox
    Friend WithEvents txtCategory3Value4 As WebControl.WebTextBox
    Friend WithEvents txtCategory3Value5 As WebControl.WebTextBox
    Friend WithEvents txtCategory3Note1 As WebControl.WebTextBox
    Friend WithEvents txtCategory3Note2 As WebControl.WebTextBox
    Friend WithEvents txtCategory3Note3 As WebControl.WebTextBox
    Friend WithEvents chkCategory1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtCategory1Value1 As WebControl.WebTextBox
    Friend WithEvents txtCategory1Value2 As WebControl.WebTextBox
    Friend WithEvents txtCategory1Value3 As WebControl.WebTextBox
    Friend WithEvents txtCategory1Value4 As WebControl.WebTextBox
    Friend WithEvents txtCategory1Value5 As WebControl.WebTextBox
    Friend WithEvents txtCategory1Note1 As WebControl.WebTextBox
    Friend WithEvents txtCategory1Note2 As WebControl.WebTextBox
    Friend WithEvents txtCategory1Note3 As WebControl.WebTextBox
    Friend WithEvents chkCategory2 As System.Windows.Forms.CheckBox
End Class
