Partial Class Frm_PrefanceShareCapital_MGT_7
    Inherits System.Windows.Forms.Form

    Friend WithEvents fav As UIComponents.GradientPanel
    Friend WithEvents faw As System.Windows.Forms.GroupBox
    Friend WithEvents fax As WebControl.WebTextBox
    Friend WithEvents fay As WebControl.WebTextBox
    Friend WithEvents faz As System.Windows.Forms.Label
    Friend WithEvents fba As System.Windows.Forms.Label
    Friend WithEvents fbb As System.Windows.Forms.Label
    Friend WithEvents fbc As System.Windows.Forms.Label
    Friend WithEvents fbd As System.Windows.Forms.Label
    Friend WithEvents fbe As System.Windows.Forms.Label
    Friend WithEvents fbf As System.Windows.Forms.Label
    Friend WithEvents fbg As System.Windows.Forms.Label
    Friend WithEvents fbh As WebControl.WebTextBox
    Friend WithEvents fbi As WebControl.WebTextBox
    Friend WithEvents fbj As WebControl.WebTextBox
    Friend WithEvents fbk As WebControl.WebTextBox
    Friend WithEvents fbl As System.Windows.Forms.Label
    Friend WithEvents fbm As WebControl.WebTextBox
    Friend WithEvents fbn As WebControl.WebTextBox
    Friend WithEvents fbo As WebControl.WebTextBox
    Friend WithEvents fbp As WebControl.WebTextBox
    Friend WithEvents fbq As System.Windows.Forms.Label
    Friend WithEvents fbr As WebControl.WebTextBox
    Friend WithEvents fbs As WebControl.WebTextBox
    Friend WithEvents fbt As WebControl.WebTextBox
    Friend WithEvents fbu As WebControl.WebTextBox
    Friend WithEvents fbv As System.Windows.Forms.Label
    Friend WithEvents fbw As WebControl.WebTextBox
    Friend WithEvents fbx As WebControl.WebTextBox
    Friend WithEvents fby As WebControl.WebTextBox
    Friend WithEvents fbz As WebControl.WebTextBox
    Friend WithEvents fca As System.Windows.Forms.Label
    Friend WithEvents fcb As WebControl.WebTextBox
    Friend WithEvents fcc As WebControl.WebTextBox
    Friend WithEvents fcd As WebControl.WebTextBox
    Friend WithEvents fce As WebControl.WebTextBox
    Friend WithEvents fcf As System.Windows.Forms.Label
    Friend WithEvents fcg As WebControl.WebTextBox
    Friend WithEvents fch As WebControl.WebTextBox
    Friend WithEvents fci As WebControl.WebTextBox
    Friend WithEvents fcj As WebControl.WebTextBox
    Friend WithEvents fck As System.Windows.Forms.Label
    Friend WithEvents fcl As WebControl.WebTextBox
    Friend WithEvents fcm As WebControl.WebTextBox
    Friend WithEvents fcn As WebControl.WebTextBox
    Friend WithEvents fco As WebControl.WebTextBox
    Friend WithEvents fcp As System.Windows.Forms.Label
    Friend WithEvents fcq As WebControl.WebTextBox
    Friend WithEvents fcr As WebControl.WebTextBox
    Friend WithEvents fcs As WebControl.WebTextBox
    Friend WithEvents fct As WebControl.WebTextBox
    Friend WithEvents fcu As System.Windows.Forms.Label
    Friend WithEvents fcv As WebControl.WebTextBox
    Friend WithEvents fcw As WebControl.WebTextBox
    Friend WithEvents fcx As WebControl.WebTextBox
    Friend WithEvents fcy As WebControl.WebTextBox
    Friend WithEvents fcz As System.Windows.Forms.Label
    Friend WithEvents fda As WebControl.WebTextBox
    Friend WithEvents fdb As WebControl.WebTextBox
    Friend WithEvents fdc As WebControl.WebTextBox
    Friend WithEvents fdd As System.Windows.Forms.Label
    Friend WithEvents fde As System.Windows.Forms.Label
    Friend WithEvents fdf As System.Windows.Forms.Label
    Friend WithEvents fdg As System.Windows.Forms.Label
    Friend WithEvents fdh As System.Windows.Forms.Label
    Friend WithEvents fdi As System.Windows.Forms.Label
    Friend WithEvents fdj As System.Windows.Forms.GroupBox
    Friend WithEvents fdk As System.Windows.Forms.Label
    Friend WithEvents fdl As WebControl.WebTextBox
    Friend WithEvents fdm As WebControl.WebTextBox
    Friend WithEvents fdn As WebControl.WebTextBox
    Friend WithEvents fdo As System.Windows.Forms.Label
    Friend WithEvents fdp As System.Windows.Forms.Label
    Friend WithEvents fdq As WebControl.WebTextBox
    Friend WithEvents fdr As WebControl.WebTextBox
    Friend WithEvents __nba3f41a0f9a89d07b7bfb26e As System.Windows.Forms.Button
    Friend WithEvents Txt_1A_CT_NumberOfShares As WebControl.WebTextBox
    Friend WithEvents Txt_1A_CT_NominalValuePerShare As WebControl.WebTextBox
    Friend WithEvents Txt_1A_IC_NumberOfShares As WebControl.WebTextBox
    Friend WithEvents Txt_1A_IC_NominalValuePerShare As WebControl.WebTextBox
    Friend WithEvents Txt_1A_SC_NumberOfShares As WebControl.WebTextBox
    Friend WithEvents Txt_1A_SC_NominalValuePerShare As WebControl.WebTextBox
    Friend WithEvents Txt_1A_PC_NumberOfShares As WebControl.WebTextBox
    Friend WithEvents Txt_1A_PC_NominalValuePerShare As WebControl.WebTextBox
    Friend WithEvents Txt_1A_IS_NumberOfShares As WebControl.WebTextBox
    Friend WithEvents Txt_INC1_NumberOfShares As WebControl.WebTextBox
    Friend WithEvents Text30 As WebControl.WebTextBox
    Friend WithEvents Text17 As WebControl.WebTextBox
    Friend WithEvents Text18 As WebControl.WebTextBox
    Friend WithEvents Text19 As WebControl.WebTextBox
    Friend WithEvents Text21 As WebControl.WebTextBox
    Friend WithEvents Text29 As WebControl.WebTextBox
    Friend WithEvents Text28 As WebControl.WebTextBox
    Friend WithEvents Text46 As WebControl.WebTextBox
    Friend WithEvents Text49 As WebControl.WebTextBox
    Friend WithEvents Text52 As WebControl.WebTextBox
    Friend WithEvents Text53 As WebControl.WebTextBox
    Friend WithEvents Text40 As WebControl.WebTextBox
    Friend WithEvents Text54 As WebControl.WebTextBox
    Friend WithEvents Text55 As WebControl.WebTextBox
    Friend WithEvents Text56 As WebControl.WebTextBox
    Friend WithEvents txtCumulative_pref_redeem_class_Preference1_1 As WebControl.WebTextBox
    Friend WithEvents txtCumulative_pref_redeem_class_Preference1_2 As WebControl.WebTextBox
    Friend WithEvents txtCumulative_pref_redeem_class_Preference1_3 As WebControl.WebTextBox
    Friend WithEvents txtCumulative_pref_redeem_class_Preference1_r_1 As WebControl.WebTextBox
    Friend WithEvents txtCumulative_pref_redeem_class_Preference1_r_2 As WebControl.WebTextBox
    Friend WithEvents txtCumulative_pref_redeem_class_Preference1_r_3 As WebControl.WebTextBox
    Friend WithEvents txtCumulative_pref_redeem_class_Preference1_r_4 As WebControl.WebTextBox
    Friend WithEvents cmdRefresh As System.Windows.Forms.Button
    Friend WithEvents bgw_DataLoad_Preference2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents txtAggregate_amount_ofSahres_1 As WebControl.WebTextBox
    Friend WithEvents txtAggregate_amount_ofSahres_r_1 As WebControl.WebTextBox
    Friend WithEvents txtAggregate_amount_ofSahres_2 As WebControl.WebTextBox
    Friend WithEvents txtAggregate_amount_ofSahres_3 As WebControl.WebTextBox
    Friend WithEvents txtAggregate_amount_ofSahres_r_2 As WebControl.WebTextBox
    Friend WithEvents txtAggregate_amount_ofSahres_r_3 As WebControl.WebTextBox
    Friend WithEvents txtAggregate_amount_ofSahres_r_4 As WebControl.WebTextBox
    Friend WithEvents cmdStocksplit As System.Windows.Forms.Button
    Friend WithEvents RadDeclaration As System.Windows.Forms.RadioButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.fav = New UIComponents.GradientPanel()
        Me.faw = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.faw)
        Me.fax = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fax)
        Me.fay = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fay)
        Me.faz = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.faz)
        Me.fba = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fba)
        Me.fbb = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fbb)
        Me.fbc = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fbc)
        Me.fbd = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fbd)
        Me.fbe = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fbe)
        Me.fbf = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fbf)
        Me.fbg = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fbg)
        Me.fbh = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fbh)
        Me.fbi = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fbi)
        Me.fbj = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fbj)
        Me.fbk = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fbk)
        Me.fbl = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fbl)
        Me.fbm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fbm)
        Me.fbn = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fbn)
        Me.fbo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fbo)
        Me.fbp = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fbp)
        Me.fbq = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fbq)
        Me.fbr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fbr)
        Me.fbs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fbs)
        Me.fbt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fbt)
        Me.fbu = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fbu)
        Me.fbv = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fbv)
        Me.fbw = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fbw)
        Me.fbx = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fbx)
        Me.fby = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fby)
        Me.fbz = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fbz)
        Me.fca = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fca)
        Me.fcb = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fcb)
        Me.fcc = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fcc)
        Me.fcd = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fcd)
        Me.fce = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fce)
        Me.fcf = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fcf)
        Me.fcg = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fcg)
        Me.fch = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fch)
        Me.fci = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fci)
        Me.fcj = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fcj)
        Me.fck = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fck)
        Me.fcl = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fcl)
        Me.fcm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fcm)
        Me.fcn = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fcn)
        Me.fco = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fco)
        Me.fcp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fcp)
        Me.fcq = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fcq)
        Me.fcr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fcr)
        Me.fcs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fcs)
        Me.fct = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fct)
        Me.fcu = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fcu)
        Me.fcv = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fcv)
        Me.fcw = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fcw)
        Me.fcx = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fcx)
        Me.fcy = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fcy)
        Me.fcz = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fcz)
        Me.fda = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fda)
        Me.fdb = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fdb)
        Me.fdc = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fdc)
        Me.fdd = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fdd)
        Me.fde = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fde)
        Me.fdf = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fdf)
        Me.fdg = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fdg)
        Me.fdh = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fdh)
        Me.fdi = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fdi)
        Me.fdj = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.fdj)
        Me.fdk = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fdk)
        Me.fdl = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fdl)
        Me.fdm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fdm)
        Me.fdn = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fdn)
        Me.fdo = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fdo)
        Me.fdp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.fdp)
        Me.fdq = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fdq)
        Me.fdr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.fdr)
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox4)
        Me.Txt_other2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_other2)
        Me.Txt_otherSpecify = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_otherSpecify)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label21)
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label22)
        Me.lbl_Oth_Speci = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Oth_Speci)
        Me.Txt_Num_Share10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Num_Share10)
        Me.Txt_tot_prm19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prm19)
        Me.Txt_TotNom_amt10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotNom_amt10)
        Me.Txt_Tot_paid10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Tot_paid10)
        Me.lbl_redu = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_redu)
        Me.Txt_Num_Share9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Num_Share9)
        Me.Txt_tot_prm18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prm18)
        Me.Txt_TotNom_amt9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotNom_amt9)
        Me.Txt_Tot_paid9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Tot_paid9)
        Me.lbl_SharesFo = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SharesFo)
        Me.Txt_Num_Share8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Num_Share8)
        Me.Txt_tot_prm17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prm17)
        Me.Txt_TotNom_amt8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotNom_amt8)
        Me.Txt_Tot_paid8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Tot_paid8)
        Me.lbl_Redem = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Redem)
        Me.Txt_Num_Share7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Num_Share7)
        Me.Txt_tot_prm16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prm16)
        Me.Txt_TotNom_amt7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotNom_amt7)
        Me.Txt_Tot_paid7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Tot_paid7)
        Me.lbl_Derase = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Derase)
        Me.Txt_Num_Share6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Num_Share6)
        Me.Txt_tot_prm15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prm15)
        Me.Txt_TotNom_amt6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotNom_amt6)
        Me.Txt_Tot_paid6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Tot_paid6)
        Me.lbl_oth_Specify = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_oth_Specify)
        Me.Txt_Num_Share5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Num_Share5)
        Me.Txt_tot_prm14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prm14)
        Me.Txt_TotNom_amt5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotNom_amt5)
        Me.Txt_Tot_paid5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Tot_paid5)
        Me.lbl_ReIssue = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ReIssue)
        Me.Txt_Num_Share4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Num_Share4)
        Me.Txt_tot_prm3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prm3)
        Me.Txt_TotNom_amt4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotNom_amt4)
        Me.Txt_Tot_paid4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Tot_paid4)
        Me.lbl_Issu_Sharew = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Issu_Sharew)
        Me.Txt_Num_Share3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Num_Share3)
        Me.Txt_tot_prm2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prm2)
        Me.Txt_TotNom_amt3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotNom_amt3)
        Me.Txt_Tot_paid3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Tot_paid3)
        Me.lbl_Incaresr = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Incaresr)
        Me.Txt_Num_Share2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Num_Share2)
        Me.Txt_tot_prm1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prm1)
        Me.Txt_TotNom_amt2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotNom_amt2)
        Me.Txt_Tot_paid2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Tot_paid2)
        Me.lbl_PreAt_beg = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PreAt_beg)
        Me.Txt_Num_Share1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Num_Share1)
        Me.Txt_TotNom_amt1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotNom_amt1)
        Me.Txt_Tot_paid1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Tot_paid1)
        Me.lbl_Tot_Prem = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Tot_Prem)
        Me.lbl__Tot_paid = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl__Tot_paid)
        Me.lbl_Tot_Amt = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Tot_Amt)
        Me.lbl_Num_Shar = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Num_Shar)
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label58)
        Me.lbl_Classname = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Classname)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.lbl_facevalue = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_facevalue)
        Me.Txt_FaceValue1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_FaceValue1)
        Me.Txt_FaceValue2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_FaceValue2)
        Me.Txt_FaceValue3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_FaceValue3)
        Me.Lbl_Eqt_Share = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Lbl_Eqt_Share)
        Me.lbl_PaidUp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PaidUp)
        Me.txt_Eqt_Auth1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Eqt_Auth1)
        Me.Txt_Eqt_paid3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Eqt_paid3)
        Me.txt_Eqt_Auth2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Eqt_Auth2)
        Me.Txt_Eqt_paid2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Eqt_paid2)
        Me.lbl_Nom_value = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Nom_value)
        Me.Txt_Eqt_paid1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Eqt_paid1)
        Me.txt_Eqt_Auth3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Eqt_Auth3)
        Me.lbl_sub_cap = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_sub_cap)
        Me.Lbl_total_val = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Lbl_total_val)
        Me.lbl_Issued_cap = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Issued_cap)
        Me.Txt_Issu_Cap1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Issu_Cap1)
        Me.Lbl_Auth_cap = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Lbl_Auth_cap)
        Me.Txt_Issu_Cap2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Issu_Cap2)
        Me.Txt_sub_cap3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_sub_cap3)
        Me.Txt_Issu_Cap3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Issu_Cap3)
        Me.Txt_sub_cap2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_sub_cap2)
        Me.Txt_sub_cap1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_sub_cap1)
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.lbl_atendyear = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_atendyear)
        Me.Txt_endofYear3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_endofYear3)
        Me.txt_endofYear2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_endofYear2)
        Me.Txt_endofyear = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_endofyear)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox3)
        Me.btn_Add = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Add)
        Me.rbn_no = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rbn_no)
        Me.rbn_yes = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rbn_yes)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox2)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.txt_noshrbefor = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_noshrbefor)
        Me.txt_facevalsplitbefor = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_facevalsplitbefor)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.txt_noshrafter = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_noshrafter)
        Me.txt_facevaluesplitshrafter = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_facevaluesplitshrafter)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.__nba3f41a0f9a89d07b7bfb26e = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__nba3f41a0f9a89d07b7bfb26e)
        Me.Txt_1A_CT_NumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1A_CT_NumberOfShares)
        Me.Txt_1A_CT_NominalValuePerShare = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1A_CT_NominalValuePerShare)
        Me.Txt_1A_IC_NumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1A_IC_NumberOfShares)
        Me.Txt_1A_IC_NominalValuePerShare = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1A_IC_NominalValuePerShare)
        Me.Txt_1A_SC_NumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1A_SC_NumberOfShares)
        Me.Txt_1A_SC_NominalValuePerShare = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1A_SC_NominalValuePerShare)
        Me.Txt_1A_PC_NumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1A_PC_NumberOfShares)
        Me.Txt_1A_PC_NominalValuePerShare = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1A_PC_NominalValuePerShare)
        Me.Txt_1A_IS_NumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1A_IS_NumberOfShares)
        Me.Txt_INC1_NumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_INC1_NumberOfShares)
        Me.Text30 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text30)
        Me.Text17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text17)
        Me.Text18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text18)
        Me.Text19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text19)
        Me.Text21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text21)
        Me.Text29 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text29)
        Me.Text28 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text28)
        Me.Text46 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text46)
        Me.Text49 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text49)
        Me.Text52 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text52)
        Me.Text53 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text53)
        Me.Text40 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text40)
        Me.Text54 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text54)
        Me.Text55 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text55)
        Me.Text56 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text56)
        Me.txtCumulative_pref_redeem_class_Preference1_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCumulative_pref_redeem_class_Preference1_1)
        Me.txtCumulative_pref_redeem_class_Preference1_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCumulative_pref_redeem_class_Preference1_2)
        Me.txtCumulative_pref_redeem_class_Preference1_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCumulative_pref_redeem_class_Preference1_3)
        Me.txtCumulative_pref_redeem_class_Preference1_r_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCumulative_pref_redeem_class_Preference1_r_1)
        Me.txtCumulative_pref_redeem_class_Preference1_r_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCumulative_pref_redeem_class_Preference1_r_2)
        Me.txtCumulative_pref_redeem_class_Preference1_r_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCumulative_pref_redeem_class_Preference1_r_3)
        Me.txtCumulative_pref_redeem_class_Preference1_r_4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCumulative_pref_redeem_class_Preference1_r_4)
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdRefresh)
        Me.bgw_DataLoad_Preference2 = New System.ComponentModel.BackgroundWorker()
        Me.txtAggregate_amount_ofSahres_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAggregate_amount_ofSahres_1)
        Me.txtAggregate_amount_ofSahres_r_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAggregate_amount_ofSahres_r_1)
        Me.txtAggregate_amount_ofSahres_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAggregate_amount_ofSahres_2)
        Me.txtAggregate_amount_ofSahres_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAggregate_amount_ofSahres_3)
        Me.txtAggregate_amount_ofSahres_r_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAggregate_amount_ofSahres_r_2)
        Me.txtAggregate_amount_ofSahres_r_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAggregate_amount_ofSahres_r_3)
        Me.txtAggregate_amount_ofSahres_r_4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAggregate_amount_ofSahres_r_4)
        Me.cmdStocksplit = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdStocksplit)
        Me.RadDeclaration = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadDeclaration)
        Me.ResumeLayout(False)
    End Sub
End Class
