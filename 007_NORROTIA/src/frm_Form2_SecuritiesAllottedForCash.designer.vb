Partial Class frm_Form2_SecuritiesAllottedForCash
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents btn_GrpAddnl As System.Windows.Forms.Button
    Friend WithEvents btn_GrpRemove As System.Windows.Forms.Button
    Friend WithEvents GradientPanel6 As UIComponents.GradientPanel
    Friend WithEvents txtFid_Form2_SecAlloted_StartDt As Brasatia.Web.WebUtil23AC.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Amount As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_EndDt As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_NomVal As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Premium As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_TotAmount As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_CmpNm As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_NoOfSec As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_DateOB As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_DateOBchk As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtFid_Form2_SecAlloted_AllotDtChk As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents txtFid_Form2_SecAlloted_CashBacked As System.Windows.Forms.CheckBox
    Friend WithEvents txtFid_Form2_SecAlloted_GrpActivity As System.Windows.Forms.CheckBox
    Friend WithEvents txtFid_Form2_SecAlloted_Exist As System.Windows.Forms.CheckBox
    Friend WithEvents txtFid_Form2_SecAlloted_Aggregate As System.Windows.Forms.CheckBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents txtFid_Form2_SecAlloted_Bsc_No_Of_Instr As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Bsc_Diluted_Basis As Brasatia.Web.WebUtil23AC.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Bsc_Tot_No_Of_Shares As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Bsc_Nomi_Amt As Brasatia.Web.WebUtil23AC.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Bsc_Prem_On_Sec As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Bsc_Tot_K_L As Brasatia.Web.WebUtil23AC.WebTextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txtFid_Form2_SecAlloted_Bsc_Perc As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Bsc_Nominal_Amt_Tot As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Cumulative_Instr As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Cumulative_Tot_Amt As WebControl.WebTextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents txtFid_Form2_SecAlloted_Bsc_No_Of_Shares_Before As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Bsc_Vot_Right_Before As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Bsc_No_Of_Shares_After As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Bsc_Vot_Right_After As WebControl.WebTextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents txtFid_Form2_SecAlloted_Addl_1 As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Addl_2 As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Addl_3 As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Addl_4 As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Addl_5 As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Addl_6 As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Addl_7 As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Addl_8 As WebControl.WebTextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents txtFid_Form2_SecAlloted_Dilut_Particulars As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Dilut_Conversion_Terms As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Dilut_No_Of_Instr As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Dilut_Diluted_Basis As Brasatia.Web.WebUtil23AC.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Dilut_Tot_No_Of_Shares As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Dilut_Nom_Amt As Brasatia.Web.WebUtil23AC.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Dilut_Prem_On_Sec As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Dilut_Tot_M_N_O As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Dilut_Perc As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Dilut_Nominal_Amt_Tot As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Dilut_Cumulative_Instr As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Dilut_Cumulative_Tot_Amt As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Dilut_No_Of_Shares_Before As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Dilut_Vot_Right_Before As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Dilut_No_Of_Shares_After As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Dilut_Vot_Right_After As WebControl.WebTextBox
    Friend WithEvents txtFid_Form2_SecAlloted_Dilut_Diluted_EPS As WebControl.WebTextBox
    Friend WithEvents txtAllotmentDetail1 As WebControl.WebTextBox
    Friend WithEvents txtAllotmentDetail2 As WebControl.WebTextBox
    Friend WithEvents txtNameOfTrustee2Shares1 As WebControl.WebTextBox
    Friend WithEvents txtAllotmentDetail3 As WebControl.WebTextBox
    Friend WithEvents txtAllotmentDetail4 As WebControl.WebTextBox
    Friend WithEvents txtAllotmentDetail5 As WebControl.WebTextBox
    Friend WithEvents txtAllotmentDetail6 As WebControl.WebTextBox
    Friend WithEvents txtAllotmentDetail7 As WebControl.WebTextBox
    Friend WithEvents btnrevise As WebControl.WebTextBox
    Friend WithEvents btncancel As System.Windows.Forms.Button
    Friend WithEvents btnprevious As System.Windows.Forms.Button
    Friend WithEvents btnProceed As System.Windows.Forms.Button
    Friend WithEvents txtProceed As WebControl.WebTextBox
    Friend WithEvents txt_issueCostOthers_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_custodianID2_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_allotmentAmount As WebControl.WebTextBox
    Friend WithEvents txt_feesPayableOnEach_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_noOfSubscribers_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_paidUpOnEach3_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_amountattheTime_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_amountToBeReceived_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents uc_txt_Prescribed2 As WebControl.WebTextBox
    Friend WithEvents txt_excessOrdinary As WebControl.WebTextBox
    Friend WithEvents txt_PostTax_Ordinary As WebControl.WebTextBox
    Friend WithEvents txt_NormalKeyInput As WebControl.WebTextBox
    Friend WithEvents txt_No_OfSecurities As WebControl.WebTextBox
    Friend WithEvents txt_Ordinary_Value As WebControl.WebTextBox
    Friend WithEvents txt__Price_Security As WebControl.WebTextBox
    Friend WithEvents txt_Preference_Value As WebControl.WebTextBox
    Friend WithEvents txt_PreferenceTotal As WebControl.WebTextBox
    Friend WithEvents txt_NormalInput1 As WebControl.WebTextBox
    Friend WithEvents txt_NormalInput2 As WebControl.WebTextBox
    Friend WithEvents txt_NormalInput3 As WebControl.WebTextBox
    Friend WithEvents txt_NormalInput4 As WebControl.WebTextBox
    Friend WithEvents txt_NormalInput5 As WebControl.WebTextBox
    Friend WithEvents txt_NormalInput6 As WebControl.WebTextBox
    Friend WithEvents txt_NormalInput7 As WebControl.WebTextBox
    Friend WithEvents txt_PrefInput1 As WebControl.WebTextBox
    Friend WithEvents txt_PrefInput2 As WebControl.WebTextBox
    Friend WithEvents txt_PrefInput3 As WebControl.WebTextBox
    Friend WithEvents txt_PrefInput4 As WebControl.WebTextBox
    Friend WithEvents txt_PrefInput5 As WebControl.WebTextBox
    Friend WithEvents txt_PrefInput6 As WebControl.WebTextBox
    Friend WithEvents txt_PrefInput7 As WebControl.WebTextBox
    Friend WithEvents __n7c2f2290b282a9630f38a244 As System.Windows.Forms.CheckBox
    Friend WithEvents __nb7586d310e5efb1b7d10a917 As System.Windows.Forms.CheckBox
    Friend WithEvents __nab897fbdedfa502b2d839b6a As WebControl.WebTextBox
    Friend WithEvents __n8f11b05da785e43e713d0377 As WebControl.WebTextBox
    Friend WithEvents __ndf5a59a3fc11519aaa5e9566 As WebControl.WebTextBox
    Friend WithEvents __n452ba1ddef80246c48be7690 As WebControl.WebTextBox
    Friend WithEvents __n4d7b3ef7300acf70c892d832 As System.Windows.Forms.Button
    Friend WithEvents __n9d1e0e2d9459d06523ad13e2 As System.Windows.Forms.Button
    Friend WithEvents __nd4ea3fc5537ce615543ea44f As System.Windows.Forms.CheckBox
    Friend WithEvents __n50cff72c8e550546d661ec23 As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox2)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label19)
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label20)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label21)
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label22)
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label23)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label24)
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label25)
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label26)
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label27)
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label28)
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label29)
        Me.btn_GrpAddnl = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_GrpAddnl)
        Me.btn_GrpRemove = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_GrpRemove)
        Me.GradientPanel6 = New UIComponents.GradientPanel()
        Me.txtFid_Form2_SecAlloted_Amount = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Amount)
        Me.txtFid_Form2_SecAlloted_EndDt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_EndDt)
        Me.txtFid_Form2_SecAlloted_NomVal = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_NomVal)
        Me.txtFid_Form2_SecAlloted_Premium = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Premium)
        Me.txtFid_Form2_SecAlloted_TotAmount = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_TotAmount)
        Me.txtFid_Form2_SecAlloted_CmpNm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_CmpNm)
        Me.txtFid_Form2_SecAlloted_NoOfSec = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_NoOfSec)
        Me.txtFid_Form2_SecAlloted_DateOB = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_DateOB)
        Me.txtFid_Form2_SecAlloted_DateOBchk = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_DateOBchk)
        Me.txtFid_Form2_SecAlloted_AllotDtChk = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_AllotDtChk)
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label57)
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
        Me.txtFid_Form2_SecAlloted_CashBacked = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_CashBacked)
        Me.txtFid_Form2_SecAlloted_GrpActivity = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_GrpActivity)
        Me.txtFid_Form2_SecAlloted_Exist = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Exist)
        Me.txtFid_Form2_SecAlloted_Aggregate = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Aggregate)
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label64)
        Me.txtFid_Form2_SecAlloted_Bsc_No_Of_Instr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Bsc_No_Of_Instr)
        Me.txtFid_Form2_SecAlloted_Bsc_Tot_No_Of_Shares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Bsc_Tot_No_Of_Shares)
        Me.txtFid_Form2_SecAlloted_Bsc_Prem_On_Sec = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Bsc_Prem_On_Sec)
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label65)
        Me.txtFid_Form2_SecAlloted_Bsc_Perc = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Bsc_Perc)
        Me.txtFid_Form2_SecAlloted_Bsc_Nominal_Amt_Tot = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Bsc_Nominal_Amt_Tot)
        Me.txtFid_Form2_SecAlloted_Cumulative_Instr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Cumulative_Instr)
        Me.txtFid_Form2_SecAlloted_Cumulative_Tot_Amt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Cumulative_Tot_Amt)
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label66)
        Me.txtFid_Form2_SecAlloted_Bsc_No_Of_Shares_Before = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Bsc_No_Of_Shares_Before)
        Me.txtFid_Form2_SecAlloted_Bsc_Vot_Right_Before = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Bsc_Vot_Right_Before)
        Me.txtFid_Form2_SecAlloted_Bsc_No_Of_Shares_After = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Bsc_No_Of_Shares_After)
        Me.txtFid_Form2_SecAlloted_Bsc_Vot_Right_After = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Bsc_Vot_Right_After)
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label67)
        Me.txtFid_Form2_SecAlloted_Addl_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Addl_1)
        Me.txtFid_Form2_SecAlloted_Addl_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Addl_2)
        Me.txtFid_Form2_SecAlloted_Addl_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Addl_3)
        Me.txtFid_Form2_SecAlloted_Addl_4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Addl_4)
        Me.txtFid_Form2_SecAlloted_Addl_5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Addl_5)
        Me.txtFid_Form2_SecAlloted_Addl_6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Addl_6)
        Me.txtFid_Form2_SecAlloted_Addl_7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Addl_7)
        Me.txtFid_Form2_SecAlloted_Addl_8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Addl_8)
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label68)
        Me.txtFid_Form2_SecAlloted_Dilut_Particulars = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Dilut_Particulars)
        Me.txtFid_Form2_SecAlloted_Dilut_Conversion_Terms = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Dilut_Conversion_Terms)
        Me.txtFid_Form2_SecAlloted_Dilut_No_Of_Instr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Dilut_No_Of_Instr)
        Me.txtFid_Form2_SecAlloted_Dilut_Tot_No_Of_Shares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Dilut_Tot_No_Of_Shares)
        Me.txtFid_Form2_SecAlloted_Dilut_Prem_On_Sec = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Dilut_Prem_On_Sec)
        Me.txtFid_Form2_SecAlloted_Dilut_Tot_M_N_O = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Dilut_Tot_M_N_O)
        Me.txtFid_Form2_SecAlloted_Dilut_Perc = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Dilut_Perc)
        Me.txtFid_Form2_SecAlloted_Dilut_Nominal_Amt_Tot = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Dilut_Nominal_Amt_Tot)
        Me.txtFid_Form2_SecAlloted_Dilut_Cumulative_Instr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Dilut_Cumulative_Instr)
        Me.txtFid_Form2_SecAlloted_Dilut_Cumulative_Tot_Amt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Dilut_Cumulative_Tot_Amt)
        Me.txtFid_Form2_SecAlloted_Dilut_No_Of_Shares_Before = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Dilut_No_Of_Shares_Before)
        Me.txtFid_Form2_SecAlloted_Dilut_Vot_Right_Before = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Dilut_Vot_Right_Before)
        Me.txtFid_Form2_SecAlloted_Dilut_No_Of_Shares_After = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Dilut_No_Of_Shares_After)
        Me.txtFid_Form2_SecAlloted_Dilut_Vot_Right_After = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Dilut_Vot_Right_After)
        Me.txtFid_Form2_SecAlloted_Dilut_Diluted_EPS = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFid_Form2_SecAlloted_Dilut_Diluted_EPS)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.lbl_6x_AmtPaidOnCalls = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_6x_AmtPaidOnCalls)
        Me.lbl_6ix_AmtDiscount = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_6ix_AmtDiscount)
        Me.lbl_6viii_PreAmtPaid = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_6viii_PreAmtPaid)
        Me.lbl_6vii_PreAmtDue = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_6vii_PreAmtDue)
        Me.lbl_6vi_AmtPaidAllotment = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_6vi_AmtPaidAllotment)
        Me.lbl_6v_AmtDueAllotment = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_6v_AmtDueAllotment)
        Me.lbl_6iv_AmtPaidApp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_6iv_AmtPaidApp)
        Me.lbl_6iii_AmtDueApp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_6iii_AmtDueApp)
        Me.lbl_6ii_AmountTreated = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_6ii_AmountTreated)
        Me.lbl_6i_NominalValue = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_6i_NominalValue)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.btn_Add = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Add)
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.txt_ix_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ix_EqShrWithoutDiffRights)
        Me.txt_ix_PrefShrs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ix_PrefShrs)
        Me.txt_x_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_x_EqShrWithoutDiffRights)
        Me.txt_x_PrefShrs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_x_PrefShrs)
        Me.txt_vii_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_vii_EqShrWithoutDiffRights)
        Me.txt_vii_PrefShrs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_vii_PrefShrs)
        Me.txt_iv_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_iv_EqShrWithoutDiffRights)
        Me.txt_SRNOfMgt_14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SRNOfMgt_14)
        Me.dtp_DateOfPassinShrHldrReso = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOfPassinShrHldrReso)
        Me.dtp_DateOfAllotmnt_Cash = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOfAllotmnt_Cash)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.lbl_SRNOfMgt_14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SRNOfMgt_14)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.lbl_DateOfPassinShrHldrReso = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DateOfPassinShrHldrReso)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.lbl_DateOfAllotmnt_Cash = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DateOfAllotmnt_Cash)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.chk_Cash_Debentures = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_Cash_Debentures)
        Me.chk_Cash_EqShrsWithDiffRights = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_Cash_EqShrsWithDiffRights)
        Me.chk_Cash_EqShrsWithoutDiffRights = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_Cash_EqShrsWithoutDiffRights)
        Me.chk_Cash_PrefShrs = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_Cash_PrefShrs)
        Me.lbl_Particulars_Cash = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Particulars_Cash)
        Me.txt_v_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_v_Debentures)
        Me.txt_v_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_v_EqShrWithoutDiffRights)
        Me.txt_iv_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_iv_Debentures)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.txt_iii_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_iii_Debentures)
        Me.txt_iii_EqShrWithDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_iii_EqShrWithDiffRights)
        Me.txt_iii_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_iii_EqShrWithoutDiffRights)
        Me.txt_iii_PrefShrs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_iii_PrefShrs)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.txt_ii_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ii_Debentures)
        Me.txt_ii_EqShrWithDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ii_EqShrWithDiffRights)
        Me.txt_ii_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ii_EqShrWithoutDiffRights)
        Me.txt_ii_PrefShrs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ii_PrefShrs)
        Me.lbl_Cash_BrfParticlrs = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Cash_BrfParticlrs)
        Me.txt_i_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_i_Debentures)
        Me.txt_i_EqShrWithDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_i_EqShrWithDiffRights)
        Me.txt_i_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_i_EqShrWithoutDiffRights)
        Me.txt_i_PrefShrs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_i_PrefShrs)
        Me.txt_viii_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_viii_Debentures)
        Me.txt_viii_EqShrWithDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_viii_EqShrWithDiffRights)
        Me.txt_viii_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_viii_EqShrWithoutDiffRights)
        Me.txt_viii_PrefShrs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_viii_PrefShrs)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.txt_vii_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_vii_Debentures)
        Me.txt_vii_EqShrWithDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_vii_EqShrWithDiffRights)
        Me.txt_vi_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_vi_Debentures)
        Me.txt_vi_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_vi_EqShrWithoutDiffRights)
        Me.txt_ix_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ix_Debentures)
        Me.txt_ix_EqShrWithDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ix_EqShrWithDiffRights)
        Me.txt_xv_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xv_Debentures)
        Me.txt_xv_EqShrWithDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xv_EqShrWithDiffRights)
        Me.txt_xv_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xv_EqShrWithoutDiffRights)
        Me.txt_xv_PrefShrs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xv_PrefShrs)
        Me.txt_xiv_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xiv_Debentures)
        Me.txt_xiv_EqShrWithDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xiv_EqShrWithDiffRights)
        Me.txt_xiv_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xiv_EqShrWithoutDiffRights)
        Me.txt_xiv_PrefShrs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xiv_PrefShrs)
        Me.txt_xiii_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xiii_Debentures)
        Me.txt_xiii_EqShrWithDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xiii_EqShrWithDiffRights)
        Me.txt_xiii_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xiii_EqShrWithoutDiffRights)
        Me.txt_xiii_PrefShrs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xiii_PrefShrs)
        Me.txt_xii_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xii_Debentures)
        Me.txt_xii_EqShrWithDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xii_EqShrWithDiffRights)
        Me.txt_xii_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xii_EqShrWithoutDiffRights)
        Me.txt_xii_PrefShrs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xii_PrefShrs)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.txt_xi_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xi_Debentures)
        Me.txt_xi_EqShrWithDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xi_EqShrWithDiffRights)
        Me.txt_xi_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xi_EqShrWithoutDiffRights)
        Me.txt_xi_PrefShrs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xi_PrefShrs)
        Me.txt_x_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_x_Debentures)
        Me.txt_x_EqShrWithDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_x_EqShrWithDiffRights)
        Me.txt_xvi_Debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xvi_Debentures)
        Me.txt_xvi_EqShrWithDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xvi_EqShrWithDiffRights)
        Me.txt_xvi_EqShrWithoutDiffRights = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xvi_EqShrWithoutDiffRights)
        Me.txt_xvi_PrefShrs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xvi_PrefShrs)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label18)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label17)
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.txtAllotmentDetail1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAllotmentDetail1)
        Me.txtAllotmentDetail2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAllotmentDetail2)
        Me.txtNameOfTrustee2Shares1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNameOfTrustee2Shares1)
        Me.txtAllotmentDetail3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAllotmentDetail3)
        Me.txtAllotmentDetail4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAllotmentDetail4)
        Me.txtAllotmentDetail5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAllotmentDetail5)
        Me.txtAllotmentDetail6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAllotmentDetail6)
        Me.txtAllotmentDetail7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAllotmentDetail7)
        Me.btnrevise = New WebControl.WebTextBox()
        Me.Controls.Add(Me.btnrevise)
        Me.btncancel = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btncancel)
        Me.btnprevious = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnprevious)
        Me.btnProceed = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnProceed)
        Me.txtProceed = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtProceed)
        Me.txt_issueCostOthers_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_issueCostOthers_Form2_SecAllottedForCash)
        Me.txt_custodianID2_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_custodianID2_Form2_SecAllottedForCash)
        Me.txt_allotmentAmount = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_allotmentAmount)
        Me.txt_feesPayableOnEach_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_feesPayableOnEach_Form2_SecAllottedForCash)
        Me.txt_noOfSubscribers_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_noOfSubscribers_Form2_SecAllottedForCash)
        Me.txt_paidUpOnEach3_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_paidUpOnEach3_Form2_SecAllottedForCash)
        Me.txt_amountattheTime_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_amountattheTime_Form2_SecAllottedForCash)
        Me.txt_amountToBeReceived_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_amountToBeReceived_Form2_SecAllottedForCash)
        Me.uc_txt_Prescribed2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Prescribed2)
        Me.txt_excessOrdinary = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_excessOrdinary)
        Me.txt_PostTax_Ordinary = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PostTax_Ordinary)
        Me.txt_NormalKeyInput = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NormalKeyInput)
        Me.txt_No_OfSecurities = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_No_OfSecurities)
        Me.txt_Ordinary_Value = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Ordinary_Value)
        Me.txt__Price_Security = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt__Price_Security)
        Me.txt_Preference_Value = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Preference_Value)
        Me.txt_PreferenceTotal = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PreferenceTotal)
        Me.txt_NormalInput1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NormalInput1)
        Me.txt_NormalInput2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NormalInput2)
        Me.txt_NormalInput3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NormalInput3)
        Me.txt_NormalInput4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NormalInput4)
        Me.txt_NormalInput5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NormalInput5)
        Me.txt_NormalInput6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NormalInput6)
        Me.txt_NormalInput7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NormalInput7)
        Me.txt_PrefInput1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PrefInput1)
        Me.txt_PrefInput2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PrefInput2)
        Me.txt_PrefInput3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PrefInput3)
        Me.txt_PrefInput4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PrefInput4)
        Me.txt_PrefInput5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PrefInput5)
        Me.txt_PrefInput6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PrefInput6)
        Me.txt_PrefInput7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PrefInput7)
        Me.__n7c2f2290b282a9630f38a244 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.__n7c2f2290b282a9630f38a244)
        Me.__nb7586d310e5efb1b7d10a917 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.__nb7586d310e5efb1b7d10a917)
        Me.__nab897fbdedfa502b2d839b6a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nab897fbdedfa502b2d839b6a)
        Me.__n8f11b05da785e43e713d0377 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n8f11b05da785e43e713d0377)
        Me.__ndf5a59a3fc11519aaa5e9566 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__ndf5a59a3fc11519aaa5e9566)
        Me.__n452ba1ddef80246c48be7690 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n452ba1ddef80246c48be7690)
        Me.__n4d7b3ef7300acf70c892d832 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n4d7b3ef7300acf70c892d832)
        Me.__n9d1e0e2d9459d06523ad13e2 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n9d1e0e2d9459d06523ad13e2)
        Me.__nd4ea3fc5537ce615543ea44f = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.__nd4ea3fc5537ce615543ea44f)
        Me.__n50cff72c8e550546d661ec23 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.__n50cff72c8e550546d661ec23)
        Me.uc_txt_Amount_per_Security_of = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Amount_per_Security_of)
        Me.uc_txt_allottees = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_allottees)
        Me.uc_txt_others1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_others1)
        Me.uc_txt_Prescribed_mode10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Prescribed_mode10)
        Me.uc_txt_Conversion_of_warrants2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Conversion_of_warrants2)
        Me.uc_txt_others29 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_others29)
        Me.__n88a570240d07fd1ed883b7b9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n88a570240d07fd1ed883b7b9)
        Me.__n5ef358b2b0d9ec7733f53e68 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n5ef358b2b0d9ec7733f53e68)
        Me.__nae592fea7a46588094901044 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nae592fea7a46588094901044)
        Me.__n421dd6c30feb9149b349ae67 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n421dd6c30feb9149b349ae67)
        Me.__n57a811f1ed181bb2fd2786c1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n57a811f1ed181bb2fd2786c1)
        Me.__ne52a17ac92fe77c8d553d5a4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__ne52a17ac92fe77c8d553d5a4)
        Me.__nf25a3ecbac0116fdbb747757 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nf25a3ecbac0116fdbb747757)
        Me.__n332078622e9d44ebffd2e1df = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n332078622e9d44ebffd2e1df)
        Me.__na8d5dd63fba471ebcb1f3e8f = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__na8d5dd63fba471ebcb1f3e8f)
        Me.__n988af319139bfea146ca2abd = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n988af319139bfea146ca2abd)
        Me.__n62c5e5f8411632eb7f39af42 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n62c5e5f8411632eb7f39af42)
        Me.__n75046585de3d1d05fdf793a3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n75046585de3d1d05fdf793a3)
        Me.__n742ef2bb209e9ea73760a276 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n742ef2bb209e9ea73760a276)
        Me.__n8655173af1ec080de2dae0c6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n8655173af1ec080de2dae0c6)
        Me.__nbd3dd7a61e34584edd374ac1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nbd3dd7a61e34584edd374ac1)
        Me.__n873003201bf934ec46e1bb3e = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n873003201bf934ec46e1bb3e)
        Me.__nffd2b38b328fe2e10d03587f = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nffd2b38b328fe2e10d03587f)
        Me.__ne8546cc76760ca144478fd5a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__ne8546cc76760ca144478fd5a)
        Me.txt_i_DATE = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.txt_i_DATE)
        Me.txt_xv_PaidDateOth = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.txt_xv_PaidDateOth)
        Me.txt_iii6_PanAfter = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_iii6_PanAfter)
        Me.txt_iv_Category = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_iv_Category)
        Me.txt_iv_Name = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_iv_Name)
        Me.txt_iv_PanAfter = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_iv_PanAfter)
        Me.txt_iv_PanOReg = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_iv_PanOReg)
        Me.txt_iv_PanSR21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_iv_PanSR21)
        Me.txt_xv_PanOth = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xv_PanOth)
        Me.txt_xv_Category = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xv_Category)
        Me.txt_xv_Name = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xv_Name)
        Me.txt_xvii_PanOReg = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xvii_PanOReg)
        Me.txt_xvii_PanAfter = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xvii_PanAfter)
        Me.txt_xvii_Category = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_xvii_Category)
        Me.txtBSR43A_7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43A_7)
        Me.txtBSR43A_12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43A_12)
        Me.txtBSR43A_10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43A_10)
        Me.txtBSR43A_11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43A_11)
        Me.txtBSR43A_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43A_2)
        Me.txtBSR43A_14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43A_14)
        Me.txtBSR43A_13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43A_13)
        Me.txtBSR43A_15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43A_15)
        Me.txtBSR43A_4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43A_4)
        Me.rbutBSR43B_Yes = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rbutBSR43B_Yes)
        Me.txtBSR43B_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43B_1)
        Me.txtBSR43B_7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43B_7)
        Me.txtBSR43B_8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43B_8)
        Me.txtBSR43B_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43B_2)
        Me.txtBSR43B_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43B_3)
        Me.txtBSR43B_6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43B_6)
        Me.txtBSR43B_5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43B_5)
        Me.txtBSR43B_4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43B_4)
        Me.CalBSR41_From = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.CalBSR41_From)
        Me.txtBSR43B_9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43B_9)
        Me.txtBSR43B_10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43B_10)
        Me.txtBSR43B_11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43B_11)
        Me.txtBSR43B_12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43B_12)
        Me.rbutBSR43C_Yes = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rbutBSR43C_Yes)
        Me.txtBSR43D_4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43D_4)
        Me.txtBSR43D_10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43D_10)
        Me.txtBSR43D_11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43D_11)
        Me.txtBSR43D_6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43D_6)
        Me.txtBSR43D_8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43D_8)
        Me.txtBSR43D_5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43D_5)
        Me.txtBSR43D_9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43D_9)
        Me.txtBSR43D_7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43D_7)
        Me.txtBSR43D_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43D_1)
        Me.txtBSR43D_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43D_2)
        Me.txtBSR43D_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43D_3)
        Me.txtBSR43D_12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43D_12)
        Me.CalBSR42_To = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.CalBSR42_To)
        Me.rbutBSR43D_Yes = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rbutBSR43D_Yes)
        Me.txtSRS64_8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSRS64_8)
        Me.txtSRS64_10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSRS64_10)
        Me.txtSRS64_11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSRS64_11)
        Me.txtSRS64_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSRS64_2)
        Me.txtSRS64_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSRS64_3)
        Me.txtSRS64_6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSRS64_6)
        Me.txtSRS64_5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSRS64_5)
        Me.txtSRS64_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSRS64_1)
        Me.txtSRS64_4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSRS64_4)
        Me.txtSRS64_9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSRS64_9)
        Me.txtSRS64_7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSRS64_7)
        Me.txtSRS64_12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSRS64_12)
        Me.rbutBSR43A_Yes = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rbutBSR43A_Yes)
        Me.txtBSR43A_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43A_1)
        Me.txtBSR43A_9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43A_9)
        Me.txtBSR43A_8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBSR43A_8)
        Me.txt_issueCostAdvtPublicity_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_issueCostAdvtPublicity_Form2_SecAllottedForCash)
        Me.txt_issueCostUnderwriters_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_issueCostUnderwriters_Form2_SecAllottedForCash)
        Me.txt_issueCostStampDuty_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_issueCostStampDuty_Form2_SecAllottedForCash)
        Me.txt_issueCostMntrgAgencyFees_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_issueCostMntrgAgencyFees_Form2_SecAllottedForCash)
        Me.txt_issueCostTotal_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_issueCostTotal_Form2_SecAllottedForCash)
        Me.txt_estmdIssueCost_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_estmdIssueCost_Form2_SecAllottedForCash)
        Me.txt_netProcsForStmtOfChngInEquity_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_netProcsForStmtOfChngInEquity_Form2_SecAllottedForCash)
        Me.txt_custodianID_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_custodianID_Form2_SecAllottedForCash)
        Me.txt_lastNamePIN1_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_lastNamePIN1_Form2_SecAllottedForCash)
        Me.txt_firstMiddleNameInt1_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_firstMiddleNameInt1_Form2_SecAllottedForCash)
        Me.txt_citizenshipInt1_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_citizenshipInt1_Form2_SecAllottedForCash)
        Me.txt_holdersSrno_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_holdersSrno_Form2_SecAllottedForCash)
        Me.txt_holdersUID2_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_holdersUID2_Form2_SecAllottedForCash)
        Me.txt_paidUpOnEach2_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_paidUpOnEach2_Form2_SecAllottedForCash)
        Me.txt_feesPayableOnEach2_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_feesPayableOnEach2_Form2_SecAllottedForCash)
        Me.txt_from_SRNs_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_from_SRNs_Form2_SecAllottedForCash)
        Me.txt_netAmountDue2_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_netAmountDue2_Form2_SecAllottedForCash)
        Me.txt_issueCostBrokerage2_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_issueCostBrokerage2_Form2_SecAllottedForCash)
        Me.txt_issueCostAdvtPublicity2_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_issueCostAdvtPublicity2_Form2_SecAllottedForCash)
        Me.txt_issueCostUnderwriters2_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_issueCostUnderwriters2_Form2_SecAllottedForCash)
        Me.txt_issueCostStampDuty2_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_issueCostStampDuty2_Form2_SecAllottedForCash)
        Me.txt_issueCostMntrgAgencyFees2_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_issueCostMntrgAgencyFees2_Form2_SecAllottedForCash)
        Me.txt_issueCostOthers2_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_issueCostOthers2_Form2_SecAllottedForCash)
        Me.txt_issueCostTotal2_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_issueCostTotal2_Form2_SecAllottedForCash)
        Me.txt_estmdIssueCost2_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_estmdIssueCost2_Form2_SecAllottedForCash)
        Me.txt_netProcsForStmtOfChngInEquity2_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_netProcsForStmtOfChngInEquity2_Form2_SecAllottedForCash)
        Me.txt_lastNamePIN_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_lastNamePIN_Form2_SecAllottedForCash)
        Me.txt_firstMiddleNameInt_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_firstMiddleNameInt_Form2_SecAllottedForCash)
        Me.txt_citizenshipInt_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_citizenshipInt_Form2_SecAllottedForCash)
        Me.txt_rateOfIssue_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_rateOfIssue_Form2_SecAllottedForCash)
        Me.txt_securitypremiumPerSecurity_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_securitypremiumPerSecurity_Form2_SecAllottedForCash)
        Me.txt_noOfSecurities_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_noOfSecurities_Form2_SecAllottedForCash)
        Me.txt_nominalValueOfShares_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_nominalValueOfShares_Form2_SecAllottedForCash)
        Me.txt_premiumOnEachSecurity_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_premiumOnEachSecurity_Form2_SecAllottedForCash)
        Me.txt_totalAllotmntAmt1_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_totalAllotmntAmt1_Form2_SecAllottedForCash)
        Me.txt_totalAllotmntAmt2_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_totalAllotmntAmt2_Form2_SecAllottedForCash)
        Me.txt_securityPremiumAmt1_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_securityPremiumAmt1_Form2_SecAllottedForCash)
        Me.txt_securityPremiumAmt2_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_securityPremiumAmt2_Form2_SecAllottedForCash)
        Me.txt_classMultiple_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_classMultiple_Form2_SecAllottedForCash)
        Me.txt_totalValuePerShare_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_totalValuePerShare_Form2_SecAllottedForCash)
        Me.txt_noOfSecurities3_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_noOfSecurities3_Form2_SecAllottedForCash)
        Me.txt_calledUpPerShare_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_calledUpPerShare_Form2_SecAllottedForCash)
        Me.txt_OthersValuePerShare_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_OthersValuePerShare_Form2_SecAllottedForCash)
        Me.txt_amountDueCallToday_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_amountDueCallToday_Form2_SecAllottedForCash)
        Me.txt_securityPremiumPerShare_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_securityPremiumPerShare_Form2_SecAllottedForCash)
        Me.txt_paidUpOnEach4_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_paidUpOnEach4_Form2_SecAllottedForCash)
        Me.txt_noOfSecurities4_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_noOfSecurities4_Form2_SecAllottedForCash)
        Me.txt_classMultiple2_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_classMultiple2_Form2_SecAllottedForCash)
        Me.txt_totalValuePerShare2_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_totalValuePerShare2_Form2_SecAllottedForCash)
        Me.txt_paidUpOnEach5_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_paidUpOnEach5_Form2_SecAllottedForCash)
        Me.dtp_dosAllotment = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_dosAllotment)
        Me.dtp_dosAllotmentSec = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_dosAllotmentSec)
        Me.rdo_pdWholly_Form2_SecAllottedforCash = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_pdWholly_Form2_SecAllottedforCash)
        Me.rdo_partlyCalled_Form2_SecAllottedForCash = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_partlyCalled_Form2_SecAllottedForCash)
        Me.rdo_calledAndPartPaid_Form2_SecAllottedForCash = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_calledAndPartPaid_Form2_SecAllottedForCash)
        Me.rdo_CallsPaidInAdvance_Form2_SecAllottedForCash = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_CallsPaidInAdvance_Form2_SecAllottedForCash)
        Me.txt_totalno_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_totalno_Form2_SecAllottedForCash)
        Me.txt_holdersSerialno_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_holdersSerialno_Form2_SecAllottedForCash)
        Me.txt_holdersUID_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_holdersUID_Form2_SecAllottedForCash)
        Me.txt_paidUpOnEach_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_paidUpOnEach_Form2_SecAllottedForCash)
        Me.txt_amountFromSRNs_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_amountFromSRNs_Form2_SecAllottedForCash)
        Me.txt_netAmountDue_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_netAmountDue_Form2_SecAllottedForCash)
        Me.txt_issueCostBrokerage_Form2_SecAllottedForCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_issueCostBrokerage_Form2_SecAllottedForCash)
        Me.uc_txt_others9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_others9)
        Me.uc_txt_Security1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Security1)
        Me.uc_txt_Prescribed10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Prescribed10)
        Me.uc_txt_Amount_per_Security_of10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Amount_per_Security_of10)
        Me.uc_txt_Private_placement10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Private_placement10)
        Me.uc_txt_Employee_Share_Purchase10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Employee_Share_Purchase10)
        Me.uc_txt_Employee_Benefit_Scheme10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Employee_Benefit_Scheme10)
        Me.uc_txt_Conversion_of_warrants10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Conversion_of_warrants10)
        Me.uc_txt_Conversion_of_debentures10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Conversion_of_debentures10)
        Me.uc_txt_Conversion_of_loans10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Conversion_of_loans10)
        Me.uc_txt_others31 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_others31)
        Me.uc_txt_others30 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_others30)
        Me.uc_dt_DealingDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.uc_dt_DealingDate)
        Me.uc_dt_DateOfMeeting = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.uc_dt_DateOfMeeting)
        Me.uc_txt_Particaulars_of_the_Statutory = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Particaulars_of_the_Statutory)
        Me.uc_rb_total = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.uc_rb_total)
        Me.uc_rb_Partly = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.uc_rb_Partly)
        Me.uc_rb_yes = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.uc_rb_yes)
        Me.uc_rb_No = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.uc_rb_No)
        Me.uc_txt_Amount_On_Which_Stamp_Duty = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Amount_On_Which_Stamp_Duty)
        Me.uc_txt_Stamp_Duty_Paid = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Stamp_Duty_Paid)
        Me.uc_txt_Assences1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Assences1)
        Me.uc_txt_Of_allottees_who_have_signed1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Of_allottees_who_have_signed1)
        Me.uc_txt_US = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_US)
        Me.uc_txt_US1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_US1)
        Me.uc_txt_allottees1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_allottees1)
        Me.uc_txt_US2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_US2)
        Me.uc_txt_allottees2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_allottees2)
        Me.uc_txt_Security = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Security)
        Me.uc_txt_Prescribed = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Prescribed)
        Me.uc_txt_Prescribed_mode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Prescribed_mode)
        Me.uc_txt_Private_placement = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Private_placement)
        Me.uc_txt_Employee_Share_Purchase = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Employee_Share_Purchase)
        Me.uc_txt_Employee_Benefit_Scheme = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Employee_Benefit_Scheme)
        Me.uc_txt_Employee_Stock_Option_Scheme = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Employee_Stock_Option_Scheme)
        Me.uc_txt_Conversion_of_warrants = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Conversion_of_warrants)
        Me.uc_txt_Conversion_of_debentures = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Conversion_of_debentures)
        Me.uc_txt_Conversion_of_loans = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Conversion_of_loans)
        Me.uc_txt_others3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_others3)
        Me.uc_txt_others2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_others2)
        Me.uc_txt_Prescribed1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Prescribed1)
        Me.uc_txt_Prescribed_mode1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Prescribed_mode1)
        Me.uc_txt_Amount_per_Security_of1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Amount_per_Security_of1)
        Me.uc_txt_Private_placement1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Private_placement1)
        Me.uc_txt_Employee_Share_Purchase1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Employee_Share_Purchase1)
        Me.uc_txt_Employee_Benefit_Scheme1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Employee_Benefit_Scheme1)
        Me.uc_txt_Conversion_of_warrants1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Conversion_of_warrants1)
        Me.uc_txt_Conversion_of_debentures1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Conversion_of_debentures1)
        Me.uc_txt_Conversion_of_loans1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Conversion_of_loans1)
        Me.uc_txt_others5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_others5)
        Me.uc_txt_others7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_others7)
        Me.uc_txt_others6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_others6)
        Me.uc_txt_Security2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Security2)
        Me.uc_txt_Prescribed_mode2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Prescribed_mode2)
        Me.uc_txt_Amount_per_Security_of2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Amount_per_Security_of2)
        Me.Uc_txt_Prescribed_mode3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Uc_txt_Prescribed_mode3)
        Me.uc_txt_Amount_per_Security_of3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Amount_per_Security_of3)
        Me.uc_txt_Private_placement2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Private_placement2)
        Me.uc_txt_Employee_Share_Purchase2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Employee_Share_Purchase2)
        Me.uc_txt_Employee_Benefit_Scheme2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Employee_Benefit_Scheme2)
        Me.uc_txt_Conversion_of_debentures2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Conversion_of_debentures2)
        Me.uc_txt_Conversion_of_loans2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_Conversion_of_loans2)
        Me.uc_txt_others8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_others8)
        Me.uc_txt_others10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.uc_txt_others10)
        Me.txt_No_Type1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_No_Type1)
        Me.txt_No_Type2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_No_Type2)
        Me.txt_No_Type3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_No_Type3)
        Me.txt_Total_Value = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Total_Value)
        Me.txt_Preference_PerShare = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Preference_PerShare)
        Me.rbtn_PrefShare = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rbtn_PrefShare)
        Me.txt_No_OfSecuritiesNoncumm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_No_OfSecuritiesNoncumm)
        Me.txt_Per_ShareCapitalNoncumm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Per_ShareCapitalNoncumm)
        Me.txt_Per_PremiumNoncumm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Per_PremiumNoncumm)
        Me.txt_Per_ShareCapitalCumm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Per_ShareCapitalCumm)
        Me.txt_Per_PremiumCumm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Per_PremiumCumm)
        Me.txt_Per_excessRedeemOrdinary = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Per_excessRedeemOrdinary)
        Me.txt_Per_excessRedeemPreference = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Per_excessRedeemPreference)
        Me.txt_ShareCapitalNoncumm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ShareCapitalNoncumm)
        Me.rbtn_normalshare = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rbtn_normalshare)
        Me.txt_PremiumNoncumm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PremiumNoncumm)
        Me.txt_ShareCapitalCumm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ShareCapitalCumm)
        Me.txt_PremiumCumm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PremiumCumm)
        Me.txt_excessRedeemOrdinary = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_excessRedeemOrdinary)
        Me.txt_excessRedeemPreference = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_excessRedeemPreference)
        Me.txt_Per_Excess = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Per_Excess)
        Me.__n76041893ded822cad95e7825 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n76041893ded822cad95e7825)
        Me.__n70e34c863b2cd26829ca7eaf = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n70e34c863b2cd26829ca7eaf)
        Me.__n434437dd2e551013d4d24b6c = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n434437dd2e551013d4d24b6c)
        Me.__nf038decc242e73ab95e6a7bc = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nf038decc242e73ab95e6a7bc)
        Me.__n690ba5b8a42559f61d848e99 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n690ba5b8a42559f61d848e99)
        Me.__ne707bb0255363ce4af4d59c8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__ne707bb0255363ce4af4d59c8)
        Me.__n19d2caac5b173e21e7f0e6a7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n19d2caac5b173e21e7f0e6a7)
        Me.__n5c6037e17112ad2502ced33a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n5c6037e17112ad2502ced33a)
        Me.__nf9535535516e208e35e9c0e7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nf9535535516e208e35e9c0e7)
        Me.__n4a64a107f0cb32536e5bce6c = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n4a64a107f0cb32536e5bce6c)
        Me.__nb0dc5c381a7c21a3fa9fdc2b = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nb0dc5c381a7c21a3fa9fdc2b)
        Me.__nc8375c97ff4de7ffd388c9d4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nc8375c97ff4de7ffd388c9d4)
        Me.__nd26b715881de3752c4e857a1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nd26b715881de3752c4e857a1)
        Me.__n7a53cc5deb60512f3dacacc7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n7a53cc5deb60512f3dacacc7)
        Me.__n2d88972e9536ba54deed37db = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n2d88972e9536ba54deed37db)
        Me.__nba3f41a0f9a89d07b7bfb26e = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nba3f41a0f9a89d07b7bfb26e)
        Me.__n3d73c0c831c942c1996ca667 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n3d73c0c831c942c1996ca667)
        Me.__nf5ced90fd1be73a76a863237 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nf5ced90fd1be73a76a863237)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents uc_txt_Amount_per_Security_of As WebControl.WebTextBox
    Friend WithEvents uc_txt_allottees As WebControl.WebTextBox
    Friend WithEvents uc_txt_others1 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Prescribed_mode10 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Conversion_of_warrants2 As WebControl.WebTextBox
    Friend WithEvents uc_txt_others29 As WebControl.WebTextBox
    Friend WithEvents __n88a570240d07fd1ed883b7b9 As WebControl.WebTextBox
    Friend WithEvents __n5ef358b2b0d9ec7733f53e68 As WebControl.WebTextBox
    Friend WithEvents __nae592fea7a46588094901044 As WebControl.WebTextBox
    Friend WithEvents __n421dd6c30feb9149b349ae67 As WebControl.WebTextBox
    Friend WithEvents __n57a811f1ed181bb2fd2786c1 As WebControl.WebTextBox
    Friend WithEvents __ne52a17ac92fe77c8d553d5a4 As WebControl.WebTextBox
    Friend WithEvents __nf25a3ecbac0116fdbb747757 As WebControl.WebTextBox
    Friend WithEvents __n332078622e9d44ebffd2e1df As WebControl.WebTextBox
    Friend WithEvents __na8d5dd63fba471ebcb1f3e8f As WebControl.WebTextBox
    Friend WithEvents __n988af319139bfea146ca2abd As WebControl.WebTextBox
    Friend WithEvents __n62c5e5f8411632eb7f39af42 As WebControl.WebTextBox
    Friend WithEvents __n75046585de3d1d05fdf793a3 As WebControl.WebTextBox
    Friend WithEvents __n742ef2bb209e9ea73760a276 As WebControl.WebTextBox
    Friend WithEvents __n8655173af1ec080de2dae0c6 As WebControl.WebTextBox
    Friend WithEvents __nbd3dd7a61e34584edd374ac1 As WebControl.WebTextBox
    Friend WithEvents __n873003201bf934ec46e1bb3e As WebControl.WebTextBox
    Friend WithEvents __nffd2b38b328fe2e10d03587f As WebControl.WebTextBox
    Friend WithEvents __ne8546cc76760ca144478fd5a As WebControl.WebTextBox
    Friend WithEvents txt_i_DATE As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_xv_PaidDateOth As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_iii6_PanAfter As WebControl.WebTextBox
    Friend WithEvents txt_iv_Category As WebControl.WebTextBox
    Friend WithEvents txt_iv_Name As WebControl.WebTextBox
    Friend WithEvents txt_iv_PanAfter As WebControl.WebTextBox
    Friend WithEvents txt_iv_PanOReg As WebControl.WebTextBox
    Friend WithEvents txt_iv_PanSR21 As WebControl.WebTextBox
    Friend WithEvents txt_xv_PanOth As WebControl.WebTextBox
    Friend WithEvents txt_xv_Category As WebControl.WebTextBox
    Friend WithEvents txt_xv_Name As WebControl.WebTextBox
    Friend WithEvents txt_xvii_PanOReg As WebControl.WebTextBox
    Friend WithEvents txt_xvii_PanAfter As WebControl.WebTextBox
    Friend WithEvents txt_xvii_Category As WebControl.WebTextBox
    Friend WithEvents txtBSR43A_7 As WebControl.WebTextBox
    Friend WithEvents txtBSR43A_12 As WebControl.WebTextBox
    Friend WithEvents txtBSR43A_10 As WebControl.WebTextBox
    Friend WithEvents txtBSR43A_11 As WebControl.WebTextBox
    Friend WithEvents txtBSR43A_2 As WebControl.WebTextBox
    Friend WithEvents txtBSR43A_14 As WebControl.WebTextBox
    Friend WithEvents txtBSR43A_13 As WebControl.WebTextBox
    Friend WithEvents txtBSR43A_15 As WebControl.WebTextBox
    Friend WithEvents txtBSR43A_4 As WebControl.WebTextBox
    Friend WithEvents rbutBSR43B_Yes As WebControl.WebCheckBox
    Friend WithEvents txtBSR43B_1 As WebControl.WebTextBox
    Friend WithEvents txtBSR43B_7 As WebControl.WebTextBox
    Friend WithEvents txtBSR43B_8 As WebControl.WebTextBox
    Friend WithEvents txtBSR43B_2 As WebControl.WebTextBox
    Friend WithEvents txtBSR43B_3 As WebControl.WebTextBox
    Friend WithEvents txtBSR43B_6 As WebControl.WebTextBox
    Friend WithEvents txtBSR43B_5 As WebControl.WebTextBox
    Friend WithEvents txtBSR43B_4 As WebControl.WebTextBox
    Friend WithEvents CalBSR41_From As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtBSR43B_9 As WebControl.WebTextBox
    Friend WithEvents txtBSR43B_10 As WebControl.WebTextBox
    Friend WithEvents txtBSR43B_11 As WebControl.WebTextBox
    Friend WithEvents txtBSR43B_12 As WebControl.WebTextBox
    Friend WithEvents rbutBSR43C_Yes As WebControl.WebCheckBox
    Friend WithEvents txtBSR43D_4 As WebControl.WebTextBox
    Friend WithEvents txtBSR43D_10 As WebControl.WebTextBox
    Friend WithEvents txtBSR43D_11 As WebControl.WebTextBox
    Friend WithEvents txtBSR43D_6 As WebControl.WebTextBox
    Friend WithEvents txtBSR43D_8 As WebControl.WebTextBox
    Friend WithEvents txtBSR43D_5 As WebControl.WebTextBox
    Friend WithEvents txtBSR43D_9 As WebControl.WebTextBox
    Friend WithEvents txtBSR43D_7 As WebControl.WebTextBox
    Friend WithEvents txtBSR43D_1 As WebControl.WebTextBox
    Friend WithEvents txtBSR43D_2 As WebControl.WebTextBox
    Friend WithEvents txtBSR43D_3 As WebControl.WebTextBox
    Friend WithEvents txtBSR43D_12 As WebControl.WebTextBox
    Friend WithEvents CalBSR42_To As System.Windows.Forms.DateTimePicker
    Friend WithEvents rbutBSR43D_Yes As WebControl.WebCheckBox
    Friend WithEvents txtSRS64_8 As WebControl.WebTextBox
    Friend WithEvents txtSRS64_10 As WebControl.WebTextBox
    Friend WithEvents txtSRS64_11 As WebControl.WebTextBox
    Friend WithEvents txtSRS64_2 As WebControl.WebTextBox
    Friend WithEvents txtSRS64_3 As WebControl.WebTextBox
    Friend WithEvents txtSRS64_6 As WebControl.WebTextBox
    Friend WithEvents txtSRS64_5 As WebControl.WebTextBox
    Friend WithEvents txtSRS64_1 As WebControl.WebTextBox
    Friend WithEvents txtSRS64_4 As WebControl.WebTextBox
    Friend WithEvents txtSRS64_9 As WebControl.WebTextBox
    Friend WithEvents txtSRS64_7 As WebControl.WebTextBox
    Friend WithEvents txtSRS64_12 As WebControl.WebTextBox
    Friend WithEvents rbutBSR43A_Yes As WebControl.WebCheckBox
    Friend WithEvents txtBSR43A_1 As WebControl.WebTextBox
    Friend WithEvents txtBSR43A_9 As WebControl.WebTextBox
    Friend WithEvents txtBSR43A_8 As WebControl.WebTextBox
    Friend WithEvents txt_issueCostAdvtPublicity_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_issueCostUnderwriters_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_issueCostStampDuty_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_issueCostMntrgAgencyFees_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_issueCostTotal_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_estmdIssueCost_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_netProcsForStmtOfChngInEquity_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_custodianID_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_lastNamePIN1_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_firstMiddleNameInt1_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_citizenshipInt1_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_holdersSrno_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_holdersUID2_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_paidUpOnEach2_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_feesPayableOnEach2_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_from_SRNs_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_netAmountDue2_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_issueCostBrokerage2_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_issueCostAdvtPublicity2_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_issueCostUnderwriters2_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_issueCostStampDuty2_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_issueCostMntrgAgencyFees2_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_issueCostOthers2_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_issueCostTotal2_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_estmdIssueCost2_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_netProcsForStmtOfChngInEquity2_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_lastNamePIN_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_firstMiddleNameInt_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_citizenshipInt_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_rateOfIssue_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_securitypremiumPerSecurity_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_noOfSecurities_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_nominalValueOfShares_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_premiumOnEachSecurity_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_totalAllotmntAmt1_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_totalAllotmntAmt2_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_securityPremiumAmt1_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_securityPremiumAmt2_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_classMultiple_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_totalValuePerShare_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_noOfSecurities3_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_calledUpPerShare_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_OthersValuePerShare_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_amountDueCallToday_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_securityPremiumPerShare_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_paidUpOnEach4_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_noOfSecurities4_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_classMultiple2_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_totalValuePerShare2_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_paidUpOnEach5_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents dtp_dosAllotment As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_dosAllotmentSec As System.Windows.Forms.DateTimePicker
    Friend WithEvents rdo_pdWholly_Form2_SecAllottedforCash As WebControl.WebRadioButton
    Friend WithEvents rdo_partlyCalled_Form2_SecAllottedForCash As WebControl.WebRadioButton
    Friend WithEvents rdo_calledAndPartPaid_Form2_SecAllottedForCash As WebControl.WebRadioButton
    Friend WithEvents rdo_CallsPaidInAdvance_Form2_SecAllottedForCash As WebControl.WebRadioButton
    Friend WithEvents txt_totalno_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_holdersSerialno_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_holdersUID_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_paidUpOnEach_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_amountFromSRNs_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_netAmountDue_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents txt_issueCostBrokerage_Form2_SecAllottedForCash As WebControl.WebTextBox
    Friend WithEvents uc_txt_others9 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Security1 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Prescribed10 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Amount_per_Security_of10 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Private_placement10 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Employee_Share_Purchase10 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Employee_Benefit_Scheme10 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Conversion_of_warrants10 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Conversion_of_debentures10 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Conversion_of_loans10 As WebControl.WebTextBox
    Friend WithEvents uc_txt_others31 As WebControl.WebTextBox
    Friend WithEvents uc_txt_others30 As WebControl.WebTextBox
    Friend WithEvents uc_dt_DealingDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents uc_dt_DateOfMeeting As System.Windows.Forms.DateTimePicker
    Friend WithEvents uc_txt_Particaulars_of_the_Statutory As WebControl.WebTextBox
    Friend WithEvents uc_rb_total As WebControl.WebCheckBox
    Friend WithEvents uc_rb_Partly As WebControl.WebCheckBox
    Friend WithEvents uc_rb_yes As WebControl.WebCheckBox
    Friend WithEvents uc_rb_No As WebControl.WebCheckBox
    Friend WithEvents uc_txt_Amount_On_Which_Stamp_Duty As WebControl.WebTextBox
    Friend WithEvents uc_txt_Stamp_Duty_Paid As WebControl.WebTextBox
    Friend WithEvents uc_txt_Assences1 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Of_allottees_who_have_signed1 As WebControl.WebTextBox
    Friend WithEvents uc_txt_US As WebControl.WebTextBox
    Friend WithEvents uc_txt_US1 As WebControl.WebTextBox
    Friend WithEvents uc_txt_allottees1 As WebControl.WebTextBox
    Friend WithEvents uc_txt_US2 As WebControl.WebTextBox
    Friend WithEvents uc_txt_allottees2 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Security As WebControl.WebTextBox
    Friend WithEvents uc_txt_Prescribed As WebControl.WebTextBox
    Friend WithEvents uc_txt_Prescribed_mode As WebControl.WebTextBox
    Friend WithEvents uc_txt_Private_placement As WebControl.WebTextBox
    Friend WithEvents uc_txt_Employee_Share_Purchase As WebControl.WebTextBox
    Friend WithEvents uc_txt_Employee_Benefit_Scheme As WebControl.WebTextBox
    Friend WithEvents uc_txt_Employee_Stock_Option_Scheme As WebControl.WebTextBox
    Friend WithEvents uc_txt_Conversion_of_warrants As WebControl.WebTextBox
    Friend WithEvents uc_txt_Conversion_of_debentures As WebControl.WebTextBox
    Friend WithEvents uc_txt_Conversion_of_loans As WebControl.WebTextBox
    Friend WithEvents uc_txt_others3 As WebControl.WebTextBox
    Friend WithEvents uc_txt_others2 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Prescribed1 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Prescribed_mode1 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Amount_per_Security_of1 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Private_placement1 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Employee_Share_Purchase1 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Employee_Benefit_Scheme1 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Conversion_of_warrants1 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Conversion_of_debentures1 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Conversion_of_loans1 As WebControl.WebTextBox
    Friend WithEvents uc_txt_others5 As WebControl.WebTextBox
    Friend WithEvents uc_txt_others7 As WebControl.WebTextBox
    Friend WithEvents uc_txt_others6 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Security2 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Prescribed_mode2 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Amount_per_Security_of2 As WebControl.WebTextBox
    Friend WithEvents Uc_txt_Prescribed_mode3 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Amount_per_Security_of3 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Private_placement2 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Employee_Share_Purchase2 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Employee_Benefit_Scheme2 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Conversion_of_debentures2 As WebControl.WebTextBox
    Friend WithEvents uc_txt_Conversion_of_loans2 As WebControl.WebTextBox
    Friend WithEvents uc_txt_others8 As WebControl.WebTextBox
    Friend WithEvents uc_txt_others10 As WebControl.WebTextBox
    Friend WithEvents txt_No_Type1 As WebControl.WebTextBox
    Friend WithEvents txt_No_Type2 As WebControl.WebTextBox
    Friend WithEvents txt_No_Type3 As WebControl.WebTextBox
    Friend WithEvents txt_Total_Value As WebControl.WebTextBox
    Friend WithEvents txt_Preference_PerShare As WebControl.WebTextBox
    Friend WithEvents rbtn_PrefShare As WebControl.WebCheckBox
    Friend WithEvents txt_No_OfSecuritiesNoncumm As WebControl.WebTextBox
    Friend WithEvents txt_Per_ShareCapitalNoncumm As WebControl.WebTextBox
    Friend WithEvents txt_Per_PremiumNoncumm As WebControl.WebTextBox
    Friend WithEvents txt_Per_ShareCapitalCumm As WebControl.WebTextBox
    Friend WithEvents txt_Per_PremiumCumm As WebControl.WebTextBox
    Friend WithEvents txt_Per_excessRedeemOrdinary As WebControl.WebTextBox
    Friend WithEvents txt_Per_excessRedeemPreference As WebControl.WebTextBox
    Friend WithEvents txt_ShareCapitalNoncumm As WebControl.WebTextBox
    Friend WithEvents rbtn_normalshare As WebControl.WebCheckBox
    Friend WithEvents txt_PremiumNoncumm As WebControl.WebTextBox
    Friend WithEvents txt_ShareCapitalCumm As WebControl.WebTextBox
    Friend WithEvents txt_PremiumCumm As WebControl.WebTextBox
    Friend WithEvents txt_excessRedeemOrdinary As WebControl.WebTextBox
    Friend WithEvents txt_excessRedeemPreference As WebControl.WebTextBox
    Friend WithEvents txt_Per_Excess As WebControl.WebTextBox
    Friend WithEvents __n76041893ded822cad95e7825 As WebControl.WebTextBox
    Friend WithEvents __n70e34c863b2cd26829ca7eaf As WebControl.WebTextBox
    Friend WithEvents __n434437dd2e551013d4d24b6c As WebControl.WebTextBox
    Friend WithEvents __nf038decc242e73ab95e6a7bc As WebControl.WebTextBox
    Friend WithEvents __n690ba5b8a42559f61d848e99 As WebControl.WebTextBox
    Friend WithEvents __ne707bb0255363ce4af4d59c8 As WebControl.WebTextBox
    Friend WithEvents __n19d2caac5b173e21e7f0e6a7 As WebControl.WebTextBox
    Friend WithEvents __n5c6037e17112ad2502ced33a As WebControl.WebTextBox
    Friend WithEvents __nf9535535516e208e35e9c0e7 As WebControl.WebTextBox
    Friend WithEvents __n4a64a107f0cb32536e5bce6c As WebControl.WebTextBox
    Friend WithEvents __nb0dc5c381a7c21a3fa9fdc2b As WebControl.WebTextBox
    Friend WithEvents __nc8375c97ff4de7ffd388c9d4 As WebControl.WebTextBox
    Friend WithEvents __nd26b715881de3752c4e857a1 As WebControl.WebTextBox
    Friend WithEvents __n7a53cc5deb60512f3dacacc7 As WebControl.WebTextBox
    Friend WithEvents __n2d88972e9536ba54deed37db As WebControl.WebTextBox
    Friend WithEvents __nba3f41a0f9a89d07b7bfb26e As WebControl.WebTextBox
    Friend WithEvents __n3d73c0c831c942c1996ca667 As WebControl.WebTextBox
    Friend WithEvents __nf5ced90fd1be73a76a863237 As WebControl.WebTextBox
End Class
