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
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents txtNumberEquity As WebControl.WebTextBox
    Friend WithEvents txtPremiumTotalEquity As WebControl.WebTextBox
    Friend WithEvents txtDiscountTotalDebenture As WebControl.WebTextBox
    Friend WithEvents txtNominalTotalDebenture As WebControl.WebTextBox
    Friend WithEvents txtNumberPreference As WebControl.WebTextBox
    Friend WithEvents txtPremiumTotalPreference As WebControl.WebTextBox
End Class
