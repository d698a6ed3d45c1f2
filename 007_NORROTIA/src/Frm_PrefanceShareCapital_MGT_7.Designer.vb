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
        Me.__n2d88972e9536ba54deed37db = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n2d88972e9536ba54deed37db)
        Me.__n332078622e9d44ebffd2e1df = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n332078622e9d44ebffd2e1df)
        Me.__n3d73c0c831c942c1996ca667 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n3d73c0c831c942c1996ca667)
        Me.__nbd6e29718aa3b7dd0d1df56c = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nbd6e29718aa3b7dd0d1df56c)
        Me.__n57a811f1ed181bb2fd2786c1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n57a811f1ed181bb2fd2786c1)
        Me.__nd26b715881de3752c4e857a1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nd26b715881de3752c4e857a1)
        Me.__nad406961a6518e07ac4e4003 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nad406961a6518e07ac4e4003)
        Me.__n7c2f2290b282a9630f38a244 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n7c2f2290b282a9630f38a244)
        Me.__n36a9e7f1c95b82ffb99743e0 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n36a9e7f1c95b82ffb99743e0)
        Me.__n77adfc95029e73b173f60e55 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n77adfc95029e73b173f60e55)
        Me.__n7cb7c4547cf2653590d7a9ac = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n7cb7c4547cf2653590d7a9ac)
        Me.__n4a64a107f0cb32536e5bce6c = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n4a64a107f0cb32536e5bce6c)
        Me.__nef6cbd2161eaea7943ce8693 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nef6cbd2161eaea7943ce8693)
        Me.__n556fc67dccaa745d4770d698 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n556fc67dccaa745d4770d698)
        Me.__n9eefa461c6e7babd740914c9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n9eefa461c6e7babd740914c9)
        Me.__na7f9045547466ec8dd4ae6db = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__na7f9045547466ec8dd4ae6db)
        Me.__nc3cc23dd4a7202e19f344b6a = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nc3cc23dd4a7202e19f344b6a)
        Me.__n62c5e5f8411632eb7f39af42 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n62c5e5f8411632eb7f39af42)
        Me.__n873003201bf934ec46e1bb3e = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n873003201bf934ec46e1bb3e)
        Me.__n19d2caac5b173e21e7f0e6a7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n19d2caac5b173e21e7f0e6a7)
        Me.__n690ba5b8a42559f61d848e99 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n690ba5b8a42559f61d848e99)
        Me.__ne707bb0255363ce4af4d59c8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__ne707bb0255363ce4af4d59c8)
        Me.__n3da5c199770b6698291ece54 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n3da5c199770b6698291ece54)
        Me.__n34d9ef9208d1b26bc3c7c614 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n34d9ef9208d1b26bc3c7c614)
        Me.__n4a095b18e3bbcbddb68389e0 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n4a095b18e3bbcbddb68389e0)
        Me.__n951a5261ad98036aba4de65a = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n951a5261ad98036aba4de65a)
        Me.__n6d2bae4fd9f6892ec95bdbc8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n6d2bae4fd9f6892ec95bdbc8)
        Me.__n330f727f4b59150983aa6292 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n330f727f4b59150983aa6292)
        Me.__n88a570240d07fd1ed883b7b9 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n88a570240d07fd1ed883b7b9)
        Me.__n067dba1d4cb3765f24fcd163 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n067dba1d4cb3765f24fcd163)
        Me.__n434437dd2e551013d4d24b6c = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n434437dd2e551013d4d24b6c)
        Me.__nf5ced90fd1be73a76a863237 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nf5ced90fd1be73a76a863237)
        Me.__n3ff9292ba5f21031dff50cc2 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n3ff9292ba5f21031dff50cc2)
        Me.__n14016934aaeb3931346dc771 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n14016934aaeb3931346dc771)
        Me.__n907fc8ee5625eb4ce539e155 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n907fc8ee5625eb4ce539e155)
        Me.__nf25a3ecbac0116fdbb747757 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nf25a3ecbac0116fdbb747757)
        Me.__n0cbe2530826620a35c083d1e = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n0cbe2530826620a35c083d1e)
        Me.__nf038decc242e73ab95e6a7bc = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nf038decc242e73ab95e6a7bc)
        Me.__n2d37035d29adb13da1bc43a5 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n2d37035d29adb13da1bc43a5)
        Me.__nae592fea7a46588094901044 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nae592fea7a46588094901044)
        Me.__n5ef358b2b0d9ec7733f53e68 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n5ef358b2b0d9ec7733f53e68)
        Me.__nbd3dd7a61e34584edd374ac1 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nbd3dd7a61e34584edd374ac1)
        Me.__nc8375c97ff4de7ffd388c9d4 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nc8375c97ff4de7ffd388c9d4)
        Me.__na352b1a99ea9f8e7a2db9014 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__na352b1a99ea9f8e7a2db9014)
        Me.__ndf5a59a3fc11519aaa5e9566 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__ndf5a59a3fc11519aaa5e9566)
        Me.__n5c6037e17112ad2502ced33a = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n5c6037e17112ad2502ced33a)
        Me.__ne8546cc76760ca144478fd5a = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__ne8546cc76760ca144478fd5a)
        Me.__ne52d9c508c502347344d8c07 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__ne52d9c508c502347344d8c07)
        Me.__nf94d7226f46fe9ddfec9f135 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nf94d7226f46fe9ddfec9f135)
        Me.__na12871fee210fb8619291eae = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__na12871fee210fb8619291eae)
        Me.__nbd4fc42a21f1f860a1030e6e = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nbd4fc42a21f1f860a1030e6e)
        Me.__n8f11b05da785e43e713d0377 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n8f11b05da785e43e713d0377)
        Me.__nf299791cddd3d6664f667084 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nf299791cddd3d6664f667084)
        Me.__n9d1e0e2d9459d06523ad13e2 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n9d1e0e2d9459d06523ad13e2)
        Me.__n084fed08b978af4d7d196a74 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n084fed08b978af4d7d196a74)
        Me.__n730cf5cef8fe9097fe1f450c = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n730cf5cef8fe9097fe1f450c)
        Me.__ndffc5883aeb580c84ea339b2 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__ndffc5883aeb580c84ea339b2)
        Me.__na8b1b4fe0930de4baff9b552 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__na8b1b4fe0930de4baff9b552)
        Me.__nd2b626dae0c97499d0cc2bdc = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nd2b626dae0c97499d0cc2bdc)
        Me.__n7a53cc5deb60512f3dacacc7 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n7a53cc5deb60512f3dacacc7)
        Me.__nd4ea3fc5537ce615543ea44f = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nd4ea3fc5537ce615543ea44f)
        Me.__n9652595f37edd08c51dfa265 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n9652595f37edd08c51dfa265)
        Me.__n68aa2e2ee5dff96e3355e6c7 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n68aa2e2ee5dff96e3355e6c7)
        Me.__n83891d7fe85c33e52c8b4e58 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n83891d7fe85c33e52c8b4e58)
        Me.__ndc0e9c3658a1a3ed1ec94274 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__ndc0e9c3658a1a3ed1ec94274)
        Me.__nddc33e37775dda87f02e504e = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nddc33e37775dda87f02e504e)
        Me.__n8d7f7d4d96368539325e532f = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n8d7f7d4d96368539325e532f)
        Me.__n75046585de3d1d05fdf793a3 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n75046585de3d1d05fdf793a3)
        Me.__n76041893ded822cad95e7825 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n76041893ded822cad95e7825)
        Me.__nf9535535516e208e35e9c0e7 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nf9535535516e208e35e9c0e7)
        Me.__nb7586d310e5efb1b7d10a917 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nb7586d310e5efb1b7d10a917)
        Me.__nffe679bb831c95b67dc17819 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nffe679bb831c95b67dc17819)
        Me.__n58f7b0780592032e4d8602a3 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n58f7b0780592032e4d8602a3)
        Me.__n2f0fd1e89b8de1d57292742e = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n2f0fd1e89b8de1d57292742e)
        Me.__nc555eab45d08845ae9f10d45 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nc555eab45d08845ae9f10d45)
        Me.__n4e354948009000152409650b = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n4e354948009000152409650b)
        Me.__necabcf9456f655b8133caeb0 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__necabcf9456f655b8133caeb0)
        Me.__n988af319139bfea146ca2abd = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n988af319139bfea146ca2abd)
        Me.__n70e34c863b2cd26829ca7eaf = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n70e34c863b2cd26829ca7eaf)
        Me.__n50cff72c8e550546d661ec23 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n50cff72c8e550546d661ec23)
        Me.__n1f18d650d205d71d934c3646 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n1f18d650d205d71d934c3646)
        Me.__n452ba1ddef80246c48be7690 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n452ba1ddef80246c48be7690)
        Me.__nab897fbdedfa502b2d839b6a = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nab897fbdedfa502b2d839b6a)
        Me.__n4d7b3ef7300acf70c892d832 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n4d7b3ef7300acf70c892d832)
        Me.__nffd2b38b328fe2e10d03587f = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nffd2b38b328fe2e10d03587f)
        Me.__ne52a17ac92fe77c8d553d5a4 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__ne52a17ac92fe77c8d553d5a4)
        Me.__n742ef2bb209e9ea73760a276 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n742ef2bb209e9ea73760a276)
        Me.__nf0f639189843668f480629df = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.__nf0f639189843668f480629df)
        Me.__n0c5490ca2f6d61c2d410e790 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.__n0c5490ca2f6d61c2d410e790)
        Me.__n05565904fe65aa6c49626e54 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n05565904fe65aa6c49626e54)
        Me.__n2aebe12132ddb192f4a5160f = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n2aebe12132ddb192f4a5160f)
        Me.__naa885d1d2fc9879a4af1d726 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__naa885d1d2fc9879a4af1d726)
        Me.__n14c85afd45ee6028313acea4 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n14c85afd45ee6028313acea4)
        Me.txt_ClassName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ClassName)
        Me.Pnl_Decrease_Others = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Pnl_Decrease_Others)
        Me.Col_Breakup_TotalPaidupAmount = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Col_Breakup_TotalPaidupAmount)
        Me.Pnl_IncreaseDuringYear = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Pnl_IncreaseDuringYear)
        Me.Col_Breakup_TotalPremium = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Col_Breakup_TotalPremium)
        Me.Pnl_Increase_Issues = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Pnl_Increase_Issues)
        Me.Pnl_Increase_Reissue = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Pnl_Increase_Reissue)
        Me.Pnl_Increase_Others = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Pnl_Increase_Others)
        Me.Pnl_DecreaseDuringYear = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Pnl_DecreaseDuringYear)
        Me.Pnl_Decrease_Redemption = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Pnl_Decrease_Redemption)
        Me.Pnl_Decrease_Forfeited = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Pnl_Decrease_Forfeited)
        Me.Pnl_Decrease_Reduction = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Pnl_Decrease_Reduction)
        Me.Txt_EY_NumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_EY_NumberOfShares)
        Me.Pnl_EndOfYear = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Pnl_EndOfYear)
        Me.Col_Breakup_NumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Col_Breakup_NumberOfShares)
        Me.Col_Breakup_TotalNominalAmount = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Col_Breakup_TotalNominalAmount)
        Me.Pnl_TND_Officer = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Pnl_TND_Officer)
        Me.Rdb_TND_Officer_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.Rdb_TND_Officer_Yes)
        Me.Rdb_TND_Officer_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.Rdb_TND_Officer_No)
        Me.Txt_TND_Before_NumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TND_Before_NumberOfShares)
        Me.Pnl_TND_Before = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Pnl_TND_Before)
        Me.Col_TND_NumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Col_TND_NumberOfShares)
        Me.Col_TND_FaceValue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Col_TND_FaceValue)
        Me.Txt_TND_Before_FaceValue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TND_Before_FaceValue)
        Me.Txt_TND_After_NumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TND_After_NumberOfShares)
        Me.Pnl_TND_After = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Pnl_TND_After)
        Me.Txt_TND_After_FaceValue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TND_After_FaceValue)
        Me.Txt_1A_CT_AmountPerShare = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1A_CT_AmountPerShare)
        Me.Txt_1A_IC_AmountPerShare = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1A_IC_AmountPerShare)
        Me.Txt_1A_SC_AmountPerShare = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1A_SC_AmountPerShare)
        Me.Txt_1A_PC_AmountPerShare = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1A_PC_AmountPerShare)
        Me.Txt_1A_IS_NominalValuePerShare = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1A_IS_NominalValuePerShare)
        Me.Txt_1A_IS_AmountPerShare = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1A_IS_AmountPerShare)
        Me.Txt_INC3_NumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_INC3_NumberOfShares)
        Me.Txt_INC2_NumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_INC2_NumberOfShares)
        Me.Txt_INC_NumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_INC_NumberOfShares)
        Me.Txt_DEC1_NumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_DEC1_NumberOfShares)
        Me.Txt_DEC2_NumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_DEC2_NumberOfShares)
        Me.Txt_DEC3_NumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_DEC3_NumberOfShares)
        Me.Txt_DEC4_NumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_DEC4_NumberOfShares)
        Me.Txt_BY_NumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_BY_NumberOfShares)
        Me.Col_NumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Col_NumberOfShares)
        Me.Pnl_Authorized_Capital = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Pnl_Authorized_Capital)
        Me.Col_NominalValuePerShare = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Col_NominalValuePerShare)
        Me.Col_AmountPerShare = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Col_AmountPerShare)
        Me.Pnl_Issued_Capital = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Pnl_Issued_Capital)
        Me.Pnl_Subscribed_Capital = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Pnl_Subscribed_Capital)
        Me.Pnl_Paidup_Capital = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Pnl_Paidup_Capital)
        Me.Pnl_Increase_Share_Capital = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Pnl_Increase_Share_Capital)
        Me.Pnl_BeginningOfYear = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Pnl_BeginningOfYear)
        Me.Text50 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text50)
        Me.Text41 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text41)
        Me.Text44 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text44)
        Me.Text16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text16)
        Me.Text12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text12)
        Me.Text25 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text25)
        Me.Text20 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text20)
        Me.Text33 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text33)
        Me.Text37 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text37)
        Me.Text51 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text51)
        Me.txtAggregate_amount_ofSahres_T = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAggregate_amount_ofSahres_T)
        Me.txtAggregate_amount_ofSahres_r_T = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAggregate_amount_ofSahres_r_T)
        Me.txtOthers_specify_Increase = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOthers_specify_Increase)
        Me.txtAggregate_nominal_ofSahres_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAggregate_nominal_ofSahres_3)
        Me.txtTotal_premium_ofSahres_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtTotal_premium_ofSahres_3)
        Me.txtOthers_specify_Decrease = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOthers_specify_Decrease)
        Me.txtAggregate_nominal_ofSahres_r_4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAggregate_nominal_ofSahres_r_4)
        Me.txtTotal_premium_ofSahres_r_4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtTotal_premium_ofSahres_r_4)
        Me.txtFace_value_before_split = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFace_value_before_split)
        Me.txtFace_value_after_split = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFace_value_after_split)
        Me.txtNosher_Befor_split = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNosher_Befor_split)
        Me.txtNoShares_after_split = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNoShares_after_split)
        Me.txtCumulative_pref_redeem_class_Preference1_T = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCumulative_pref_redeem_class_Preference1_T)
        Me.group6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.group6)
        Me.Number11_4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Number11_4)
        Me.Number11_6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Number11_6)
        Me.txtCumulative_pref_redeem_class_Preference1_C_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCumulative_pref_redeem_class_Preference1_C_1)
        Me.txtCumulative_pref_redeem_class_Preference1_C = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCumulative_pref_redeem_class_Preference1_C)
        Me.txtCumulative_pref_redeem_class_Preference1_r_T = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCumulative_pref_redeem_class_Preference1_r_T)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents txt_ClassName As WebControl.WebTextBox
    Friend WithEvents Pnl_Decrease_Others As System.Windows.Forms.Panel
    Friend WithEvents Col_Breakup_TotalPaidupAmount As WebControl.WebTextBox
    Friend WithEvents Pnl_IncreaseDuringYear As System.Windows.Forms.Panel
    Friend WithEvents Col_Breakup_TotalPremium As WebControl.WebTextBox
    Friend WithEvents Pnl_Increase_Issues As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Increase_Reissue As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Increase_Others As System.Windows.Forms.Panel
    Friend WithEvents Pnl_DecreaseDuringYear As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Decrease_Redemption As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Decrease_Forfeited As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Decrease_Reduction As System.Windows.Forms.Panel
    Friend WithEvents Txt_EY_NumberOfShares As WebControl.WebTextBox
    Friend WithEvents Pnl_EndOfYear As System.Windows.Forms.Panel
    Friend WithEvents Col_Breakup_NumberOfShares As WebControl.WebTextBox
    Friend WithEvents Col_Breakup_TotalNominalAmount As WebControl.WebTextBox
    Friend WithEvents Pnl_TND_Officer As System.Windows.Forms.Panel
    Friend WithEvents Rdb_TND_Officer_Yes As WebControl.WebRadioButton
    Friend WithEvents Rdb_TND_Officer_No As WebControl.WebRadioButton
    Friend WithEvents Txt_TND_Before_NumberOfShares As WebControl.WebTextBox
    Friend WithEvents Pnl_TND_Before As System.Windows.Forms.Panel
    Friend WithEvents Col_TND_NumberOfShares As WebControl.WebTextBox
    Friend WithEvents Col_TND_FaceValue As WebControl.WebTextBox
    Friend WithEvents Txt_TND_Before_FaceValue As WebControl.WebTextBox
    Friend WithEvents Txt_TND_After_NumberOfShares As WebControl.WebTextBox
    Friend WithEvents Pnl_TND_After As System.Windows.Forms.Panel
    Friend WithEvents Txt_TND_After_FaceValue As WebControl.WebTextBox
    Friend WithEvents Txt_1A_CT_AmountPerShare As WebControl.WebTextBox
    Friend WithEvents Txt_1A_IC_AmountPerShare As WebControl.WebTextBox
    Friend WithEvents Txt_1A_SC_AmountPerShare As WebControl.WebTextBox
    Friend WithEvents Txt_1A_PC_AmountPerShare As WebControl.WebTextBox
    Friend WithEvents Txt_1A_IS_NominalValuePerShare As WebControl.WebTextBox
    Friend WithEvents Txt_1A_IS_AmountPerShare As WebControl.WebTextBox
    Friend WithEvents Txt_INC3_NumberOfShares As WebControl.WebTextBox
    Friend WithEvents Txt_INC2_NumberOfShares As WebControl.WebTextBox
    Friend WithEvents Txt_INC_NumberOfShares As WebControl.WebTextBox
    Friend WithEvents Txt_DEC1_NumberOfShares As WebControl.WebTextBox
    Friend WithEvents Txt_DEC2_NumberOfShares As WebControl.WebTextBox
    Friend WithEvents Txt_DEC3_NumberOfShares As WebControl.WebTextBox
    Friend WithEvents Txt_DEC4_NumberOfShares As WebControl.WebTextBox
    Friend WithEvents Txt_BY_NumberOfShares As WebControl.WebTextBox
    Friend WithEvents Col_NumberOfShares As WebControl.WebTextBox
    Friend WithEvents Pnl_Authorized_Capital As System.Windows.Forms.Panel
    Friend WithEvents Col_NominalValuePerShare As WebControl.WebTextBox
    Friend WithEvents Col_AmountPerShare As WebControl.WebTextBox
    Friend WithEvents Pnl_Issued_Capital As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Subscribed_Capital As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Paidup_Capital As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Increase_Share_Capital As System.Windows.Forms.Panel
    Friend WithEvents Pnl_BeginningOfYear As System.Windows.Forms.Panel
    Friend WithEvents Text50 As WebControl.WebTextBox
    Friend WithEvents Text41 As WebControl.WebTextBox
    Friend WithEvents Text44 As WebControl.WebTextBox
    Friend WithEvents Text16 As WebControl.WebTextBox
    Friend WithEvents Text12 As WebControl.WebTextBox
    Friend WithEvents Text25 As WebControl.WebTextBox
    Friend WithEvents Text20 As WebControl.WebTextBox
    Friend WithEvents Text33 As WebControl.WebTextBox
    Friend WithEvents Text37 As WebControl.WebTextBox
    Friend WithEvents Text51 As WebControl.WebTextBox
    Friend WithEvents txtAggregate_amount_ofSahres_T As WebControl.WebTextBox
    Friend WithEvents txtAggregate_amount_ofSahres_r_T As WebControl.WebTextBox
    Friend WithEvents txtOthers_specify_Increase As WebControl.WebTextBox
    Friend WithEvents txtAggregate_nominal_ofSahres_3 As WebControl.WebTextBox
    Friend WithEvents txtTotal_premium_ofSahres_3 As WebControl.WebTextBox
    Friend WithEvents txtOthers_specify_Decrease As WebControl.WebTextBox
    Friend WithEvents txtAggregate_nominal_ofSahres_r_4 As WebControl.WebTextBox
    Friend WithEvents txtTotal_premium_ofSahres_r_4 As WebControl.WebTextBox
    Friend WithEvents txtFace_value_before_split As WebControl.WebTextBox
    Friend WithEvents txtFace_value_after_split As WebControl.WebTextBox
    Friend WithEvents txtNosher_Befor_split As WebControl.WebTextBox
    Friend WithEvents txtNoShares_after_split As WebControl.WebTextBox
    Friend WithEvents txtCumulative_pref_redeem_class_Preference1_T As WebControl.WebTextBox
    Friend WithEvents group6 As WebControl.WebTextBox
    Friend WithEvents Number11_4 As WebControl.WebTextBox
    Friend WithEvents Number11_6 As WebControl.WebTextBox
    Friend WithEvents txtCumulative_pref_redeem_class_Preference1_C_1 As WebControl.WebTextBox
    Friend WithEvents txtCumulative_pref_redeem_class_Preference1_C As WebControl.WebTextBox
    Friend WithEvents txtCumulative_pref_redeem_class_Preference1_r_T As WebControl.WebTextBox
End Class
