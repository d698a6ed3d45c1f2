Partial Class Frm_CompanyMas
    Inherits System.Windows.Forms.Form

    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents WebTextBox1 As WebControl.WebTextBox
    Friend WithEvents WebCombo1 As WebControl.WebCombo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox2 As WebControl.WebTextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox3 As WebControl.WebTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox4 As WebControl.WebTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox5 As WebControl.WebTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox6 As WebControl.WebTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox7 As WebControl.WebTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox8 As WebControl.WebTextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents WebTextBox9 As WebControl.WebTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents WebCombo2 As WebControl.WebCombo
    Friend WithEvents WebCombo3 As WebControl.WebCombo
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox10 As WebControl.WebTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox11 As WebControl.WebTextBox
    Friend WithEvents WebTextBox12 As WebControl.WebTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox13 As WebControl.WebTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents WebTextBox14 As WebControl.WebTextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents WebCombo4 As WebControl.WebCombo
    Friend WithEvents WebCombo5 As WebControl.WebCombo
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox15 As WebControl.WebTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox16 As WebControl.WebTextBox
    Friend WithEvents WebTextBox17 As WebControl.WebTextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox18 As WebControl.WebTextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents WebTextBox19 As WebControl.WebTextBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox20 As WebControl.WebTextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents WebCombo6 As WebControl.WebCombo
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox21 As WebControl.WebTextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label

    Friend WithEvents rb_Unlisted As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Listed As System.Windows.Forms.RadioButton
    Friend WithEvents btn_FormPermission As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents txtCinPartner As WebControl.WebTextBox
    Friend WithEvents optROC As System.Windows.Forms.RadioButton
    Friend WithEvents cmbCountry As WebControl.WebCombo
    Friend WithEvents btnPreFill As System.Windows.Forms.Button
    Friend WithEvents cmbPartnerCountry As WebControl.WebCombo
    Friend WithEvents Button_Save As System.Windows.Forms.Button
    Friend WithEvents txt_CompanyNameB As WebControl.WebTextBox
    Friend WithEvents rdb_vsameasabv As System.Windows.Forms.RadioButton
    Friend WithEvents txt_regadd1 As WebControl.WebTextBox
    Friend WithEvents cmb_regofcntry As WebControl.WebCombo
    Friend WithEvents cmb_corpocntry As WebControl.WebCombo
    Friend WithEvents txt_regadd2 As WebControl.WebTextBox
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Txt_reg_city As WebControl.WebTextBox
    Friend WithEvents cmb_SubIdustry As WebControl.WebCombo
    Friend WithEvents cmb_Constitution As WebControl.WebCombo
    Friend WithEvents cmb_Consequence As WebControl.WebCombo
    Friend WithEvents Cmb_AssettypCrit As WebControl.WebCombo
    Friend WithEvents Txt_AssName As WebControl.WebTextBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox1)
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox2)
        Me.cmbCategory = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbCategory)
        Me.cmbSubcategory = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbSubcategory)
        Me.cmbCompanyStatus = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbCompanyStatus)
        Me.cmbCompanyclass = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbCompanyclass)
        Me.dpdateOfincorporation = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dpdateOfincorporation)
        Me.RdbNo = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RdbNo)
        Me.RdbYes = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RdbYes)
        Me.optSeparate = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.optSeparate)
        Me.optCombined = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.optCombined)
        Me.btnTng = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnTng)
        Me.cmbGroup = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbGroup)
        Me.txt_compname1 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_compname1)
        Me.txt_compname2 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_compname2)
        Me.chk_honorific = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_honorific)
        Me.chkauth = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkauth)
        Me.txt_Authrep_initial1 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_Authrep_initial1)
        Me.txt_Authrep_initial2 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_Authrep_initial2)
        Me.txt_Authrep_firstname1 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_Authrep_firstname1)
        Me.txt_Authrep_firstname2 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_Authrep_firstname2)
        Me.txt_Authrep_lastname1 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_Authrep_lastname1)
        Me.txt_Authrep_lastname2 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_Authrep_lastname2)
        Me.txt_Authrep_other1 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_Authrep_other1)
        Me.txt_Authrep_other2 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_Authrep_other2)
        Me.txt_Authrep_contact1 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_Authrep_contact1)
        Me.txt_Authrep_contact2 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_Authrep_contact2)
        Me.co_desig1 = New WebControl.WebComboBox()
        Me.Controls.Add(Me.co_desig1)
        Me.co_desig2 = New WebControl.WebComboBox()
        Me.Controls.Add(Me.co_desig2)
        Me.cmb_Auth_statusofrep1 = New WebControl.WebComboBox()
        Me.Controls.Add(Me.cmb_Auth_statusofrep1)
        Me.cmb_statusofrep1 = New WebControl.WebComboBox()
        Me.Controls.Add(Me.cmb_statusofrep1)
        Me.cmb_statusofrep2 = New WebControl.WebComboBox()
        Me.Controls.Add(Me.cmb_statusofrep2)
        Me.cmb_Auth_type = New WebControl.WebComboBox()
        Me.Controls.Add(Me.cmb_Auth_type)
        Me.chk_Auth_nameoftheorg = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_Auth_nameoftheorg)
        Me.txt_Auth_nameoftheorg = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_Auth_nameoftheorg)
        Me.txt_auth_firstname1 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_auth_firstname1)
        Me.chk_Authrep1 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_Authrep1)
        Me.chk_Authrep2 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_Authrep2)
        Me.btnimport = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnimport)
        Me.Btnhelp = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Btnhelp)
        Me.txt_Companyemail = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_Companyemail)
        Me.tx_ownbAccounID = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.tx_ownbAccounID)
        Me.co_OgaCode1 = New System.Windows.Forms.ComboBox()
        Me.Controls.Add(Me.co_OgaCode1)
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.Controls.Add(Me.ComboBox22)
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.WebTextBox1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox1)
        Me.WebCombo1 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo1)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.WebTextBox2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox2)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button1)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.WebTextBox3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox3)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.WebTextBox4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox4)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.WebTextBox5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox5)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.WebTextBox6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox6)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.WebTextBox7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox7)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.WebTextBox8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox8)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox2)
        Me.WebTextBox9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox9)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.WebCombo2 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo2)
        Me.WebCombo3 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo3)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.WebTextBox10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox10)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.WebTextBox11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox11)
        Me.WebTextBox12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox12)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.WebTextBox13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox13)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label17)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox3)
        Me.WebTextBox14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox14)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label18)
        Me.WebCombo4 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo4)
        Me.WebCombo5 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo5)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label19)
        Me.WebTextBox15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox15)
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label20)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label21)
        Me.WebTextBox16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox16)
        Me.WebTextBox17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox17)
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label22)
        Me.WebTextBox18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox18)
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label23)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label24)
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label25)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox1)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button2)
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button3)
        Me.WebTextBox19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox19)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox4)
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadioButton1)
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadioButton2)
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox5)
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadioButton3)
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadioButton4)
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label26)
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label27)
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label28)
        Me.WebTextBox20 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox20)
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label29)
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox6)
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadioButton5)
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadioButton6)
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
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button4)
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button5)
        Me.WebCombo6 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo6)
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label37)
        Me.WebTextBox21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox21)
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label38)
        Me.txt_displayname = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_displayname)
        Me.cmb_comptype = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_comptype)
        Me.txt_CompanyPAN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CompanyPAN)
        Me.btn_prefill = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_prefill)
        Me.txt_Confirm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Confirm)
        Me.txt_Password = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Password)
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label57)
        Me.txt_Login = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Login)
        Me.txt_CIN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CIN)
        Me.txt_Name = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Name)
        Me.txt_GLN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_GLN)
        Me.txt_Email = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Email)
        Me.cmb_state = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_state)
        Me.cmb_country = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_country)
        Me.txt_AddLine1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AddLine1)
        Me.txt_AddLine2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AddLine2)
        Me.txt_PinCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PinCode)
        Me.txt_City = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_City)
        Me.txt_EmailCorp = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_EmailCorp)
        Me.cmb_stateCorp = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_stateCorp)
        Me.cmb_countryCorp = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_countryCorp)
        Me.txt_AddLine1Corp = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AddLine1Corp)
        Me.txt_AddLine2Corp = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AddLine2Corp)
        Me.txt_PinCodeCorp = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PinCodeCorp)
        Me.txt_CityCorp = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CityCorp)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Save)
        Me.txt_PrinBussPlace = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PrinBussPlace)
        Me.bkw_loaddata = New System.ComponentModel.BackgroundWorker()
        Me.rb_HasNo = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_HasNo)
        Me.rb_HasYes = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_HasYes)
        Me.rb_subNo = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_subNo)
        Me.rb_subYes = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_subYes)
        Me.txt_subsidirycompNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_subsidirycompNo)
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox7)
        Me.rnb_NoschViapp = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rnb_NoschViapp)
        Me.rbnYes_schviapp = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rbnYes_schviapp)
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label39)
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label40)
        Me.btn_import = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_import)
        Me.btn_video = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_video)
        Me.cmb_ROC = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_ROC)
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label41)
        Me.txt_SRN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SRN)
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label42)
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label43)
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label44)
        Me.txt_MCALoginPwd = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_MCALoginPwd)
        Me.txt_MCALoginID = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_MCALoginID)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.TabControl1)
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox8)
        Me.cmb_Staecat = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Staecat)
        Me.cmb_subcat = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_subcat)
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label48)
        Me.lbl_subcate = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_subcate)
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label49)
        Me.lbl_Category = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Category)
        Me.cmb_TypeCom = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_TypeCom)
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label52)
        Me.lbl_StateCom = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_StateCom)
        Me.cmb_clscom = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_clscom)
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label50)
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label51)
        Me.Cmb_District = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_District)
        Me.cmb_district12 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_district12)
        Me.txt_website = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_website)
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label47)
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label46)
        Me.txt_telno = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_telno)
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label45)
        Me.lbl_d = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_d)
        Me.dtp_DOI = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DOI)
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label53)
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label65)
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label63)
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label62)
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label61)
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label60)
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label54)
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox10)
        Me.rbn_shrcapNo = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rbn_shrcapNo)
        Me.rbn_shrcptYes = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rbn_shrcptYes)
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox9)
        Me.btn_ExtCompany = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.btn_ExtCompany)
        Me.btn_Newcompany = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.btn_Newcompany)
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label55)
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label56)
        Me.btn_clear = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_clear)
        Me.cmb_GroupMaster = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_GroupMaster)
        Me.lbl_GroupName = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_GroupName)
        Me.rb_Unlisted = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_Unlisted)
        Me.rb_Listed = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_Listed)
        Me.btn_FormPermission = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_FormPermission)
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnRefresh)
        Me.txtCinPartner = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCinPartner)
        Me.optROC = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.optROC)
        Me.cmbCountry = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbCountry)
        Me.btnPreFill = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnPreFill)
        Me.cmbPartnerCountry = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbPartnerCountry)
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button_Save)
        Me.txt_CompanyNameB = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CompanyNameB)
        Me.rdb_vsameasabv = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rdb_vsameasabv)
        Me.txt_regadd1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_regadd1)
        Me.cmb_regofcntry = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_regofcntry)
        Me.cmb_corpocntry = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_corpocntry)
        Me.txt_regadd2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_regadd2)
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Txt_reg_city = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_reg_city)
        Me.cmb_SubIdustry = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_SubIdustry)
        Me.cmb_Constitution = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Constitution)
        Me.cmb_Consequence = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Consequence)
        Me.Cmb_AssettypCrit = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_AssettypCrit)
        Me.Txt_AssName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_AssName)
        Me.tsTabMonth_Mc_CDDA = New WebControl.WebTextBox()
        Me.Controls.Add(Me.tsTabMonth_Mc_CDDA)
        Me.tsTblDate_Mc_CDDA = New WebControl.WebTextBox()
        Me.Controls.Add(Me.tsTblDate_Mc_CDDA)
        Me.tsTblName_Mc_CDDA = New WebControl.WebTextBox()
        Me.Controls.Add(Me.tsTblName_Mc_CDDA)
        Me.tsTblAddressNP_Mc_CDDA = New WebControl.WebTextBox()
        Me.Controls.Add(Me.tsTblAddressNP_Mc_CDDA)
        Me.tsTblPerAddress_Mc_CDDA = New WebControl.WebTextBox()
        Me.Controls.Add(Me.tsTblPerAddress_Mc_CDDA)
        Me.tsTblCngAddress = New WebControl.WebTextBox()
        Me.Controls.Add(Me.tsTblCngAddress)
        Me.tblAuditDetails = New WebControl.WebTextBox()
        Me.Controls.Add(Me.tblAuditDetails)
        Me.tsTabMonth_Mc_Bank = New WebControl.WebTextBox()
        Me.Controls.Add(Me.tsTabMonth_Mc_Bank)
        Me.TsTxt_CDDA_CNM = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TsTxt_CDDA_CNM)
        Me.Cmb_PanNo = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_PanNo)
        Me.chk_aadhar = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_aadhar)
        Me.rdb_VerifiedYes1 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rdb_VerifiedYes1)
        Me.rdb_VerifiedNo1 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rdb_VerifiedNo1)
        Me.Cmb_regoffcontact = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_regoffcontact)
        Me.Cmb_corpoffcontact = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_corpoffcontact)
        Me.txt_numofsub = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_numofsub)
        Me.rdb_IdentityV = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rdb_IdentityV)
        Me.rdb_Identity_VNo = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rdb_Identity_VNo)
        Me.cmb_companysubcat = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_companysubcat)
        Me.dtp_VerificationDclrs = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_VerificationDclrs)
        Me.rdb_VPrivatey = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rdb_VPrivatey)
        Me.rdb_vpubliclc = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rdb_vpubliclc)
        Me.radAudit_bk = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.radAudit_bk)
        Me.rdoAudit_bk = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoAudit_bk)
        Me.tab_form = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.tab_form)
        Me.txtCINNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCINNo)
        Me.txtComMailID = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtComMailID)
        Me.txtCompanyName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCompanyName)
        Me.cmbROC = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbROC)
        Me.txtAdd1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAdd1)
        Me.txtadd2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtadd2)
        Me.txtcity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtcity)
        Me.txtPinCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPinCode)
        Me.Cmbstatename = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmbstatename)
        Me.NewCompanyControl1_DisplayName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.NewCompanyControl1_DisplayName)
        Me.NewCompanyControl1_companyname = New WebControl.WebTextBox()
        Me.Controls.Add(Me.NewCompanyControl1_companyname)
        Me.NewCompanyControl1_MainCategory = New WebControl.WebCombo()
        Me.Controls.Add(Me.NewCompanyControl1_MainCategory)
        Me.WebText_Username = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebText_Username)
        Me.WebText_Password = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebText_Password)
        Me.WebText_CIN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebText_CIN)
        Me.WebText_GLN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebText_GLN)
        Me.WebCombo_CompType = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo_CompType)
        Me.WebCombo_PurposeComp = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo_PurposeComp)
        Me.WebCombo_Statepurposofcomp = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo_Statepurposofcomp)
        Me.WebCombo_SubcatofComp = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo_SubcatofComp)
        Me.dtDt_DtOfIncorp = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtDt_DtOfIncorp)
        Me.rd_Comps = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd_Comps)
        Me.rdCorp = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rdCorp)
        Me.rlisY = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rlisY)
        Me.rd_listN = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd_listN)
        Me.WebText_nameinet = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebText_nameinet)
        Me.WebCombo_CINCategory = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo_CINCategory)
        Me.WebText_DirName1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebText_DirName1)
        Me.WebText_DirNAme2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebText_DirNAme2)
        Me.WebText_DirName3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebText_DirName3)
        Me.WebCombo_EntityType = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebCombo_EntityType)
        Me.RadioButton_nonsubs = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadioButton_nonsubs)
        Me.WebText_Subsidiary = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebText_Subsidiary)
        Me.RadioButton_BOD = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadioButton_BOD)
        Me.rd_Standalone = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd_Standalone)
        Me.RadioButton_CFS = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadioButton_CFS)
        Me.WebText_TotSubs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebText_TotSubs)
        Me.WebText_RegAdd1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebText_RegAdd1)
        Me.WebText_RegAdd1_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebText_RegAdd1_2)
        Me.webText_RegCity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.webText_RegCity)
        Me.WebText_RegPin = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebText_RegPin)
        Me.WebText_RegEmail = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebText_RegEmail)
        Me.WebCombo_RegDist = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebCombo_RegDist)
        Me.WebText_RegPhn = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebText_RegPhn)
        Me.WebText_Regfax = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebText_Regfax)
        Me.WebCombo_Reg_Country = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo_Reg_Country)
        Me.WebCombo_Reg_State = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo_Reg_State)
        Me.webText_corpAdd1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.webText_corpAdd1)
        Me.WebText_corpAdd1_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebText_corpAdd1_2)
        Me.WebText_Corp_City = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebText_Corp_City)
        Me.WebCombo_corpDist = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebCombo_corpDist)
        Me.WebText_corpPin = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebText_corpPin)
        Me.WebText_corpmail = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebText_corpmail)
        Me.WebCombo_Corp_Country = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo_Corp_Country)
        Me.WebCombo_Corp_State = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo_Corp_State)
        Me.txt_verifiedby = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_verifiedby)
        Me.Cmb_corp_tpr_addr_sta0 = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_corp_tpr_addr_sta0)
        Me.txt_regcity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_regcity)
        Me.Cmb_Reg_Office_Issuing_Office = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_Reg_Office_Issuing_Office)
        Me.Txt_ROAOnline = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ROAOnline)
        Me.txt_aadharnum = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_aadharnum)
        Me.txt_regpin = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_regpin)
        Me.txt_regemailid = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_regemailid)
        Me.cmb_regofstate = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_regofstate)
        Me.Cmb_corp_tpr_addr_Dis = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_corp_tpr_addr_Dis)
        Me.Txt_corp_tpr_add1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_corp_tpr_add1)
        Me.Txt_corp_tpr_add2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_corp_tpr_add2)
        Me.txt_corpcity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_corpcity)
        Me.txt_corppin = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_corppin)
        Me.txt_corpemailid = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_corpemailid)
        Me.cmb_corpostate = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_corpostate)
        Me.Cmb_corp_tpr_addr_Dis1 = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_corp_tpr_addr_Dis1)
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox4)
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox6)
        Me.txt_CompanyNameD = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CompanyNameD)
        Me.txt_logname = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_logname)
        Me.txt_pass = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_pass)
        Me.cmb_Status = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Status)
        Me.cmb_TypeOfcomp = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_TypeOfcomp)
        Me.Cmb_corp_tpr_addr_sta = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_corp_tpr_addr_sta)
        Me.cmb_companyname = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_companyname)
        Me.rdb_verifiedyes = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rdb_verifiedyes)
        Me.Rdb_verifiedno = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.Rdb_verifiedno)
        Me.chkdtCinIncorporationDate = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chkdtCinIncorporationDate)
        Me.dtCinIncorporationDate = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.dtCinIncorporationDate)
        Me.txtbus = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtbus)
        Me.txtPri_act = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPri_act)
        Me.cboTypeEntity = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboTypeEntity)
        Me.chktry_cur_bookss = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chktry_cur_bookss)
        Me.chk_loan_fin = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_loan_fin)
        Me.txt_loan_fin = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_loan_fin)
        Me.RdoAsperoffice = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RdoAsperoffice)
        Me.rdoAsperdeclaration = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoAsperdeclaration)
        Me.rdoAsperDateLLP = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoAsperDateLLP)
        Me.TxtAsperDateLLP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtAsperDateLLP)
        Me.txtWebsite = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtWebsite)
        Me.txtLLP_CIN_No = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLLP_CIN_No)
        Me.txt_dpan_no = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_dpan_no)
        Me.dtllp_end_yr = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtllp_end_yr)
        Me.txtfinya_Name = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtfinya_Name)
        Me.txtfinya_pan = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtfinya_pan)
        Me.txtfinya_add = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtfinya_add)
        Me.txtfinya_des = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtfinya_des)
        Me.txtfinya_email = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtfinya_email)
        Me.cboDSC_Tot = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboDSC_Tot)
        Me.cboDSC_Type = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboDSC_Type)
        Me.cboselect = New WebControl.WebTextBox()
        Me.Controls.Add(Me.cboselect)
        Me.txtDirector_Telno = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDirector_Telno)
        Me.txtDSC_Remarks = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDSC_Remarks)
        Me.txtptanam = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtptanam)
        Me.txtptapan = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtptapan)
        Me.txtptaadd = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtptaadd)
        Me.txtptades = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtptades)
        Me.txtptaemail = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtptaemail)
        Me.cboptaDSC_Tot = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboptaDSC_Tot)
        Me.cboptaDSC_Type = New WebControl.WebTextBox()
        Me.Controls.Add(Me.cboptaDSC_Type)
        Me.cboptaselect = New WebControl.WebTextBox()
        Me.Controls.Add(Me.cboptaselect)
        Me.cboRoc = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboRoc)
        Me.txtCor_name = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCor_name)
        Me.txtCor_add = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCor_add)
        Me.cboStatus = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboStatus)
        Me.txtAD_Add_Name = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAD_Add_Name)
        Me.txtAD_Add_type = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAD_Add_type)
        Me.txtCIN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCIN)
        Me.ddl_Group = New WebControl.WebCombo()
        Me.Controls.Add(Me.ddl_Group)
        Me.txt_ledParent = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ledParent)
        Me.txt_ledParentName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ledParentName)
        Me.rd_ProjId = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd_ProjId)
        Me.txt_ProjId = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ProjId)
        Me.txt_buyShortName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_buyShortName)
        Me.txt_buyName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_buyName)
        Me.txt_buyMname = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_buyMname)
        Me.chk_ledCheckunder = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_ledCheckunder)
        Me.txt_ledAddr1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ledAddr1)
        Me.txt_ledCity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ledCity)
        Me.cmb_ledCountry = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_ledCountry)
        Me.txt_ledCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ledCode)
        Me.txt_ledUserCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ledUserCode)
        Me.txt_ledState = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ledState)
        Me.cmb_ledCont = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_ledCont)
        Me.cmb_ledPin = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_ledPin)
        Me.txt_ledMobile = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ledMobile)
        Me.cmb_ledContBilm = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_ledContBilm)
        Me.txt_incTaxPanNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_incTaxPanNo)
        Me.cmb_incNtr253 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_incNtr253)
        Me.cmb_incNr44C = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_incNr44C)
        Me.cmb_incSectionDtls = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_incSectionDtls)
        Me.cmb_incSectPurchaseJewellery = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_incSectPurchaseJewellery)
        Me.txt_ledShortCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ledShortCode)
        Me.rd_ledreport = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd_ledreport)
        Me.rd_billreport = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd_billreport)
        Me.txt_ledTitle = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ledTitle)
        Me.txt_ledAliasName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ledAliasName)
        Me.RadTabClassificationDetails = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.RadTabClassificationDetails)
        Me.txtInCorDOB = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtInCorDOB)
        Me.txtLLPinCDt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLLPinCDt)
        Me.Cmb_AssetLev = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_AssetLev)
        Me.Cmb_Enterprslevl = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_Enterprslevl)
        Me.Cmb_DataCriteria = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_DataCriteria)
        Me.Chk_Freehold = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.Chk_Freehold)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents tsTabMonth_Mc_CDDA As WebControl.WebTextBox
    Friend WithEvents tsTblDate_Mc_CDDA As WebControl.WebTextBox
    Friend WithEvents tsTblName_Mc_CDDA As WebControl.WebTextBox
    Friend WithEvents tsTblAddressNP_Mc_CDDA As WebControl.WebTextBox
    Friend WithEvents tsTblPerAddress_Mc_CDDA As WebControl.WebTextBox
    Friend WithEvents tsTblCngAddress As WebControl.WebTextBox
    Friend WithEvents tblAuditDetails As WebControl.WebTextBox
    Friend WithEvents tsTabMonth_Mc_Bank As WebControl.WebTextBox
    Friend WithEvents TsTxt_CDDA_CNM As WebControl.WebTextBox
    Friend WithEvents Cmb_PanNo As WebControl.WebCombo
    Friend WithEvents chk_aadhar As System.Windows.Forms.CheckBox
    Friend WithEvents rdb_VerifiedYes1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_IdentityV As System.Windows.Forms.RadioButton
    Friend WithEvents Cmb_regoffcontact As WebControl.WebCombo
    Friend WithEvents Cmb_corpoffcontact As WebControl.WebCombo
    Friend WithEvents txt_numofsub As WebControl.WebTextBox
    Friend WithEvents rdb_VerifiedNo1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Identity_VNo As System.Windows.Forms.RadioButton
    Friend WithEvents cmb_companysubcat As WebControl.WebCombo
    Friend WithEvents dtp_VerificationDclrs As System.Windows.Forms.DateTimePicker
    Friend WithEvents rdb_VPrivatey As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_vpubliclc As System.Windows.Forms.RadioButton
    Friend WithEvents radAudit_bk As WebControl.WebCheckBox
    Friend WithEvents rdoAudit_bk As WebControl.WebRadioButton
    Friend WithEvents tab_form As System.Windows.Forms.TabControl
    Friend WithEvents txtCINNo As WebControl.WebTextBox
    Friend WithEvents txtComMailID As WebControl.WebTextBox
    Friend WithEvents txtCompanyName As WebControl.WebTextBox
    Friend WithEvents cmbROC As WebControl.WebCombo
    Friend WithEvents txtAdd1 As WebControl.WebTextBox
    Friend WithEvents txtadd2 As WebControl.WebTextBox
    Friend WithEvents txtcity As WebControl.WebTextBox
    Friend WithEvents txtPinCode As WebControl.WebTextBox
    Friend WithEvents Cmbstatename As WebControl.WebCombo
    Friend WithEvents NewCompanyControl1_DisplayName As WebControl.WebTextBox
    Friend WithEvents NewCompanyControl1_companyname As WebControl.WebTextBox
    Friend WithEvents NewCompanyControl1_MainCategory As WebControl.WebCombo
    Friend WithEvents WebText_Username As WebControl.WebTextBox
    Friend WithEvents WebText_Password As WebControl.WebTextBox
    Friend WithEvents WebText_CIN As WebControl.WebTextBox
    Friend WithEvents WebText_GLN As WebControl.WebTextBox
    Friend WithEvents WebCombo_CompType As WebControl.WebCombo
    Friend WithEvents WebCombo_PurposeComp As WebControl.WebCombo
    Friend WithEvents WebCombo_Statepurposofcomp As WebControl.WebCombo
    Friend WithEvents WebCombo_SubcatofComp As WebControl.WebCombo
    Friend WithEvents dtDt_DtOfIncorp As System.Windows.Forms.DateTimePicker
    Friend WithEvents rd_Comps As WebControl.WebCheckBox
    Friend WithEvents rdCorp As WebControl.WebCheckBox
    Friend WithEvents rlisY As WebControl.WebCheckBox
    Friend WithEvents rd_listN As WebControl.WebCheckBox
    Friend WithEvents WebText_nameinet As WebControl.WebTextBox
    Friend WithEvents WebCombo_CINCategory As WebControl.WebCombo
    Friend WithEvents WebText_DirName1 As WebControl.WebTextBox
    Friend WithEvents WebText_DirNAme2 As WebControl.WebTextBox
    Friend WithEvents WebText_DirName3 As WebControl.WebTextBox
    Friend WithEvents WebCombo_EntityType As WebControl.WebTextBox
    Friend WithEvents RadioButton_nonsubs As System.Windows.Forms.RadioButton
    Friend WithEvents WebText_Subsidiary As WebControl.WebTextBox
    Friend WithEvents RadioButton_BOD As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_CFS As System.Windows.Forms.RadioButton
    Friend WithEvents rd_Standalone As WebControl.WebCheckBox
    Friend WithEvents WebText_TotSubs As WebControl.WebTextBox
    Friend WithEvents WebText_RegAdd1 As WebControl.WebTextBox
    Friend WithEvents WebText_RegAdd1_2 As WebControl.WebTextBox
    Friend WithEvents webText_RegCity As WebControl.WebTextBox
    Friend WithEvents WebText_RegPin As WebControl.WebTextBox
    Friend WithEvents WebText_RegEmail As WebControl.WebTextBox
    Friend WithEvents WebCombo_RegDist As WebControl.WebTextBox
    Friend WithEvents WebText_RegPhn As WebControl.WebTextBox
    Friend WithEvents WebText_Regfax As WebControl.WebTextBox
    Friend WithEvents WebCombo_Reg_Country As WebControl.WebCombo
    Friend WithEvents WebCombo_Reg_State As WebControl.WebCombo
    Friend WithEvents webText_corpAdd1 As WebControl.WebTextBox
    Friend WithEvents WebText_corpAdd1_2 As WebControl.WebTextBox
    Friend WithEvents WebText_Corp_City As WebControl.WebTextBox
    Friend WithEvents WebCombo_corpDist As WebControl.WebTextBox
    Friend WithEvents WebText_corpPin As WebControl.WebTextBox
    Friend WithEvents WebText_corpmail As WebControl.WebTextBox
    Friend WithEvents WebCombo_Corp_Country As WebControl.WebCombo
    Friend WithEvents WebCombo_Corp_State As WebControl.WebCombo
    Friend WithEvents txt_verifiedby As WebControl.WebTextBox
    Friend WithEvents Cmb_corp_tpr_addr_sta0 As WebControl.WebCombo
    Friend WithEvents txt_regcity As WebControl.WebTextBox
    Friend WithEvents Cmb_Reg_Office_Issuing_Office As WebControl.WebCombo
    Friend WithEvents Txt_ROAOnline As WebControl.WebTextBox
    Friend WithEvents txt_aadharnum As WebControl.WebTextBox
    Friend WithEvents txt_regpin As WebControl.WebTextBox
    Friend WithEvents txt_regemailid As WebControl.WebTextBox
    Friend WithEvents cmb_regofstate As WebControl.WebCombo
    Friend WithEvents Cmb_corp_tpr_addr_Dis As WebControl.WebCombo
    Friend WithEvents Txt_corp_tpr_add1 As WebControl.WebTextBox
    Friend WithEvents Txt_corp_tpr_add2 As WebControl.WebTextBox
    Friend WithEvents txt_corpcity As WebControl.WebTextBox
    Friend WithEvents txt_corppin As WebControl.WebTextBox
    Friend WithEvents txt_corpemailid As WebControl.WebTextBox
    Friend WithEvents cmb_corpostate As WebControl.WebCombo
    Friend WithEvents Cmb_corp_tpr_addr_Dis1 As WebControl.WebCombo
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents txt_CompanyNameD As WebControl.WebTextBox
    Friend WithEvents txt_logname As WebControl.WebTextBox
    Friend WithEvents txt_pass As WebControl.WebTextBox
    Friend WithEvents cmb_Status As WebControl.WebCombo
    Friend WithEvents cmb_TypeOfcomp As WebControl.WebCombo
    Friend WithEvents Cmb_corp_tpr_addr_sta As WebControl.WebCombo
    Friend WithEvents cmb_companyname As WebControl.WebCombo
    Friend WithEvents rdb_verifiedyes As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_verifiedno As System.Windows.Forms.RadioButton
    Friend WithEvents chkdtCinIncorporationDate As WebControl.WebCheckBox
    Friend WithEvents dtCinIncorporationDate As WebControl.WebCheckBox
    Friend WithEvents txtbus As WebControl.WebTextBox
    Friend WithEvents txtPri_act As WebControl.WebTextBox
    Friend WithEvents cboTypeEntity As WebControl.WebCombo
    Friend WithEvents chktry_cur_bookss As WebControl.WebCheckBox
    Friend WithEvents chk_loan_fin As System.Windows.Forms.CheckBox
    Friend WithEvents txt_loan_fin As WebControl.WebTextBox
    Friend WithEvents RdoAsperoffice As WebControl.WebRadioButton
    Friend WithEvents rdoAsperdeclaration As WebControl.WebRadioButton
    Friend WithEvents rdoAsperDateLLP As WebControl.WebRadioButton
    Friend WithEvents TxtAsperDateLLP As WebControl.WebTextBox
    Friend WithEvents txtWebsite As WebControl.WebTextBox
    Friend WithEvents txtLLP_CIN_No As WebControl.WebTextBox
    Friend WithEvents txt_dpan_no As WebControl.WebTextBox
    Friend WithEvents dtllp_end_yr As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtfinya_Name As WebControl.WebTextBox
    Friend WithEvents txtfinya_pan As WebControl.WebTextBox
    Friend WithEvents txtfinya_add As WebControl.WebTextBox
    Friend WithEvents txtfinya_des As WebControl.WebTextBox
    Friend WithEvents txtfinya_email As WebControl.WebTextBox
    Friend WithEvents cboDSC_Tot As WebControl.WebCombo
    Friend WithEvents cboDSC_Type As WebControl.WebCombo
    Friend WithEvents cboselect As WebControl.WebTextBox
    Friend WithEvents txtDirector_Telno As WebControl.WebTextBox
    Friend WithEvents txtDSC_Remarks As WebControl.WebTextBox
    Friend WithEvents txtptanam As WebControl.WebTextBox
    Friend WithEvents txtptapan As WebControl.WebTextBox
    Friend WithEvents txtptaadd As WebControl.WebTextBox
    Friend WithEvents txtptades As WebControl.WebTextBox
    Friend WithEvents txtptaemail As WebControl.WebTextBox
    Friend WithEvents cboptaDSC_Tot As WebControl.WebCombo
    Friend WithEvents cboptaDSC_Type As WebControl.WebTextBox
    Friend WithEvents cboptaselect As WebControl.WebTextBox
    Friend WithEvents cboRoc As WebControl.WebCombo
    Friend WithEvents txtCor_name As WebControl.WebTextBox
    Friend WithEvents txtCor_add As WebControl.WebTextBox
    Friend WithEvents cboStatus As WebControl.WebCombo
    Friend WithEvents txtAD_Add_Name As WebControl.WebTextBox
    Friend WithEvents txtAD_Add_type As WebControl.WebTextBox
    Friend WithEvents txtCIN As WebControl.WebTextBox
    Friend WithEvents ddl_Group As WebControl.WebCombo
    Friend WithEvents txt_ledParent As WebControl.WebTextBox
    Friend WithEvents txt_ledParentName As WebControl.WebTextBox
    Friend WithEvents rd_ProjId As WebControl.WebCheckBox
    Friend WithEvents txt_ProjId As WebControl.WebTextBox
    Friend WithEvents txt_buyShortName As WebControl.WebTextBox
    Friend WithEvents txt_buyName As WebControl.WebTextBox
    Friend WithEvents txt_buyMname As WebControl.WebTextBox
    Friend WithEvents chk_ledCheckunder As System.Windows.Forms.CheckBox
    Friend WithEvents txt_ledAddr1 As WebControl.WebTextBox
    Friend WithEvents txt_ledCity As WebControl.WebTextBox
    Friend WithEvents cmb_ledCountry As WebControl.WebCombo
    Friend WithEvents txt_ledCode As WebControl.WebTextBox
    Friend WithEvents txt_ledUserCode As WebControl.WebTextBox
    Friend WithEvents txt_ledState As WebControl.WebTextBox
    Friend WithEvents cmb_ledCont As WebControl.WebCombo
    Friend WithEvents cmb_ledPin As WebControl.WebCombo
    Friend WithEvents txt_ledMobile As WebControl.WebTextBox
    Friend WithEvents cmb_ledContBilm As WebControl.WebCombo
    Friend WithEvents txt_incTaxPanNo As WebControl.WebTextBox
    Friend WithEvents cmb_incNtr253 As WebControl.WebCombo
    Friend WithEvents cmb_incNr44C As WebControl.WebCombo
    Friend WithEvents cmb_incSectionDtls As WebControl.WebCombo
    Friend WithEvents cmb_incSectPurchaseJewellery As WebControl.WebCombo
    Friend WithEvents txt_ledShortCode As WebControl.WebTextBox
    Friend WithEvents rd_ledreport As WebControl.WebCheckBox
    Friend WithEvents rd_billreport As WebControl.WebCheckBox
    Friend WithEvents txt_ledTitle As WebControl.WebTextBox
    Friend WithEvents txt_ledAliasName As WebControl.WebTextBox
    Friend WithEvents RadTabClassificationDetails As System.Windows.Forms.TabControl
    Friend WithEvents txtInCorDOB As WebControl.WebTextBox
    Friend WithEvents txtLLPinCDt As WebControl.WebTextBox
    Friend WithEvents Cmb_AssetLev As WebControl.WebCombo
    Friend WithEvents Cmb_Enterprslevl As WebControl.WebCombo
    Friend WithEvents Cmb_DataCriteria As WebControl.WebCombo
    Friend WithEvents Chk_Freehold As WebControl.WebCheckBox
End Class
