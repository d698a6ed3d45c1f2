Partial Class frm_FinancialParameters
    Inherits System.Windows.Forms.Form

    Friend WithEvents ipf As UIComponents.GradientPanel
    Friend WithEvents ipg As UIComponents.GradientPanel
    Friend WithEvents iph As System.Windows.Forms.TabControl
    Friend WithEvents ipi As System.Windows.Forms.TabPage
    Friend WithEvents ipj As System.Windows.Forms.TabPage
    Friend WithEvents ipk As System.Windows.Forms.Label
    Friend WithEvents ipl As System.Windows.Forms.Button
    Friend WithEvents ipm As System.Windows.Forms.Button
    Friend WithEvents ipn As System.Windows.Forms.GroupBox
    Friend WithEvents ipo As System.Windows.Forms.Label
    Friend WithEvents ipp As WebControl.WebTextBox
    Friend WithEvents ipq As WebControl.WebTextBox
    Friend WithEvents ipr As WebControl.WebTextBox
    Friend WithEvents ips As WebControl.WebTextBox
    Friend WithEvents ipt As WebControl.WebTextBox
    Friend WithEvents ipu As WebControl.WebTextBox
    Friend WithEvents ipv As WebControl.WebTextBox
    Friend WithEvents ipw As WebControl.WebTextBox
    Friend WithEvents ipx As WebControl.WebTextBox
    Friend WithEvents ipy As WebControl.WebTextBox
    Friend WithEvents ipz As WebControl.WebTextBox
    Friend WithEvents iqa As WebControl.WebTextBox
    Friend WithEvents iqb As WebControl.WebTextBox
    Friend WithEvents iqc As WebControl.WebTextBox
    Friend WithEvents iqd As WebControl.WebTextBox
    Friend WithEvents iqe As WebControl.WebTextBox
    Friend WithEvents iqf As WebControl.WebTextBox
    Friend WithEvents iqg As System.Windows.Forms.Label
    Friend WithEvents iqh As System.Windows.Forms.Label
    Friend WithEvents iqi As System.Windows.Forms.Label
    Friend WithEvents iqj As System.Windows.Forms.Label
    Friend WithEvents iqk As System.Windows.Forms.Label
    Friend WithEvents iql As System.Windows.Forms.Label
    Friend WithEvents iqm As System.Windows.Forms.Label
    Friend WithEvents iqn As System.Windows.Forms.Label
    Friend WithEvents iqo As System.Windows.Forms.Label
    Friend WithEvents iqp As System.Windows.Forms.Label
    Friend WithEvents iqq As System.Windows.Forms.Label
    Friend WithEvents iqr As System.Windows.Forms.Label
    Friend WithEvents iqs As System.Windows.Forms.Label
    Friend WithEvents iqt As System.Windows.Forms.Label
    Friend WithEvents iqu As System.Windows.Forms.Label
    Friend WithEvents iqv As WebControl.WebTextBox
    Friend WithEvents iqw As WebControl.WebTextBox
    Friend WithEvents iqx As System.Windows.Forms.Label
    Friend WithEvents iqy As System.Windows.Forms.GroupBox
    Friend WithEvents iqz As System.Windows.Forms.Label
    Friend WithEvents ira As WebControl.WebTextBox
    Friend WithEvents irb As WebControl.WebTextBox
    Friend WithEvents irc As System.Windows.Forms.Label
    Friend WithEvents ird As System.Windows.Forms.Label
    Friend WithEvents ire As System.Windows.Forms.Label
    Friend WithEvents irf As System.Windows.Forms.Label
    Friend WithEvents irg As System.Windows.Forms.Label
    Friend WithEvents irh As System.Windows.Forms.Label
    Friend WithEvents iri As System.Windows.Forms.Label
    Friend WithEvents irj As System.Windows.Forms.Label
    Friend WithEvents irk As System.Windows.Forms.Label
    Friend WithEvents irl As System.Windows.Forms.Label
    Friend WithEvents irm As System.Windows.Forms.Label
    Friend WithEvents irn As System.Windows.Forms.Label
    Friend WithEvents iro As System.Windows.Forms.Label
    Friend WithEvents irp As System.Windows.Forms.Label
    Friend WithEvents irq As System.Windows.Forms.Label
    Friend WithEvents irr As System.Windows.Forms.Label
    Friend WithEvents irs As WebControl.WebTextBox
    Friend WithEvents irt As WebControl.WebTextBox
    Friend WithEvents iru As WebControl.WebTextBox
    Friend WithEvents irv As WebControl.WebTextBox
    Friend WithEvents irw As WebControl.WebTextBox
    Friend WithEvents irx As WebControl.WebTextBox
    Friend WithEvents iry As WebControl.WebTextBox
    Friend WithEvents irz As WebControl.WebTextBox
    Friend WithEvents isa As WebControl.WebTextBox
    Friend WithEvents isb As WebControl.WebTextBox
    Friend WithEvents isc As WebControl.WebTextBox
    Friend WithEvents isd As WebControl.WebTextBox
    Friend WithEvents ise As WebControl.WebTextBox
    Friend WithEvents isf As WebControl.WebTextBox
    Friend WithEvents isg As WebControl.WebTextBox
    Friend WithEvents ish As System.Windows.Forms.TabPage
    Friend WithEvents isi As System.Windows.Forms.GroupBox
    Friend WithEvents isj As System.Windows.Forms.Label
    Friend WithEvents isk As System.Windows.Forms.Label
    Friend WithEvents isl As System.Windows.Forms.Label
    Friend WithEvents ism As System.Windows.Forms.Label
    Friend WithEvents isn As System.Windows.Forms.Label
    Friend WithEvents isp As System.Windows.Forms.Label
    Friend WithEvents isq As System.Windows.Forms.Label
    Friend WithEvents isr As System.Windows.Forms.Label
    Friend WithEvents iss As System.Windows.Forms.Label
    Friend WithEvents ist As WebControl.WebTextBox
    Friend WithEvents isu As WebControl.WebTextBox
    Friend WithEvents isv As WebControl.WebTextBox
    Friend WithEvents isw As WebControl.WebTextBox
    Friend WithEvents isx As WebControl.WebTextBox
    Friend WithEvents isy As WebControl.WebTextBox
    Friend WithEvents isz As WebControl.WebTextBox
    Friend WithEvents ita As WebControl.WebTextBox
    Friend WithEvents itb As WebControl.WebTextBox
    Friend WithEvents itc As System.Windows.Forms.GroupBox
    Friend WithEvents itd As System.Windows.Forms.RadioButton
    Friend WithEvents ite As System.Windows.Forms.RadioButton
    Friend WithEvents itf As WebControl.WebTextBox

    Friend WithEvents Btn_Update As System.Windows.Forms.Button
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
    Friend WithEvents backgroungwork As System.ComponentModel.BackgroundWorker
    Friend WithEvents radbutton As System.Windows.Forms.Button
    Friend WithEvents chk_TrasforXBRL As System.Windows.Forms.CheckBox
    Friend WithEvents txt_Param03 As WebControl.WebTextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.ipf = New UIComponents.GradientPanel()
        Me.ipg = New UIComponents.GradientPanel()
        Me.iph = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.iph)
        Me.ipi = New System.Windows.Forms.TabPage()
        Me.ipj = New System.Windows.Forms.TabPage()
        Me.ipk = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.ipk)
        Me.ipl = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.ipl)
        Me.ipm = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.ipm)
        Me.ipn = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.ipn)
        Me.ipo = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.ipo)
        Me.ipp = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ipp)
        Me.ipq = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ipq)
        Me.ipr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ipr)
        Me.ips = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ips)
        Me.ipt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ipt)
        Me.ipu = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ipu)
        Me.ipv = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ipv)
        Me.ipw = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ipw)
        Me.ipx = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ipx)
        Me.ipy = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ipy)
        Me.ipz = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ipz)
        Me.iqa = New WebControl.WebTextBox()
        Me.Controls.Add(Me.iqa)
        Me.iqb = New WebControl.WebTextBox()
        Me.Controls.Add(Me.iqb)
        Me.iqc = New WebControl.WebTextBox()
        Me.Controls.Add(Me.iqc)
        Me.iqd = New WebControl.WebTextBox()
        Me.Controls.Add(Me.iqd)
        Me.iqe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.iqe)
        Me.iqf = New WebControl.WebTextBox()
        Me.Controls.Add(Me.iqf)
        Me.iqg = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.iqg)
        Me.iqh = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.iqh)
        Me.iqi = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.iqi)
        Me.iqj = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.iqj)
        Me.iqk = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.iqk)
        Me.iql = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.iql)
        Me.iqm = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.iqm)
        Me.iqn = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.iqn)
        Me.iqo = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.iqo)
        Me.iqp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.iqp)
        Me.iqq = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.iqq)
        Me.iqr = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.iqr)
        Me.iqs = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.iqs)
        Me.iqt = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.iqt)
        Me.iqu = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.iqu)
        Me.iqv = New WebControl.WebTextBox()
        Me.Controls.Add(Me.iqv)
        Me.iqw = New WebControl.WebTextBox()
        Me.Controls.Add(Me.iqw)
        Me.iqx = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.iqx)
        Me.iqy = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.iqy)
        Me.iqz = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.iqz)
        Me.ira = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ira)
        Me.irb = New WebControl.WebTextBox()
        Me.Controls.Add(Me.irb)
        Me.irc = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.irc)
        Me.ird = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.ird)
        Me.ire = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.ire)
        Me.irf = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.irf)
        Me.irg = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.irg)
        Me.irh = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.irh)
        Me.iri = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.iri)
        Me.irj = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.irj)
        Me.irk = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.irk)
        Me.irl = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.irl)
        Me.irm = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.irm)
        Me.irn = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.irn)
        Me.iro = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.iro)
        Me.irp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.irp)
        Me.irq = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.irq)
        Me.irr = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.irr)
        Me.irs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.irs)
        Me.irt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.irt)
        Me.iru = New WebControl.WebTextBox()
        Me.Controls.Add(Me.iru)
        Me.irv = New WebControl.WebTextBox()
        Me.Controls.Add(Me.irv)
        Me.irw = New WebControl.WebTextBox()
        Me.Controls.Add(Me.irw)
        Me.irx = New WebControl.WebTextBox()
        Me.Controls.Add(Me.irx)
        Me.iry = New WebControl.WebTextBox()
        Me.Controls.Add(Me.iry)
        Me.irz = New WebControl.WebTextBox()
        Me.Controls.Add(Me.irz)
        Me.isa = New WebControl.WebTextBox()
        Me.Controls.Add(Me.isa)
        Me.isb = New WebControl.WebTextBox()
        Me.Controls.Add(Me.isb)
        Me.isc = New WebControl.WebTextBox()
        Me.Controls.Add(Me.isc)
        Me.isd = New WebControl.WebTextBox()
        Me.Controls.Add(Me.isd)
        Me.ise = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ise)
        Me.isf = New WebControl.WebTextBox()
        Me.Controls.Add(Me.isf)
        Me.isg = New WebControl.WebTextBox()
        Me.Controls.Add(Me.isg)
        Me.ish = New System.Windows.Forms.TabPage()
        Me.isi = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.isi)
        Me.isj = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.isj)
        Me.isk = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.isk)
        Me.isl = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.isl)
        Me.ism = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.ism)
        Me.isn = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.isn)
        Me.isp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.isp)
        Me.isq = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.isq)
        Me.isr = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.isr)
        Me.iss = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.iss)
        Me.ist = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ist)
        Me.isu = New WebControl.WebTextBox()
        Me.Controls.Add(Me.isu)
        Me.isv = New WebControl.WebTextBox()
        Me.Controls.Add(Me.isv)
        Me.isw = New WebControl.WebTextBox()
        Me.Controls.Add(Me.isw)
        Me.isx = New WebControl.WebTextBox()
        Me.Controls.Add(Me.isx)
        Me.isy = New WebControl.WebTextBox()
        Me.Controls.Add(Me.isy)
        Me.isz = New WebControl.WebTextBox()
        Me.Controls.Add(Me.isz)
        Me.ita = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ita)
        Me.itb = New WebControl.WebTextBox()
        Me.Controls.Add(Me.itb)
        Me.itc = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.itc)
        Me.itd = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.itd)
        Me.ite = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.ite)
        Me.itf = New WebControl.WebTextBox()
        Me.Controls.Add(Me.itf)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.WebTextBox7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox7)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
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
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label17)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label18)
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
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label30)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label31)
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label32)
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label33)
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label34)
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label35)
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label36)
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label37)
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label38)
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label39)
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label40)
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label41)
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
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label53)
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label54)
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label55)
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label56)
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
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label64)
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label65)
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label66)
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label67)
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label68)
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label69)
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label70)
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label71)
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label72)
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label73)
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label74)
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label75)
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label76)
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label77)
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label78)
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label79)
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label80)
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label81)
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label82)
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label83)
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label84)
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label85)
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label86)
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label95)
        Me.BgwFinancialParameter = New System.ComponentModel.BackgroundWorker()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label87)
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label88)
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label89)
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label90)
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label91)
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label92)
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label93)
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label94)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button2)
        Me.Btn_Update = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Btn_Update)
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Btn_Close)
        Me.backgroungwork = New System.ComponentModel.BackgroundWorker()
        Me.radbutton = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.radbutton)
        Me.chk_TrasforXBRL = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_TrasforXBRL)
        Me.txt_Param03 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Param03)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button1)
        Me.txt_WhereConditionCE = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_WhereConditionCE)
        Me.lbl_Param01 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param01)
        Me.lbl_Param02 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param02)
        Me.lbl_Param03 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param03)
        Me.lbl_Param04 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param04)
        Me.lbl_Param05 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param05)
        Me.lbl_Param06 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param06)
        Me.lbl_Param07 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param07)
        Me.lbl_Param08 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param08)
        Me.lbl_Param09 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param09)
        Me.lbl_Param10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param10)
        Me.lbl_Param11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param11)
        Me.lbl_Param12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param12)
        Me.lbl_Param13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param13)
        Me.lbl_Param14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param14)
        Me.lbl_Param15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param15)
        Me.lbl_Param16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param16)
        Me.lbl_Param17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param17)
        Me.lbl_Param18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param18)
        Me.lbl_Param19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param19)
        Me.lbl_Param20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param20)
        Me.lbl_Param21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param21)
        Me.lbl_Param22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param22)
        Me.lbl_Param23 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param23)
        Me.lbl_Param24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param24)
        Me.lbl_Param25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param25)
        Me.lbl_Param26 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param26)
        Me.lbl_Param27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param27)
        Me.lbl_Param28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param28)
        Me.lbl_Param29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param29)
        Me.lbl_Param30 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param30)
        Me.lbl_Param31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param31)
        Me.lbl_Param32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param32)
        Me.lbl_Param33 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param33)
        Me.lbl_Param34 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param34)
        Me.lbl_Param35 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param35)
        Me.lbl_Param36 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param36)
        Me.lbl_Param37 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param37)
        Me.lbl_Param38 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param38)
        Me.lbl_Param39 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param39)
        Me.lbl_Param40 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param40)
        Me.lbl_WhereConditionCE = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_WhereConditionCE)
        Me.lbl_TrasforXBRL = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_TrasforXBRL)
        Me.lbl_Param43 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param43)
        Me.lbl_Param44 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param44)
        Me.lbl_Param45 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param45)
        Me.txt_Param45 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Param45)
        Me.lbl_Param46 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param46)
        Me.txt_Param46 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Param46)
        Me.lbl_Param47 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param47)
        Me.txt_Param47 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Param47)
        Me.lbl_Param48 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param48)
        Me.lbl_Param41 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param41)
        Me.lbl_Param42 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Param42)
        Me.rdb_Param42 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Param42)
        Me.rdb_Param42No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Param42No)
        Me.tab_Parameters = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.tab_Parameters)
        PlaceParameterRows()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents txt_WhereConditionCE As WebControl.WebTextBox
    Friend WithEvents lbl_Param01 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param02 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param03 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param04 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param05 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param06 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param07 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param08 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param09 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param10 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param11 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param12 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param13 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param14 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param15 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param16 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param17 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param18 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param19 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param20 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param21 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param22 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param23 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param24 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param25 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param26 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param27 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param28 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param29 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param30 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param31 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param32 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param33 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param34 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param35 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param36 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param37 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param38 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param39 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param40 As System.Windows.Forms.Label
    Friend WithEvents lbl_WhereConditionCE As System.Windows.Forms.Label
    Friend WithEvents lbl_TrasforXBRL As System.Windows.Forms.Label
    Friend WithEvents lbl_Param43 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param44 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param45 As System.Windows.Forms.Label
    Friend WithEvents txt_Param45 As WebControl.WebTextBox
    Friend WithEvents lbl_Param46 As System.Windows.Forms.Label
    Friend WithEvents txt_Param46 As WebControl.WebTextBox
    Friend WithEvents lbl_Param47 As System.Windows.Forms.Label
    Friend WithEvents txt_Param47 As WebControl.WebTextBox
    Friend WithEvents lbl_Param48 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param41 As System.Windows.Forms.Label
    Friend WithEvents lbl_Param42 As System.Windows.Forms.Label
    Friend WithEvents rdb_Param42 As WebControl.WebRadioButton
    Friend WithEvents rdb_Param42No As WebControl.WebRadioButton
    Friend WithEvents tab_Parameters As System.Windows.Forms.TabControl
    Friend WithEvents frm As frm_wait
End Class
