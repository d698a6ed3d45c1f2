Partial Class frm_Form18
    Inherits System.Windows.Forms.Form

    Friend WithEvents GradientPanel3 As UIComponents.GradientPanel
    Friend WithEvents tb_ف As System.Windows.Forms.TabControl
    Friend WithEvents tp_Form18_1 As System.Windows.Forms.TabPage
    Friend WithEvents tp_Form18_2 As System.Windows.Forms.TabPage
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoF18_1_1_نهایی As WebControl.WebRadioButton
    Friend WithEvents rdoF18_1_1_موقت As WebControl.WebRadioButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label530 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2801 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2802 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label721 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents dtpF18_1_2_1_ت_ثبت As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2804 As System.Windows.Forms.Label
    Friend WithEvents Label2803 As System.Windows.Forms.Label
    Friend WithEvents txtF18_1_2_1_ش_اسم As WebControl.WebTextBox
    Friend WithEvents Label2806 As System.Windows.Forms.Label
    Friend WithEvents txtF18_1_2_1_ني_ثبت As WebControl.WebTextBox
    Friend WithEvents Label2811 As System.Windows.Forms.Label
    Friend WithEvents txtF18_1_2_1_حاصله As WebControl.WebTextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoF18_1_2_1_2_خير As WebControl.WebRadioButton
    Friend WithEvents rdoF18_1_2_1_2_اله As WebControl.WebRadioButton
    Friend WithEvents rdoF18_1_2_1_2_سفي As WebControl.WebRadioButton
    Friend WithEvents rdoF18_1_2_1_2_ثفي As WebControl.WebRadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2808 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox1 As WebControl.WebTextBox
    Friend WithEvents Label3001 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox2 As WebControl.WebTextBox
    Friend WithEvents Label3002 As System.Windows.Forms.Label
    Friend WithEvents cmbF18_1_3_ع_عضويت As WebControl.WebCombo
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents WebCombo1 As WebControl.WebCombo
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoF18_2_2_3_3_بازنشسته As WebControl.WebRadioButton
    Friend WithEvents rdoF18_2_2_3_3_استعفا As WebControl.WebRadioButton
    Friend WithEvents rdoF18_2_2_3_3_تهايت As WebControl.WebRadioButton
    Friend WithEvents rdoF18_2_2_3_3_فوت As WebControl.WebRadioButton
    Friend WithEvents rdoF18_2_2_3_3_كشف As WebControl.WebRadioButton
    Friend WithEvents Label1402 As System.Windows.Forms.Label
    Friend WithEvents Label1401 As System.Windows.Forms.Label
    Friend WithEvents cmbF18_2_2_3_4_3_ع_سبب As WebControl.WebCombo
    Friend WithEvents Label1403 As System.Windows.Forms.Label
    Friend WithEvents Label3003 As System.Windows.Forms.Label
    Friend WithEvents WebCombo2 As WebControl.WebCombo
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3004 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox3 As WebControl.WebTextBox
    Friend WithEvents Label3005 As System.Windows.Forms.Label
    Friend WithEvents Label3006 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox4 As WebControl.WebTextBox
    Friend WithEvents dtpF18_2_2_3_4_5_مﺍ_ماه As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1405 As System.Windows.Forms.Label
    Friend WithEvents Label1406 As System.Windows.Forms.Label
    Friend WithEvents Label3007 As System.Windows.Forms.Label
    Friend WithEvents Label3008 As System.Windows.Forms.Label
    Friend WithEvents txtF18_2_2_3_5_ع_ميزان As WebControl.WebTextBox
    Friend WithEvents Label2501 As System.Windows.Forms.Label
    Friend WithEvents Label1407 As System.Windows.Forms.Label
    Friend WithEvents txtF18_2_2_3_6_ح_معادل As WebControl.WebTextBox
    Friend WithEvents Label2510 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2502 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox5 As WebControl.WebTextBox
    Friend WithEvents Label3009 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox6 As WebControl.WebTextBox
    Friend WithEvents Label3010 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox7 As WebControl.WebTextBox
    Friend WithEvents Label3011 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox8 As WebControl.WebTextBox
    Friend WithEvents Label3012 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox9 As WebControl.WebTextBox
    Friend WithEvents Label3013 As System.Windows.Forms.Label
    Friend WithEvents Label3014 As System.Windows.Forms.Label
    Friend WithEvents Label3015 As System.Windows.Forms.Label
    Friend WithEvents Label3016 As System.Windows.Forms.Label
    Friend WithEvents Label3017 As System.Windows.Forms.Label
    Friend WithEvents WebCombo3 As WebControl.WebCombo
    Friend WithEvents Label3018 As System.Windows.Forms.Label
    Friend WithEvents Label3019 As System.Windows.Forms.Label
    Friend WithEvents Label3020 As System.Windows.Forms.Label
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents rad_new As WebControl.WebRadioButton
    Friend WithEvents rad_exis As WebControl.WebRadioButton
    Friend WithEvents rad_EW As WebControl.WebRadioButton
    Friend WithEvents rad_average As WebControl.WebRadioButton
    Friend WithEvents rad_know As WebControl.WebRadioButton
    Friend WithEvents rad_sal As WebControl.WebRadioButton
    Friend WithEvents rad_excemp As WebControl.WebRadioButton
    Friend WithEvents btn_Generate As System.Windows.Forms.Button
    Friend WithEvents btn_help As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.lblHead = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHead)
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label68)
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label67)
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label48)
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label46)
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label45)
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label44)
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label43)
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label42)
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label41)
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label40)
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label39)
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label36)
        Me.CmbType = New WebControl.WebCombo()
        Me.Controls.Add(Me.CmbType)
        Me.Domain = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Domain)
        Me.DistrictCombo = New WebControl.WebCombo()
        Me.Controls.Add(Me.DistrictCombo)
        Me.button1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.button1)
        Me.DomainDesignationCombo = New WebControl.WebCombo()
        Me.Controls.Add(Me.DomainDesignationCombo)
        Me.lbltype = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbltype)
        Me.lblvalue = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblvalue)
        Me.lblcri = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblcri)
        Me.lblcri1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblcri1)
        Me.WebTextBox10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox10)
        Me.button2 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.button2)
        Me.GradientPanel3 = New UIComponents.GradientPanel()
        Me.tb_ف = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.tb_ف)
        Me.tp_Form18_1 = New System.Windows.Forms.TabPage()
        Me.tp_Form18_2 = New System.Windows.Forms.TabPage()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label133)
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label21)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox4)
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox6)
        Me.rdoF18_1_1_نهایی = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoF18_1_1_نهایی)
        Me.rdoF18_1_1_موقت = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoF18_1_1_موقت)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.Label530 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label530)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.Label2801 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2801)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.Label2802 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2802)
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label22)
        Me.Label721 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label721)
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label142)
        Me.dtpF18_1_2_1_ت_ثبت = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpF18_1_2_1_ت_ثبت)
        Me.Label2804 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2804)
        Me.Label2803 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2803)
        Me.txtF18_1_2_1_ش_اسم = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtF18_1_2_1_ش_اسم)
        Me.Label2806 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2806)
        Me.txtF18_1_2_1_ني_ثبت = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtF18_1_2_1_ني_ثبت)
        Me.Label2811 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2811)
        Me.txtF18_1_2_1_حاصله = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtF18_1_2_1_حاصله)
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox5)
        Me.rdoF18_1_2_1_2_خير = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoF18_1_2_1_2_خير)
        Me.rdoF18_1_2_1_2_اله = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoF18_1_2_1_2_اله)
        Me.rdoF18_1_2_1_2_سفي = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoF18_1_2_1_2_سفي)
        Me.rdoF18_1_2_1_2_ثفي = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoF18_1_2_1_2_ثفي)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.Label2808 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2808)
        Me.WebTextBox1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox1)
        Me.Label3001 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3001)
        Me.WebTextBox2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox2)
        Me.Label3002 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3002)
        Me.cmbF18_1_3_ع_عضويت = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbF18_1_3_ع_عضويت)
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label113)
        Me.WebCombo1 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo1)
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox15)
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox14)
        Me.rdoF18_2_2_3_3_بازنشسته = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoF18_2_2_3_3_بازنشسته)
        Me.rdoF18_2_2_3_3_استعفا = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoF18_2_2_3_3_استعفا)
        Me.rdoF18_2_2_3_3_تهايت = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoF18_2_2_3_3_تهايت)
        Me.rdoF18_2_2_3_3_فوت = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoF18_2_2_3_3_فوت)
        Me.rdoF18_2_2_3_3_كشف = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoF18_2_2_3_3_كشف)
        Me.Label1402 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1402)
        Me.Label1401 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1401)
        Me.cmbF18_2_2_3_4_3_ع_سبب = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbF18_2_2_3_4_3_ع_سبب)
        Me.Label1403 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1403)
        Me.Label3003 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3003)
        Me.WebCombo2 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo2)
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Label3004 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3004)
        Me.WebTextBox3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox3)
        Me.Label3005 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3005)
        Me.Label3006 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3006)
        Me.WebTextBox4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox4)
        Me.dtpF18_2_2_3_4_5_مﺍ_ماه = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpF18_2_2_3_4_5_مﺍ_ماه)
        Me.Label1405 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1405)
        Me.Label1406 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1406)
        Me.Label3007 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3007)
        Me.Label3008 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3008)
        Me.txtF18_2_2_3_5_ع_ميزان = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtF18_2_2_3_5_ع_ميزان)
        Me.Label2501 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2501)
        Me.Label1407 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1407)
        Me.txtF18_2_2_3_6_ح_معادل = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtF18_2_2_3_6_ح_معادل)
        Me.Label2510 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2510)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.Label2502 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2502)
        Me.WebTextBox5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox5)
        Me.Label3009 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3009)
        Me.WebTextBox6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox6)
        Me.Label3010 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3010)
        Me.WebTextBox7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox7)
        Me.Label3011 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3011)
        Me.WebTextBox8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox8)
        Me.Label3012 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3012)
        Me.WebTextBox9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox9)
        Me.Label3013 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3013)
        Me.Label3014 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3014)
        Me.Label3015 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3015)
        Me.Label3016 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3016)
        Me.Label3017 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3017)
        Me.WebCombo3 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo3)
        Me.Label3018 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3018)
        Me.Label3019 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3019)
        Me.Label3020 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3020)
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.TabControl1)
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.grpBox_FormFor = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_FormFor)
        Me.rdb_NewCompany = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_NewCompany)
        Me.rdb_ExistingCompany = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ExistingCompany)
        Me.lbl_FormFor = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_FormFor)
        Me.lbl_Date_AddrsOfRegdOffice = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Date_AddrsOfRegdOffice)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.lbl_Addrs_LineI = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Addrs_LineI)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.dtp_Date_AddrsOfRegdOffice = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Date_AddrsOfRegdOffice)
        Me.lbl_Addrs_State = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Addrs_State)
        Me.lbl_Addrs_District = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Addrs_District)
        Me.txt_Addrs_City = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Addrs_City)
        Me.lbl_Addrs_City = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Addrs_City)
        Me.txt_Addrs_LineII = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Addrs_LineII)
        Me.lbl_Addrs_LineII = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Addrs_LineII)
        Me.txt_Addrs_LineI = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Addrs_LineI)
        Me.grpBox_RegdOffice = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_RegdOffice)
        Me.rdb_OwnedByOtherEntity = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_OwnedByOtherEntity)
        Me.rdb_TakenOnLease = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_TakenOnLease)
        Me.rdb_OwnedByComp = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_OwnedByComp)
        Me.rdb_OwnedByDirector = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_OwnedByDirector)
        Me.lbl_RegdOffice = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_RegdOffice)
        Me.txt_Addrs_EmailID = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Addrs_EmailID)
        Me.lbl_Addrs_EmailID = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Addrs_EmailID)
        Me.txt_Addrs_PinCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Addrs_PinCode)
        Me.lbl_Addrs_PinCode = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Addrs_PinCode)
        Me.cmb_Addrs_Country = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Addrs_Country)
        Me.lbl_Addrs_Country = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Addrs_Country)
        Me.cmb_Addrs_State = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Addrs_State)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox3)
        Me.grpBox_PurposeOfForm = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_PurposeOfForm)
        Me.rdb_ChangeInStateOutside = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ChangeInStateOutside)
        Me.rdb_ChangeInState = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ChangeInState)
        Me.rdb_ChangeInOffice = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ChangeInOffice)
        Me.rdb_ChangeWithinLocalLimits = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ChangeWithinLocalLimits)
        Me.rdb_ChangeOutsideLocalLimits = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ChangeOutsideLocalLimits)
        Me.lbl_PurposeOfForm = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PurposeOfForm)
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label70)
        Me.cmb_DigiSignBy = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_DigiSignBy)
        Me.lbl_DigiSignedBy = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DigiSignedBy)
        Me.lbl_CertifiedBy = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_CertifiedBy)
        Me.cmb_CertifiedBy = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_CertifiedBy)
        Me.dtp_Dated = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Dated)
        Me.lbl_Dated = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Dated)
        Me.txt_ResoNum = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ResoNum)
        Me.lbl_ResoNum = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ResoNum)
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label47)
        Me.txt_PetitionNumber = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PetitionNumber)
        Me.dtp_DateOfOrder = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOfOrder)
        Me.lbl_PetitionNumber = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PetitionNumber)
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label64)
        Me.lbl_DateOfOrder = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DateOfOrder)
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label66)
        Me.txt_SRN_Num_2_28 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SRN_Num_2_28)
        Me.lbl_SRN_Num_2_28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SRN_Num_2_28)
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label134)
        Me.txt_SRN_Num_7_14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SRN_Num_7_14)
        Me.lbl_SRN_Num_7_14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SRN_Num_7_14)
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label136)
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label137)
        Me.txt_PoliceStnAddrs_PinCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PoliceStnAddrs_PinCode)
        Me.lbl_PoliceStnAddrs_PinCode = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PoliceStnAddrs_PinCode)
        Me.txt_NameOfPoliceStn = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NameOfPoliceStn)
        Me.lbl_PoliceStnAddrs_State = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PoliceStnAddrs_State)
        Me.txt_PoliceStnAddrs_City = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PoliceStnAddrs_City)
        Me.lbl_PoliceStnAddrs_City = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PoliceStnAddrs_City)
        Me.txt_PoliceStnAddrs_LineII = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PoliceStnAddrs_LineII)
        Me.lbl_PoliceStnAddrs_LineII = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PoliceStnAddrs_LineII)
        Me.txt_PoliceStnAddrs_LineI = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PoliceStnAddrs_LineI)
        Me.lbl_PoliceStnAddrs_LineI = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PoliceStnAddrs_LineI)
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label29)
        Me.lbl_NameOfPoliceStn = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NameOfPoliceStn)
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label23)
        Me.cmb_PoliceStnAddrs_State = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_PoliceStnAddrs_State)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label18)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label17)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label26)
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label25)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label24)
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label20)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label19)
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label33)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label31)
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label30)
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label28)
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label27)
        Me.txt_Name_OfficeOfROC = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Name_OfficeOfROC)
        Me.lbl_Name_OfficeOfROC = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Name_OfficeOfROC)
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label32)
        Me.txt_SRN_Num_2_26 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SRN_Num_2_26)
        Me.lbl_SRN_Num_2_26 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SRN_Num_2_26)
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label61)
        Me.txt_Name_OfficeOfExistingROC = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Name_OfficeOfExistingROC)
        Me.lbl_Name_OfficeOfExistingROC = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Name_OfficeOfExistingROC)
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label37)
        Me.txt_AddrsOfRegdOffice = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AddrsOfRegdOffice)
        Me.lbl_AddrsOfRegdOffice = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_AddrsOfRegdOffice)
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label69)
        Me.cmb_Particulars_USB = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Particulars_USB)
        Me.lbl_Particulars_USB = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Particulars_USB)
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label35)
        Me.cmb_Name_OfficeOfROC = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Name_OfficeOfROC)
        Me.btn_GeneratePDF = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_GeneratePDF)
        Me.cmb_Addrs_District = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Addrs_District)
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label34)
        Me.Txt_stdPh = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_stdPh)
        Me.lbl_phone = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_phone)
        Me.lblPhonewith = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblPhonewith)
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label38)
        Me.Txt_phone = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_phone)
        Me.btn_UplTemp = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_UplTemp)
        Me.Btn_Exit = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Btn_Exit)
        Me.rad_new = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_new)
        Me.rad_exis = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_exis)
        Me.rad_EW = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_EW)
        Me.rad_average = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_average)
        Me.rad_know = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_know)
        Me.rad_sal = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_sal)
        Me.rad_excemp = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_excemp)
        Me.btn_Generate = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Generate)
        Me.btn_help = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_help)
        ' The tab control the check (aaqq) turns to is the form's own.
        Me.tlcal00101 = Me.tb_ف
        Me.txtPinCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPinCode)
        Me.RdbRoc = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RdbRoc)
        Me.RdbOtherRoc = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RdbOtherRoc)
        Me.WebCmbState = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebCmbState)
        Me.TxtRocAddress = New WebControl.WebCombo()
        Me.Controls.Add(Me.TxtRocAddress)
        Me.WebDesignation = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebDesignation)
        Me.pnlEntry = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnlEntry)
        Me.rb400811 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb400811)
        Me.rb400826 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb400826)
        Me.rb400814 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb400814)
        Me.dtp_006 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_006)
        Me.dtp_007 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_007)
        Me.dtp_008 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_008)
        Me.rb_009_1 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_009_1)
        Me.rb_057 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_057)
        Me.rb_248 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_248)
        Me.cmb_010 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_010)
        Me.cmb_011 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_011)
        Me.cmb_014 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_014)
        Me.cmb_012 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_012)
        Me.cmb_015 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_015)
        Me.cmb_016 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_016)
        Me.cmb_017 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_017)
        Me.txt_019 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_019)
        Me.txt_020 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_020)
        Me.txt_021 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_021)
        Me.cmb_013 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_013)
        Me.txt_022 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_022)
        Me.txt_026 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_026)
        Me.txt_027 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_027)
        Me.txt_028 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_028)
        Me.txt_025 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_025)
        Me.txt_030 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_030)
        Me.txt_031 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_031)
        Me.txt_032 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_032)
        Me.txt_029 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_029)
        Me.txt_033 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_033)
        Me.txt_018 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_018)
        Me.cmb_Exis_Reptype = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Exis_Reptype)
        Me.txt_rnnum = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_rnnum)
        Me.txt_previousnum = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_previousnum)
        Me.chk_previousnum = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_previousnum)
        Me.txt_OldSalNum = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_OldSalNum)
        Me.txt_OtherSenderNum = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_OtherSenderNum)
        Me.dt_DpreviousSen = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dt_DpreviousSen)
        Me.chk_latest = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_latest)
        Me.dtp_latestyear = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_latestyear)
        Me.cmb_New_Reptype = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_New_Reptype)
        PlaceForm18()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents tlcal00101 As System.Windows.Forms.TabControl
    Friend WithEvents txtPinCode As WebControl.WebTextBox
    Friend WithEvents RdbRoc As WebControl.WebRadioButton
    Friend WithEvents RdbOtherRoc As WebControl.WebRadioButton
    Friend WithEvents WebCmbState As WebControl.WebTextBox
    Friend WithEvents TxtRocAddress As WebControl.WebCombo
    Friend WithEvents WebDesignation As WebControl.WebCombo
    Friend WithEvents pnlEntry As System.Windows.Forms.Panel
    Friend WithEvents rb400811 As WebControl.WebRadioButton
    Friend WithEvents rb400826 As WebControl.WebRadioButton
    Friend WithEvents rb400814 As WebControl.WebRadioButton
    Friend WithEvents dtp_006 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_007 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_008 As System.Windows.Forms.DateTimePicker
    Friend WithEvents rb_009_1 As WebControl.WebRadioButton
    Friend WithEvents rb_057 As WebControl.WebRadioButton
    Friend WithEvents rb_248 As WebControl.WebRadioButton
    Friend WithEvents cmb_010 As WebControl.WebCombo
    Friend WithEvents cmb_011 As WebControl.WebCombo
    Friend WithEvents cmb_014 As WebControl.WebCombo
    Friend WithEvents cmb_012 As WebControl.WebCombo
    Friend WithEvents cmb_015 As WebControl.WebCombo
    Friend WithEvents cmb_016 As WebControl.WebCombo
    Friend WithEvents cmb_017 As WebControl.WebCombo
    Friend WithEvents txt_019 As WebControl.WebTextBox
    Friend WithEvents txt_020 As WebControl.WebTextBox
    Friend WithEvents txt_021 As WebControl.WebTextBox
    Friend WithEvents cmb_013 As WebControl.WebCombo
    Friend WithEvents txt_022 As WebControl.WebTextBox
    Friend WithEvents txt_026 As WebControl.WebTextBox
    Friend WithEvents txt_027 As WebControl.WebTextBox
    Friend WithEvents txt_028 As WebControl.WebTextBox
    Friend WithEvents txt_025 As WebControl.WebTextBox
    Friend WithEvents txt_030 As WebControl.WebTextBox
    Friend WithEvents txt_031 As WebControl.WebTextBox
    Friend WithEvents txt_032 As WebControl.WebTextBox
    Friend WithEvents txt_029 As WebControl.WebTextBox
    Friend WithEvents txt_033 As WebControl.WebTextBox
    Friend WithEvents txt_018 As WebControl.WebTextBox
    Friend WithEvents cmb_Exis_Reptype As WebControl.WebCombo
    Friend WithEvents txt_rnnum As WebControl.WebTextBox
    Friend WithEvents txt_previousnum As WebControl.WebTextBox
    Friend WithEvents chk_previousnum As WebControl.WebCheckBox
    Friend WithEvents txt_OldSalNum As WebControl.WebTextBox
    Friend WithEvents txt_OtherSenderNum As WebControl.WebTextBox
    Friend WithEvents dt_DpreviousSen As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk_latest As WebControl.WebCheckBox
    Friend WithEvents dtp_latestyear As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmb_New_Reptype As WebControl.WebCombo
End Class
