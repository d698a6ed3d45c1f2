Partial Class frm_DetailedProfitLoss
    Inherits System.Windows.Forms.Form

    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_10008_Cur As WebControl.WebTextBox
    Friend WithEvents txt_10002_Cur As WebControl.WebTextBox
    Friend WithEvents txt_10003_Cur As WebControl.WebTextBox
    Friend WithEvents txt_10004_Cur As WebControl.WebTextBox
    Friend WithEvents txt_10005_Cur As WebControl.WebTextBox
    Friend WithEvents txt_10006_Cur As WebControl.WebTextBox
    Friend WithEvents txt_10007_Cur As WebControl.WebTextBox
    Friend WithEvents txt_10008_Pre As WebControl.WebTextBox
    Friend WithEvents txt_10002_Pre As WebControl.WebTextBox
    Friend WithEvents txt_10003_Pre As WebControl.WebTextBox
    Friend WithEvents txt_10004_Pre As WebControl.WebTextBox
    Friend WithEvents txt_10005_Pre As WebControl.WebTextBox
    Friend WithEvents txt_10006_Pre As WebControl.WebTextBox
    Friend WithEvents txt_10007_Pre As WebControl.WebTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_10014_Cur As WebControl.WebTextBox
    Friend WithEvents txt_10016_Cur As WebControl.WebTextBox
    Friend WithEvents txt_10021_Cur As WebControl.WebTextBox
    Friend WithEvents txt_10014_Pre As WebControl.WebTextBox
    Friend WithEvents txt_10016_Pre As WebControl.WebTextBox
    Friend WithEvents txt_10021_Pre As WebControl.WebTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txt_10015_Cur As WebControl.WebTextBox
    Friend WithEvents txt_10009_Cur As WebControl.WebTextBox
    Friend WithEvents txt_10010_Cur As WebControl.WebTextBox
    Friend WithEvents txt_10010b_Cur As WebControl.WebTextBox
    Friend WithEvents txt_10011_Cur As WebControl.WebTextBox
    Friend WithEvents txt_10012_Cur As WebControl.WebTextBox
    Friend WithEvents txt_10013_Cur As WebControl.WebTextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txt_10015_Pre As WebControl.WebTextBox
    Friend WithEvents txt_10009_Pre As WebControl.WebTextBox
    Friend WithEvents txt_10010_Pre As WebControl.WebTextBox
    Friend WithEvents txt_10010b_Pre As WebControl.WebTextBox
    Friend WithEvents txt_10011_Pre As WebControl.WebTextBox
    Friend WithEvents txt_10012_Pre As WebControl.WebTextBox
    Friend WithEvents txt_10013_Pre As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_a As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_a As WebControl.WebTextBox
    Friend WithEvents txtCurrent1 As WebControl.WebTextBox
    Friend WithEvents txtCurrent2 As WebControl.WebTextBox
    Friend WithEvents txtCurrent3 As WebControl.WebTextBox
    Friend WithEvents txtCurrent4 As WebControl.WebTextBox
    Friend WithEvents txtCurrent5 As WebControl.WebTextBox
    Friend WithEvents txtCurrent6 As WebControl.WebTextBox
    Friend WithEvents txtCurrent7 As WebControl.WebTextBox
    Friend WithEvents txtCurrent8 As WebControl.WebTextBox
    Friend WithEvents txtCurrent9 As WebControl.WebTextBox
    Friend WithEvents TextBox31 As WebControl.WebTextBox
    Friend WithEvents TextBox22 As WebControl.WebTextBox
    Friend WithEvents TextBox23 As WebControl.WebTextBox
    Friend WithEvents TextBox24 As WebControl.WebTextBox
    Friend WithEvents TextBox30 As WebControl.WebTextBox
    Friend WithEvents TextBox25 As WebControl.WebTextBox
    Friend WithEvents TextBox26 As WebControl.WebTextBox
    Friend WithEvents TextBox27 As WebControl.WebTextBox
    Friend WithEvents TextBox28 As WebControl.WebTextBox
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button1)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button2)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox2)
        Me.txt_10008_Cur = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10008_Cur)
        Me.txt_10002_Cur = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10002_Cur)
        Me.txt_10003_Cur = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10003_Cur)
        Me.txt_10004_Cur = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10004_Cur)
        Me.txt_10005_Cur = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10005_Cur)
        Me.txt_10006_Cur = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10006_Cur)
        Me.txt_10007_Cur = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10007_Cur)
        Me.txt_10008_Pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10008_Pre)
        Me.txt_10002_Pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10002_Pre)
        Me.txt_10003_Pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10003_Pre)
        Me.txt_10004_Pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10004_Pre)
        Me.txt_10005_Pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10005_Pre)
        Me.txt_10006_Pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10006_Pre)
        Me.txt_10007_Pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10007_Pre)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.txt_10014_Cur = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10014_Cur)
        Me.txt_10016_Cur = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10016_Cur)
        Me.txt_10021_Cur = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10021_Cur)
        Me.txt_10014_Pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10014_Pre)
        Me.txt_10016_Pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10016_Pre)
        Me.txt_10021_Pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10021_Pre)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label17)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label18)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label19)
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label30)
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label29)
        Me.txt_10015_Cur = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10015_Cur)
        Me.txt_10009_Cur = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10009_Cur)
        Me.txt_10010_Cur = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10010_Cur)
        Me.txt_10010b_Cur = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10010b_Cur)
        Me.txt_10011_Cur = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10011_Cur)
        Me.txt_10012_Cur = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10012_Cur)
        Me.txt_10013_Cur = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10013_Cur)
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label28)
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label27)
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label26)
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label42)
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label43)
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label44)
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label45)
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label46)
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label47)
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label48)
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label49)
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label50)
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label51)
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label52)
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label56)
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label55)
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label53)
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label54)
        Me.txt_10015_Pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10015_Pre)
        Me.txt_10009_Pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10009_Pre)
        Me.txt_10010_Pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10010_Pre)
        Me.txt_10010b_Pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10010b_Pre)
        Me.txt_10011_Pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10011_Pre)
        Me.txt_10012_Pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10012_Pre)
        Me.txt_10013_Pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10013_Pre)
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.txt_expen_total_expen_forgn_exchg_pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_expen_total_expen_forgn_exchg_pre)
        Me.txt_expen_dividend_paid_pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_expen_dividend_paid_pre)
        Me.txt_expen_exp_acct_othr_matters_pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_expen_exp_acct_othr_matters_pre)
        Me.txt_expen_exp_acct_interest_pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_expen_exp_acct_interest_pre)
        Me.txt_expen_exp_acct_profess_consult_fee_pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_expen_exp_acct_profess_consult_fee_pre)
        Me.txt_expen_exp_acct_know_how_pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_expen_exp_acct_know_how_pre)
        Me.txt_expen_exp_acct_royalty_pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_expen_exp_acct_royalty_pre)
        Me.txt_expen_total_expen_forgn_exchg_curr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_expen_total_expen_forgn_exchg_curr)
        Me.txt_expen_dividend_paid_curr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_expen_dividend_paid_curr)
        Me.txt_expen_exp_acct_othr_matters_curr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_expen_exp_acct_othr_matters_curr)
        Me.txt_expen_exp_acct_interest_curr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_expen_exp_acct_interest_curr)
        Me.txt_expen_exp_acct_profess_consult_fee_curr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_expen_exp_acct_profess_consult_fee_curr)
        Me.txt_expen_exp_acct_know_how_curr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_expen_exp_acct_know_how_curr)
        Me.txt_expen_exp_acct_royalty_curr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_expen_exp_acct_royalty_curr)
        Me.lbl_expen_total_expen_forgn_exchg = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_expen_total_expen_forgn_exchg)
        Me.lbl_expen_dividend_paid = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_expen_dividend_paid)
        Me.lbl_expen_exp_acct_othr_matters = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_expen_exp_acct_othr_matters)
        Me.lbl_expen_exp_acct_interest = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_expen_exp_acct_interest)
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label32)
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label33)
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label34)
        Me.txt_expen_import_goods_cif_capital_goods_pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_expen_import_goods_cif_capital_goods_pre)
        Me.txt_expen_import_goods_cif_comp_spare_parts_pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_expen_import_goods_cif_comp_spare_parts_pre)
        Me.txt_expen_import_goods_cif_raw_material_pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_expen_import_goods_cif_raw_material_pre)
        Me.txt_expen_import_goods_cif_capital_goods_curr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_expen_import_goods_cif_capital_goods_curr)
        Me.txt_expen_import_goods_cif_comp_spare_parts_curr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_expen_import_goods_cif_comp_spare_parts_curr)
        Me.txt_expen_import_goods_cif_raw_material_curr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_expen_import_goods_cif_raw_material_curr)
        Me.lbl_expen_exp_acct_profess_consult_fee = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_expen_exp_acct_profess_consult_fee)
        Me.lbl_expen_exp_acct_know_how = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_expen_exp_acct_know_how)
        Me.lbl_expen_exp_acct_royalty = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_expen_exp_acct_royalty)
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label38)
        Me.lbl_expen_import_goods_cif_capital_goods = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_expen_import_goods_cif_capital_goods)
        Me.lbl_expen_import_goods_cif_comp_spare_parts = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_expen_import_goods_cif_comp_spare_parts)
        Me.lbl_expen_import_goods_cif_raw_material = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_expen_import_goods_cif_raw_material)
        Me.txt_earn_tot_earn_forgn_exchane_pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_earn_tot_earn_forgn_exchane_pre)
        Me.txt_earn_other_income_pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_earn_other_income_pre)
        Me.txt_earn_profess_consult_fees_pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_earn_profess_consult_fees_pre)
        Me.txt_earn_know_how_pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_earn_know_how_pre)
        Me.txt_earn_royalty_pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_earn_royalty_pre)
        Me.txt_earn_interest_dividend_pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_earn_interest_dividend_pre)
        Me.txt_earn_exp_goods_cal_fob_pre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_earn_exp_goods_cal_fob_pre)
        Me.lbl_earn_tot_earn_forgn_exchane = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_earn_tot_earn_forgn_exchane)
        Me.lbl_earn_other_income = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_earn_other_income)
        Me.lbl_earn_profess_consult_fees = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_earn_profess_consult_fees)
        Me.lbl_earn_know_how = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_earn_know_how)
        Me.lbl_earn_royalty = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_earn_royalty)
        Me.lbl_earn_interest_dividend = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_earn_interest_dividend)
        Me.lbl_earn_exp_goods_cal_fob = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_earn_exp_goods_cal_fob)
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label58)
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label59)
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label60)
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label61)
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label62)
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label63)
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label64)
        Me.txt_earn_tot_earn_forgn_exchane_curr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_earn_tot_earn_forgn_exchane_curr)
        Me.txt_earn_other_income_curr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_earn_other_income_curr)
        Me.txt_earn_profess_consult_fees_curr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_earn_profess_consult_fees_curr)
        Me.txt_earn_know_how_curr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_earn_know_how_curr)
        Me.txt_earn_royalty_curr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_earn_royalty_curr)
        Me.txt_earn_interest_dividend_curr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_earn_interest_dividend_curr)
        Me.txt_earn_exp_goods_cal_fob_curr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_earn_exp_goods_cal_fob_curr)
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label71)
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label72)
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label67)
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label68)
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label69)
        Me.bkw_filldata = New System.ComponentModel.BackgroundWorker()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label85)
        Me.btn_previous = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_previous)
        Me.btn_next = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_next)
        Me.btn_PreviousForm = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_PreviousForm)
        Me.txtCurrent1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCurrent1)
        Me.txtCurrent2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCurrent2)
        Me.txtCurrent3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCurrent3)
        Me.txtCurrent4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCurrent4)
        Me.txtCurrent5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCurrent5)
        Me.txtCurrent6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCurrent6)
        Me.txtCurrent7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCurrent7)
        Me.txtCurrent8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCurrent8)
        Me.txtCurrent9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCurrent9)
        Me.TextBox31 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox31)
        Me.TextBox22 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox22)
        Me.TextBox23 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox23)
        Me.TextBox24 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox24)
        Me.TextBox30 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox30)
        Me.TextBox25 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox25)
        Me.TextBox26 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox26)
        Me.TextBox27 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox27)
        Me.TextBox28 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox28)
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnCalculate)
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnPrevious)
        Me.btnNext = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnNext)
        ' Rows a to q of the save and the load (txt_forgnXchnGL_...) are the boxes 10002 to 10021 on the form.
        Me.txt_forgnXchnGL_currnt_year_a = Me.txt_10002_Cur : Me.txt_forgnXchnGL_prevse_year_a = Me.txt_10002_Pre
        Me.txt_forgnXchnGL_currnt_year_b = Me.txt_10003_Cur : Me.txt_forgnXchnGL_prevse_year_b = Me.txt_10003_Pre
        Me.txt_forgnXchnGL_currnt_year_c = Me.txt_10004_Cur : Me.txt_forgnXchnGL_prevse_year_c = Me.txt_10004_Pre
        Me.txt_forgnXchnGL_currnt_year_d = Me.txt_10005_Cur : Me.txt_forgnXchnGL_prevse_year_d = Me.txt_10005_Pre
        Me.txt_forgnXchnGL_currnt_year_e = Me.txt_10006_Cur : Me.txt_forgnXchnGL_prevse_year_e = Me.txt_10006_Pre
        Me.txt_forgnXchnGL_currnt_year_f = Me.txt_10007_Cur : Me.txt_forgnXchnGL_prevse_year_f = Me.txt_10007_Pre
        Me.txt_forgnXchnGL_currnt_year_g = Me.txt_10008_Cur : Me.txt_forgnXchnGL_prevse_year_g = Me.txt_10008_Pre
        Me.txt_forgnXchnGL_currnt_year_h = Me.txt_10009_Cur : Me.txt_forgnXchnGL_prevse_year_h = Me.txt_10009_Pre
        Me.txt_forgnXchnGL_currnt_year_i = Me.txt_10010_Cur : Me.txt_forgnXchnGL_prevse_year_i = Me.txt_10010_Pre
        Me.txt_forgnXchnGL_currnt_year_j = Me.txt_10010b_Cur : Me.txt_forgnXchnGL_prevse_year_j = Me.txt_10010b_Pre
        Me.txt_forgnXchnGL_currnt_year_k = Me.txt_10011_Cur : Me.txt_forgnXchnGL_prevse_year_k = Me.txt_10011_Pre
        Me.txt_forgnXchnGL_currnt_year_l = Me.txt_10012_Cur : Me.txt_forgnXchnGL_prevse_year_l = Me.txt_10012_Pre
        Me.txt_forgnXchnGL_currnt_year_m = Me.txt_10013_Cur : Me.txt_forgnXchnGL_prevse_year_m = Me.txt_10013_Pre
        Me.txt_forgnXchnGL_currnt_year_n = Me.txt_10014_Cur : Me.txt_forgnXchnGL_prevse_year_n = Me.txt_10014_Pre
        Me.txt_forgnXchnGL_currnt_year_o = Me.txt_10015_Cur : Me.txt_forgnXchnGL_prevse_year_o = Me.txt_10015_Pre
        Me.txt_forgnXchnGL_currnt_year_p = Me.txt_10016_Cur : Me.txt_forgnXchnGL_prevse_year_p = Me.txt_10016_Pre
        Me.txt_forgnXchnGL_currnt_year_q = Me.txt_10021_Cur : Me.txt_forgnXchnGL_prevse_year_q = Me.txt_10021_Pre
        Me.lbl_forgnXchnGL_a = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_forgnXchnGL_a)
        Me.lbl_forgnXchnGL_b = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_forgnXchnGL_b)
        Me.lbl_forgnXchnGL_c = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_forgnXchnGL_c)
        Me.lbl_forgnXchnGL_d = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_forgnXchnGL_d)
        Me.lbl_forgnXchnGL_e = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_forgnXchnGL_e)
        Me.lbl_forgnXchnGL_f = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_forgnXchnGL_f)
        Me.lbl_forgnXchnGL_g = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_forgnXchnGL_g)
        Me.lbl_forgnXchnGL_h = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_forgnXchnGL_h)
        Me.lbl_forgnXchnGL_i = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_forgnXchnGL_i)
        Me.lbl_forgnXchnGL_j = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_forgnXchnGL_j)
        Me.lbl_forgnXchnGL_k = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_forgnXchnGL_k)
        Me.lbl_forgnXchnGL_l = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_forgnXchnGL_l)
        Me.lbl_forgnXchnGL_m = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_forgnXchnGL_m)
        Me.lbl_forgnXchnGL_n = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_forgnXchnGL_n)
        Me.lbl_forgnXchnGL_o = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_forgnXchnGL_o)
        Me.lbl_forgnXchnGL_p = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_forgnXchnGL_p)
        Me.lbl_forgnXchnGL_q = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_forgnXchnGL_q)
        ' Each row label's Tag names its row's record (forgnXchnGL_a to forgnXchnGL_q).
        Dim rowLabels As System.Windows.Forms.Label() = {Me.lbl_forgnXchnGL_a, Me.lbl_forgnXchnGL_b, Me.lbl_forgnXchnGL_c, Me.lbl_forgnXchnGL_d, Me.lbl_forgnXchnGL_e, Me.lbl_forgnXchnGL_f, Me.lbl_forgnXchnGL_g, Me.lbl_forgnXchnGL_h, Me.lbl_forgnXchnGL_i, Me.lbl_forgnXchnGL_j, Me.lbl_forgnXchnGL_k, Me.lbl_forgnXchnGL_l, Me.lbl_forgnXchnGL_m, Me.lbl_forgnXchnGL_n, Me.lbl_forgnXchnGL_o, Me.lbl_forgnXchnGL_p, Me.lbl_forgnXchnGL_q}
        For i As Integer = 0 To rowLabels.Length - 1 : rowLabels(i).Tag = "forgnXchnGL_" & ChrW(AscW("a"c) + i) : Next
        PlaceRows(rowLabels)
        Me.TextBox29 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox29)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents txt_forgnXchnGL_currnt_year_b As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_c As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_d As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_e As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_currnt_year_f As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_b As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_c As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_d As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_e As WebControl.WebTextBox
    Friend WithEvents txt_forgnXchnGL_prevse_year_f As WebControl.WebTextBox
    Friend WithEvents lbl_forgnXchnGL_a As System.Windows.Forms.Label
    Friend WithEvents lbl_forgnXchnGL_b As System.Windows.Forms.Label
    Friend WithEvents lbl_forgnXchnGL_c As System.Windows.Forms.Label
    Friend WithEvents lbl_forgnXchnGL_d As System.Windows.Forms.Label
    Friend WithEvents lbl_forgnXchnGL_e As System.Windows.Forms.Label
    Friend WithEvents lbl_forgnXchnGL_f As System.Windows.Forms.Label
    Friend WithEvents lbl_forgnXchnGL_g As System.Windows.Forms.Label
    Friend WithEvents lbl_forgnXchnGL_h As System.Windows.Forms.Label
    Friend WithEvents lbl_forgnXchnGL_i As System.Windows.Forms.Label
    Friend WithEvents lbl_forgnXchnGL_j As System.Windows.Forms.Label
    Friend WithEvents lbl_forgnXchnGL_k As System.Windows.Forms.Label
    Friend WithEvents lbl_forgnXchnGL_l As System.Windows.Forms.Label
    Friend WithEvents lbl_forgnXchnGL_m As System.Windows.Forms.Label
    Friend WithEvents lbl_forgnXchnGL_n As System.Windows.Forms.Label
    Friend WithEvents lbl_forgnXchnGL_o As System.Windows.Forms.Label
    Friend WithEvents lbl_forgnXchnGL_p As System.Windows.Forms.Label
    Friend WithEvents lbl_forgnXchnGL_q As System.Windows.Forms.Label
    Friend WithEvents TextBox29 As WebControl.WebTextBox
End Class
