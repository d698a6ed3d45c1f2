Partial Class frm_Form1A
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_attch33 As System.Windows.Forms.Label
    Friend WithEvents grp_attch33 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_attch33 As WebControl.WebRadioButton
    Friend WithEvents rb_attch331 As WebControl.WebRadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_attch31 As System.Windows.Forms.Label
    Friend WithEvents grp_attch31 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_attch31 As WebControl.WebRadioButton
    Friend WithEvents rb_attch311 As WebControl.WebRadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents grp_attch30 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_attch30 As WebControl.WebRadioButton
    Friend WithEvents rb_attch301 As WebControl.WebRadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lbl_attch29 As System.Windows.Forms.Label
    Friend WithEvents txt_attch29 As WebControl.WebTextBox
    Friend WithEvents txt_attch28 As WebControl.WebTextBox
    Friend WithEvents txt_attch27a As WebControl.WebTextBox
    Friend WithEvents Txt_attch27 As WebControl.WebTextBox
    Friend WithEvents txt_attch26a As WebControl.WebTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Txt_attch26 As WebControl.WebTextBox
    Friend WithEvents txt_attch25 As WebControl.WebTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Txt_attch24 As WebControl.WebTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents grp_attch24 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_attch24 As WebControl.WebRadioButton
    Friend WithEvents rb_attch241 As WebControl.WebRadioButton
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents grp_attch22 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_attch22 As WebControl.WebRadioButton
    Friend WithEvents rb_attch221 As WebControl.WebRadioButton
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents grp_attch20 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_attch20 As WebControl.WebRadioButton
    Friend WithEvents rb_attch201 As WebControl.WebRadioButton
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents cbo_attch19 As WebControl.WebCombo
    Friend WithEvents txt_attch18 As WebControl.WebTextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents grp_attch18 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_attch18 As WebControl.WebRadioButton
    Friend WithEvents rb_attch181 As WebControl.WebRadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grp_attch17 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_attch17 As WebControl.WebRadioButton
    Friend WithEvents rb_attch171 As WebControl.WebRadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn_part4 As System.Windows.Forms.Button
    Friend WithEvents txt_attch32 As WebControl.WebTextBox
    Friend WithEvents txt_attch33 As WebControl.WebTextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents grp_attch34 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_attch34 As WebControl.WebRadioButton
    Friend WithEvents rb_attch341 As WebControl.WebRadioButton
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents grp_attch35 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_attch36 As WebControl.WebTextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents grp_attch36 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_attch36 As WebControl.WebRadioButton
    Friend WithEvents rb_attch361 As WebControl.WebRadioButton
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents grp_attch37 As System.Windows.Forms.GroupBox
    Friend WithEvents btnIsiDataSaham As System.Windows.Forms.Button
    Friend WithEvents tb_CompanyName As WebControl.WebTextBox
    Friend WithEvents New_Application_In_Plain_EnglishTextBox As WebControl.WebTextBox
    Friend WithEvents txtAddTP As WebControl.WebTextBox
    Friend WithEvents txt_AdviserNum As WebControl.WebTextBox
    Friend WithEvents txt_Promoter As WebControl.WebTextBox
    Friend WithEvents TX_acres As WebControl.WebTextBox
    Friend WithEvents CB_afectada_origen As WebControl.WebCombo
    Friend WithEvents BTN_CATASTRO As System.Windows.Forms.Button
    Friend WithEvents Btn_Charger As System.Windows.Forms.Button
    Friend WithEvents Txt_Charger As WebControl.WebTextBox
    Friend WithEvents Btn_Actualiser As System.Windows.Forms.Button
    Friend WithEvents RadioButton4 As WebControl.WebRadioButton
    Friend WithEvents cmb_State_existing_designation As WebControl.WebCombo
    Friend WithEvents chk_ROC_Form18 As WebControl.WebRadioButton
    Friend WithEvents rb_State_Existing As WebControl.WebRadioButton
    Friend WithEvents rb_State_NoChange As WebControl.WebRadioButton
    Friend WithEvents rd_Director_Appointed_Post As System.Windows.Forms.CheckBox
    Friend WithEvents rd_Director_Appointed_Initial As System.Windows.Forms.CheckBox
    Friend WithEvents rd_Reg_Office_Existing As System.Windows.Forms.CheckBox
    Friend WithEvents rd_Reg_Office_New As System.Windows.Forms.CheckBox
    Friend WithEvents rd_Add_Appoint_Director As System.Windows.Forms.CheckBox
    Friend WithEvents lstv_Add_Appoint_Director_Post As System.Windows.Forms.ListView
    Friend WithEvents bg_worker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents btn_Add_People As System.Windows.Forms.Button
    Friend WithEvents lstv_Statn_Promotr_registred As System.Windows.Forms.ListView
    Friend WithEvents rd_Address_New As System.Windows.Forms.RadioButton
    Friend WithEvents rd_AddressFromPICC As System.Windows.Forms.RadioButton
    Friend WithEvents btn_Submit_XBRL As System.Windows.Forms.Button
    Friend WithEvents chk_Save_Form1A As WebControl.WebCheckBox
    Friend WithEvents cmbField41 As WebControl.WebCombo
    Friend WithEvents rdoField34 As WebControl.WebRadioButton
    Friend WithEvents btnDirectors As System.Windows.Forms.Button
    Friend WithEvents rad_daugia_m_truong As WebControl.WebRadioButton
    Friend WithEvents txtSoCPPhoThong As WebControl.WebTextBox
    Friend WithEvents rad_trongnuoc_c As WebControl.WebRadioButton
    Friend WithEvents rad_nuocngoai_c As WebControl.WebRadioButton
    Friend WithEvents WebCombo1 As WebControl.WebCombo
    Friend WithEvents radincorporation As WebControl.WebRadioButton
    Friend WithEvents radnewcompany As WebControl.WebRadioButton
    Friend WithEvents radforeign As WebControl.WebRadioButton
    Friend WithEvents radother As WebControl.WebRadioButton
    Friend WithEvents radmca As WebControl.WebRadioButton
    Friend WithEvents radbranchreports As WebControl.WebRadioButton
    Friend WithEvents radhubreports As WebControl.WebRadioButton
    Friend WithEvents radpan As WebControl.WebRadioButton
    Friend WithEvents radcin As WebControl.WebRadioButton
    Friend WithEvents cmbtype As WebControl.WebCombo
    Friend WithEvents radlodha As WebControl.WebRadioButton
    Friend WithEvents btnCIN As System.Windows.Forms.Button
    Friend WithEvents BW_Comp As System.ComponentModel.BackgroundWorker
    Friend WithEvents chklist As System.Windows.Forms.ListView
    Friend WithEvents radnotapplicable As WebControl.WebRadioButton
    Friend WithEvents txtcin As WebControl.WebTextBox
    Friend WithEvents radlocal As WebControl.WebRadioButton
    Friend WithEvents radlisted As WebControl.WebRadioButton
    Friend WithEvents btnGenerateXML As System.Windows.Forms.Button
    Friend WithEvents txtsrn As WebControl.WebTextBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Panel1 = New UIComponents.GradientPanel()
        Me.TabControl5 = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.TabControl5)
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.btnClsI7F = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnClsI7F)
        Me.btnDelI7F = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnDelI7F)
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label100)
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label132)
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox14)
        Me.RadioButton61 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton61)
        Me.RadioButton60 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton60)
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label130)
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label129)
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label127)
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label128)
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox13)
        Me.RadioButton57 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton57)
        Me.RadioButton58 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton58)
        Me.RadioButton59 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton59)
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label134)
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label125)
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox16)
        Me.RadioButton62 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton62)
        Me.RadioButton63 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton63)
        Me.RadioButton64 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton64)
        Me.RadioButton65 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton65)
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label123)
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label124)
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label126)
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label133)
        Me.ComboBox2 = New WebControl.WebCombo()
        Me.Controls.Add(Me.ComboBox2)
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label120)
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label121)
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox12)
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label122)
        Me.TextBox59 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox59)
        Me.TextBox58 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox58)
        Me.TextBox56 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox56)
        Me.TextBox48 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox48)
        Me.TextBox47 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox47)
        Me.TextBox36 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox36)
        Me.TextBox57 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox57)
        Me.TextBox46 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox46)
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox10)
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox9)
        Me.TextBox55 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox55)
        Me.Label99A = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label99A)
        Me.Label100A = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label100A)
        Me.btnDelI8F = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnDelI8F)
        Me.lvw_I8F = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvw_I8F)
        Me.col_ASSFR = New System.Windows.Forms.ColumnHeader()
        Me.col_ASSTO = New System.Windows.Forms.ColumnHeader()
        Me.col_INSOUAMT = New System.Windows.Forms.ColumnHeader()
        Me.ComboBox17 = New WebControl.WebCombo()
        Me.Controls.Add(Me.ComboBox17)
        Me.ComboBox16 = New WebControl.WebCombo()
        Me.Controls.Add(Me.ComboBox16)
        Me.ComboBox6 = New WebControl.WebCombo()
        Me.Controls.Add(Me.ComboBox6)
        Me.ComboBox15 = New WebControl.WebCombo()
        Me.Controls.Add(Me.ComboBox15)
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label102A = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label102A)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox2)
        Me.RadioButton1 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton1)
        Me.RadioButton2 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton2)
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox23)
        Me.RadioButton66 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton66)
        Me.RadioButton67 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton67)
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label131)
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label135)
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label136)
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox24)
        Me.RadioButton68 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton68)
        Me.RadioButton69 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton69)
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label137)
        Me.RadioButton3 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton3)
        Me.chk_ls = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.chk_ls)
        Me.chk_b = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.chk_b)
        Me.cbob = New WebControl.WebCombo()
        Me.Controls.Add(Me.cbob)
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Txt_see = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_see)
        Me.txtftitreQ = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtftitreQ)
        Me.Chkan = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.Chkan)
        Me.chkin = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.chkin)
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.ListView1)
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.txt_titre = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_titre)
        Me.txt_sedolien = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_sedolien)
        Me.txt_Date_SedolienA = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Date_SedolienA)
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.cbo_informations = New WebControl.WebCombo()
        Me.Controls.Add(Me.cbo_informations)
        Me.BGW_fillListview = New System.ComponentModel.BackgroundWorker()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.Txt_ProchaineCommissiona = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ProchaineCommissiona)
        Me.BTN_Print = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.BTN_Print)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.lbl_attch33 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_attch33)
        Me.grp_attch33 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grp_attch33)
        Me.rb_attch33 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_attch33)
        Me.rb_attch331 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_attch331)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.lbl_attch31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_attch31)
        Me.grp_attch31 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grp_attch31)
        Me.rb_attch31 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_attch31)
        Me.rb_attch311 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_attch311)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.grp_attch30 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grp_attch30)
        Me.rb_attch30 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_attch30)
        Me.rb_attch301 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_attch301)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.lbl_attch29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_attch29)
        Me.txt_attch29 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_attch29)
        Me.txt_attch28 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_attch28)
        Me.txt_attch27a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_attch27a)
        Me.Txt_attch27 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_attch27)
        Me.txt_attch26a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_attch26a)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.Txt_attch26 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_attch26)
        Me.txt_attch25 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_attch25)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label17)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label18)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label19)
        Me.Txt_attch24 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_attch24)
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label20)
        Me.grp_attch24 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grp_attch24)
        Me.rb_attch24 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_attch24)
        Me.rb_attch241 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_attch241)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label21)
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
        Me.grp_attch22 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grp_attch22)
        Me.rb_attch22 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_attch22)
        Me.rb_attch221 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_attch221)
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label33)
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label34)
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label35)
        Me.grp_attch20 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grp_attch20)
        Me.rb_attch20 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_attch20)
        Me.rb_attch201 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_attch201)
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label41)
        Me.cbo_attch19 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cbo_attch19)
        Me.txt_attch18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_attch18)
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label36)
        Me.grp_attch18 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grp_attch18)
        Me.rb_attch18 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_attch18)
        Me.rb_attch181 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_attch181)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.grp_attch17 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grp_attch17)
        Me.rb_attch17 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_attch17)
        Me.rb_attch171 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_attch171)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.btn_part4 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_part4)
        Me.txt_attch32 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_attch32)
        Me.txt_attch33 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_attch33)
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label22)
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label23)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label24)
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label32)
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label37)
        Me.grp_attch34 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grp_attch34)
        Me.rb_attch34 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_attch34)
        Me.rb_attch341 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_attch341)
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label43)
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label44)
        Me.grp_attch35 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grp_attch35)
        Me.txt_attch36 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_attch36)
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label49)
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label50)
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label51)
        Me.grp_attch36 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grp_attch36)
        Me.rb_attch36 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_attch36)
        Me.rb_attch361 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_attch361)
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
        Me.grp_attch37 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grp_attch37)
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.TabControl1)
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.grpBox_ApplicationF = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_ApplicationF)
        Me.rdb_IncorpNewCompany = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_IncorpNewCompany)
        Me.rdb_ChngNameOfExistingComp = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ChngNameOfExistingComp)
        Me.lbl_ApplicationFor = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ApplicationFor)
        Me.lbl_DtlsOfApplicant = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DtlsOfApplicant)
        Me.grpBox_ProposedComp = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_ProposedComp)
        Me.rdb_Prvt1PrsnComp = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Prvt1PrsnComp)
        Me.rdb_PublicComp = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_PublicComp)
        Me.rdb_PrivateComp = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_PrivateComp)
        Me.lbl_ProposedComp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ProposedComp)
        Me.grpBox_TypeOfComp = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_TypeOfComp)
        Me.rdb_ProdComp = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ProdComp)
        Me.rdb_ChapXXIComp = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ChapXXIComp)
        Me.rdb_NewComp = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_NewComp)
        Me.rdb_Sec8Comp = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Sec8Comp)
        Me.lbl_TypeOfComp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_TypeOfComp)
        Me.lbl_NameOfROC = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NameOfROC)
        Me.cmb_NameOfState = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_NameOfState)
        Me.lbl_NameOfState = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NameOfState)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox4)
        Me.lbl_ProposedName_6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ProposedName_6)
        Me.lbl_ProposedName_5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ProposedName_5)
        Me.lbl_ProposedName_4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ProposedName_4)
        Me.lbl_ProposedName_3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ProposedName_3)
        Me.txt_Significance_6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Significance_6)
        Me.txt_Significance_5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Significance_5)
        Me.txt_Significance_4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Significance_4)
        Me.txt_Significance_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Significance_3)
        Me.txt_ProposedName_6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ProposedName_6)
        Me.txt_ProposedName_5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ProposedName_5)
        Me.txt_ProposedName_4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ProposedName_4)
        Me.txt_ProposedName_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ProposedName_3)
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox11)
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox15)
        Me.grpBox_PartA_1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_PartA_1)
        Me.txt_ObjOfPropsdCmpny = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ObjOfPropsdCmpny)
        Me.lbl_ObjOfPropsdCmpny = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ObjOfPropsdCmpny)
        Me.btn_DtlsOfPromoter = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_DtlsOfPromoter)
        Me.lvw_DtlsOfPromoter = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvw_DtlsOfPromoter)
        Me.Category = New System.Windows.Forms.ColumnHeader()
        Me.DIN = New System.Windows.Forms.ColumnHeader()
        Me.NameOfPromoter = New System.Windows.Forms.ColumnHeader()
        Me.cmb_NameOfROC = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_NameOfROC)
        Me.cmb_SubCategory_ProposedComp = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_SubCategory_ProposedComp)
        Me.cmb_Category_ProposedComp = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Category_ProposedComp)
        Me.lbl_SubCategory_ProposedComp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SubCategory_ProposedComp)
        Me.lbl_Category_ProposedComp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Category_ProposedComp)
        Me.cmb_DtlsOfApplicant = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_DtlsOfApplicant)
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox3)
        Me.grpBox_PartA_2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_PartA_2)
        Me.grpBox_ProposedNameInConsonance = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_ProposedNameInConsonance)
        Me.rdb_ProposedNameInConsonance_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ProposedNameInConsonance_Yes)
        Me.rdb_ProposedNameInConsonance_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ProposedNameInConsonance_No)
        Me.lbl_ProposedNameInConsonance = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ProposedNameInConsonance)
        Me.grpBox_ProposedNameIndicativeOfObjects = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_ProposedNameIndicativeOfObjects)
        Me.rdb_ProposedNameIndicativeOfObjects_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ProposedNameIndicativeOfObjects_Yes)
        Me.rdb_ProposedNameIndicativeOfObjects_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ProposedNameIndicativeOfObjects_No)
        Me.lbl_ProposedNameIndicativeOfObjects = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ProposedNameIndicativeOfObjects)
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label53)
        Me.grpBox_NameOfRelatives = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_NameOfRelatives)
        Me.rdb_NameOfRelatives_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_NameOfRelatives_Yes)
        Me.rdb_NameOfRelatives_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_NameOfRelatives_No)
        Me.lbl_NameOfRelatives = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NameOfRelatives)
        Me.grpBox_NameOfPrsnOtherThanPromoter = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_NameOfPrsnOtherThanPromoter)
        Me.rdb_NameOfPrsnOtherThanPromoter_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_NameOfPrsnOtherThanPromoter_Yes)
        Me.rdb_NameOfPrsnOtherThanPromoter_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_NameOfPrsnOtherThanPromoter_No)
        Me.lbl_NameOfPrsnOtherThanPromoter = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NameOfPrsnOtherThanPromoter)
        Me.grpBox_BusinessTakenOverByProposedComp = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_BusinessTakenOverByProposedComp)
        Me.rdb_BusinessTakenOverByProposedComp_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_BusinessTakenOverByProposedComp_Yes)
        Me.rdb_BusinessTakenOverByProposedComp_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_BusinessTakenOverByProposedComp_No)
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label102)
        Me.lbl_BusinessTakenOverByProposedComp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_BusinessTakenOverByProposedComp)
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label104)
        Me.grpBox_PromoterCarryingPartnershpFirm = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_PromoterCarryingPartnershpFirm)
        Me.rdb_PromoterCarryingPartnershpFirm_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_PromoterCarryingPartnershpFirm_Yes)
        Me.rdb_PromoterCarryingPartnershpFirm_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_PromoterCarryingPartnershpFirm_No)
        Me.lbl_PromoterCarryingPartnershpFirm = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PromoterCarryingPartnershpFirm)
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label106)
        Me.txt_NameOfVl_6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NameOfVl_6)
        Me.txt_NameOfVl_5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NameOfVl_5)
        Me.txt_NameOfVl_4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NameOfVl_4)
        Me.txt_NameOfVl_3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NameOfVl_3)
        Me.txt_NameOfVl_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NameOfVl_1)
        Me.txt_Significance_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Significance_1)
        Me.txt_ProposedName_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ProposedName_1)
        Me.lbl_ProposedName_1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ProposedName_1)
        Me.lbl_ProposedName = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ProposedName)
        Me.txt_ClsOfTradeMark = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ClsOfTradeMark)
        Me.lbl_ClsOfTradeMark = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ClsOfTradeMark)
        Me.grpBox_ResembleWithTradeMark = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_ResembleWithTradeMark)
        Me.rdb_ResembleWithTradeMark_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ResembleWithTradeMark_Yes)
        Me.rdb_ResembleWithTradeMark_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ResembleWithTradeMark_No)
        Me.lbl_ResembleWithTradeMark = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ResembleWithTradeMark)
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label38)
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label54)
        Me.grpBox_ProNameIncludePhrs = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_ProNameIncludePhrs)
        Me.rdb_ProNameIncludePhrs_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ProNameIncludePhrs_Yes)
        Me.rdb_ProNameIncludePhrs_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ProNameIncludePhrs_No)
        Me.lbl_ProNameIncludePhrs = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ProNameIncludePhrs)
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label48)
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label47)
        Me.grpBox_InPrincipleApproval = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_InPrincipleApproval)
        Me.rdb_InPrincipleApproval_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_InPrincipleApproval_Yes)
        Me.rdb_InPrincipleApproval_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_InPrincipleApproval_No)
        Me.lbl_Others = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Others)
        Me.cmb_InPrincipleApproval = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_InPrincipleApproval)
        Me.txt_Others = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Others)
        Me.lbl_InPrincipleApproval = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_InPrincipleApproval)
        Me.grpBox_ProNameIncludeWord = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_ProNameIncludeWord)
        Me.rdb_ProNameIncludeWord_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ProNameIncludeWord_Yes)
        Me.rdb_ProNameIncludeWord_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ProNameIncludeWord_No)
        Me.lbl_ProNameIncludeWord = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ProNameIncludeWord)
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label45)
        Me.grpBox_CompanyIs = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_CompanyIs)
        Me.rdb_ExistingComp = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ExistingComp)
        Me.rdb_ForeignHldgComp = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ForeignHldgComp)
        Me.lbl_CompanyIs = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_CompanyIs)
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label39)
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label40)
        Me.btn_PreFill_14b = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_PreFill_14b)
        Me.txt_CINOfExistingComp = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CINOfExistingComp)
        Me.txt_NameOfComp = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NameOfComp)
        Me.lbl_NameOfComp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NameOfComp)
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label108)
        Me.lbl_CINOfExistingComp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_CINOfExistingComp)
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label110)
        Me.grpBox_ProposedNameContainWord = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_ProposedNameContainWord)
        Me.rdb_ProposedNameContainWord_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ProposedNameContainWord_Yes)
        Me.rdb_ProposedNameContainWord_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ProposedNameContainWord_No)
        Me.lbl_ProposedNameContainWord = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ProposedNameContainWord)
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label99)
        Me.grpBox_PartD = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_PartD)
        Me.txt_ReasonsForChngInName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ReasonsForChngInName)
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label84)
        Me.lbl_ReasonsForChngInName = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ReasonsForChngInName)
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label82)
        Me.grpBox_ChngInNameReqChngInMainObj = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_ChngInNameReqChngInMainObj)
        Me.rdb_ChngInNameReqChngInMainObj_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ChngInNameReqChngInMainObj_Yes)
        Me.rdb_ChngInNameReqChngInMainObj_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ChngInNameReqChngInMainObj_No)
        Me.lbl_ChngInNameReqChngInMainObj = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChngInNameReqChngInMainObj)
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label79)
        Me.lbl_ProNameAccrdnceWithRule8_8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ProNameAccrdnceWithRule8_8)
        Me.grpBox_ProNameAccrdnceWithRule8_8 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_ProNameAccrdnceWithRule8_8)
        Me.rdb_ProNameAccrdnceWithRule8_8_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ProNameAccrdnceWithRule8_8_Yes)
        Me.rdb_ProNameAccrdnceWithRule8_8_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ProNameAccrdnceWithRule8_8_No)
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label76)
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label77)
        Me.lbl_ChngOfNameDueToCentralGovt = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChngOfNameDueToCentralGovt)
        Me.grpBox_ChngOfNameDueToCentralGovt = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_ChngOfNameDueToCentralGovt)
        Me.rdb_ChngOfNameDueToCentralGovt_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ChngOfNameDueToCentralGovt_Yes)
        Me.rdb_ChngOfNameDueToCentralGovt_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ChngOfNameDueToCentralGovt_No)
        Me.cmb_DigiSignBy = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_DigiSignBy)
        Me.lbl_DigiSignBy = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DigiSignBy)
        Me.dtp_Dated = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Dated)
        Me.lbl_Dated = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Dated)
        Me.txt_ResoNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ResoNo)
        Me.lbl_ResoNo = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ResoNo)
        Me.lbl_Verification = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Verification)
        Me.txt_ParticularsOfTrdmark = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ParticularsOfTrdmark)
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label56)
        Me.lbl_ParticularsOfTrdmark = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ParticularsOfTrdmark)
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label58)
        Me.grpBox_ProNameBasedOnRegdTrdmark = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_ProNameBasedOnRegdTrdmark)
        Me.rdb_ProNameBasedOnRegdTrdmark_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ProNameBasedOnRegdTrdmark_Yes)
        Me.rdb_ProNameBasedOnRegdTrdmark_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ProNameBasedOnRegdTrdmark_No)
        Me.lbl_ProNameBasedOnRegdTrdmark = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ProNameBasedOnRegdTrdmark)
        Me.lvw_ParticularsOf1stDirector = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvw_ParticularsOf1stDirector)
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.lbl_ParticularsOf1stDirector = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ParticularsOf1stDirector)
        Me.txt_NameOfVl_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NameOfVl_2)
        Me.txt_Significance_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Significance_2)
        Me.txt_ProposedName_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ProposedName_2)
        Me.lbl_ProposedName_2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ProposedName_2)
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ID_DirList = New System.Windows.Forms.ColumnHeader()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label57)
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label55)
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label52)
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label46)
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label42)
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label78)
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label75)
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label73)
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label72)
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label69)
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label80)
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label89)
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label88)
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label86)
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label85)
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label92)
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label91)
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label90)
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label98)
        Me.cmb_ClsOfTradeMark = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_ClsOfTradeMark)
        Me.ID_Promoter = New System.Windows.Forms.ColumnHeader()
        Me.bkw_loaddata = New System.ComponentModel.BackgroundWorker()
        Me.Categorycode = New System.Windows.Forms.ColumnHeader()
        Me.ID = New System.Windows.Forms.ColumnHeader()
        Me.btn_GeneratePDF = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_GeneratePDF)
        Me.lbl_yesspecify = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_yesspecify)
        Me.lblEnterParmoter = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblEnterParmoter)
        Me.TxtEnter = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtEnter)
        Me.btn_UplTemp = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_UplTemp)
        Me.btnIsiDataSaham = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnIsiDataSaham)
        Me.tb_CompanyName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.tb_CompanyName)
        Me.New_Application_In_Plain_EnglishTextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.New_Application_In_Plain_EnglishTextBox)
        Me.txtAddTP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAddTP)
        Me.txt_AdviserNum = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AdviserNum)
        Me.txt_Promoter = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Promoter)
        Me.TX_acres = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TX_acres)
        Me.CB_afectada_origen = New WebControl.WebCombo()
        Me.Controls.Add(Me.CB_afectada_origen)
        Me.BTN_CATASTRO = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.BTN_CATASTRO)
        Me.Btn_Charger = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Btn_Charger)
        Me.Txt_Charger = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Charger)
        Me.Btn_Actualiser = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Btn_Actualiser)
        Me.RadioButton4 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton4)
        Me.cmb_State_existing_designation = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_State_existing_designation)
        Me.chk_ROC_Form18 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.chk_ROC_Form18)
        Me.rb_State_Existing = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_State_Existing)
        Me.rb_State_NoChange = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_State_NoChange)
        Me.rd_Director_Appointed_Post = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.rd_Director_Appointed_Post)
        Me.rd_Director_Appointed_Initial = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.rd_Director_Appointed_Initial)
        Me.rd_Reg_Office_Existing = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.rd_Reg_Office_Existing)
        Me.rd_Reg_Office_New = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.rd_Reg_Office_New)
        Me.rd_Add_Appoint_Director = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.rd_Add_Appoint_Director)
        Me.lstv_Add_Appoint_Director_Post = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lstv_Add_Appoint_Director_Post)
        Me.bg_worker1 = New System.ComponentModel.BackgroundWorker()
        Me.btn_Add_People = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Add_People)
        Me.lstv_Statn_Promotr_registred = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lstv_Statn_Promotr_registred)
        Me.rd_Address_New = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rd_Address_New)
        Me.rd_AddressFromPICC = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rd_AddressFromPICC)
        Me.btn_Submit_XBRL = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Submit_XBRL)
        Me.chk_Save_Form1A = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_Save_Form1A)
        Me.cmbField41 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbField41)
        Me.rdoField34 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoField34)
        Me.btnDirectors = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnDirectors)
        Me.rad_daugia_m_truong = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_daugia_m_truong)
        Me.txtSoCPPhoThong = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSoCPPhoThong)
        Me.rad_trongnuoc_c = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_trongnuoc_c)
        Me.rad_nuocngoai_c = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_nuocngoai_c)
        Me.WebCombo1 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo1)
        Me.radincorporation = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.radincorporation)
        Me.radnewcompany = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.radnewcompany)
        Me.radforeign = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.radforeign)
        Me.radother = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.radother)
        Me.radmca = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.radmca)
        Me.radbranchreports = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.radbranchreports)
        Me.radhubreports = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.radhubreports)
        Me.radpan = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.radpan)
        Me.radcin = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.radcin)
        Me.cmbtype = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbtype)
        Me.radlodha = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.radlodha)
        Me.btnCIN = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnCIN)
        Me.BW_Comp = New System.ComponentModel.BackgroundWorker()
        Me.chklist = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.chklist)
        Me.radnotapplicable = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.radnotapplicable)
        Me.txtcin = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtcin)
        Me.radlocal = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.radlocal)
        Me.radlisted = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.radlisted)
        Me.btnGenerateXML = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnGenerateXML)
        Me.txtsrn = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtsrn)
        Me.tx_Response = New WebControl.WebTextBox()
        Me.Controls.Add(Me.tx_Response)
        Me.TextBox45 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox45)
        Me.TextBox89 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox89)
        Me.TextBox81 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox81)
        Me.TextBox73 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox73)
        Me.TextBox65 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox65)
        Me.ComboBox5 = New WebControl.WebCombo()
        Me.Controls.Add(Me.ComboBox5)
        Me.TextBox85 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox85)
        Me.TextBox77 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox77)
        Me.TextBox69 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox69)
        Me.TextBox61 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox61)
        Me.TextBox53 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox53)
        Me.cmbmeasure = New WebControl.WebTextBox()
        Me.Controls.Add(Me.cmbmeasure)
        Me.cmbheader = New WebControl.WebTextBox()
        Me.Controls.Add(Me.cmbheader)
        Me.TextBox33 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox33)
        Me.TextBox41 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox41)
        Me.TextBox37 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox37)
        Me.TextBox93 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox93)
        Me.ComboBox10 = New WebControl.WebCombo()
        Me.Controls.Add(Me.ComboBox10)
        Me.ComboBox3 = New WebControl.WebCombo()
        Me.Controls.Add(Me.ComboBox3)
        Me.TextBox4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox4)
        Me.txtlineno = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtlineno)
        Me.Form1ATabControl = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.Form1ATabControl)
        Me.Code_of_EthicsRadioButton = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.Code_of_EthicsRadioButton)
        Me.Other_Fund_CheckBox = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.Other_Fund_CheckBox)
        Me.Affiliated_with_FinancialCompanyYesRadioButton = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.Affiliated_with_FinancialCompanyYesRadioButton)
        Me.Adviser_or_Sub_Adviser_CheckBox = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.Adviser_or_Sub_Adviser_CheckBox)
        Me.Affiliated_with_FinancialCompanyNoRadioButton = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.Affiliated_with_FinancialCompanyNoRadioButton)
        Me.Code_of_Ethics_Violation_YesRadioButton = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.Code_of_Ethics_Violation_YesRadioButton)
        Me.NoneRadioButton = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.NoneRadioButton)
        Me.rb_desagrupadosd = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_desagrupadosd)
        Me.rb_seguroalpla = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_seguroalpla)
        Me.cb_tipo_ent = New WebControl.WebTextBox()
        Me.Controls.Add(Me.cb_tipo_ent)
        Me.cb_objsocial = New WebControl.WebTextBox()
        Me.Controls.Add(Me.cb_objsocial)
        Me.rb_noobligadodc = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_noobligadodc)
        Me.rb_Cuentasplazo = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_Cuentasplazo)
        Me.rb_persona_nat = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_persona_nat)
        Me.rb_informativode = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_informativode)
        Me.rb_desagrupadoxc = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_desagrupadoxc)
        Me.tabTabProfiles = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.tabTabProfiles)
        Me.rbBagian1SahamDdalam4 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbBagian1SahamDdalam4)
        Me.rbBagian1SahamDdalam5 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbBagian1SahamDdalam5)
        Me.rbBagian1SahamDdalamTdk5 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbBagian1SahamDdalamTdk5)
        Me.rbBagian1SahamDdalamTdk4 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbBagian1SahamDdalamTdk4)
        Me.rbAnggaranDasar1 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbAnggaranDasar1)
        Me.rbAnggaranDasar2 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbAnggaranDasar2)
        Me.rbAnggaranDasar3 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbAnggaranDasar3)
        Me.cmbBagian1JumlahSahamDdalam6Thn = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbBagian1JumlahSahamDdalam6Thn)
        Me.ComboBox2T1 = New WebControl.WebCombo()
        Me.Controls.Add(Me.ComboBox2T1)
        Me.cmbJumlahSahamDdalamMmilikBadan = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbJumlahSahamDdalamMmilikBadan)
        Me.textboxdd = New WebControl.WebTextBox()
        Me.Controls.Add(Me.textboxdd)
        Me.tbMemlliki = New WebControl.WebTextBox()
        Me.Controls.Add(Me.tbMemlliki)
        Me.cmbBagian1JumlahSahamDisetor = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbBagian1JumlahSahamDisetor)
        Me.RadioButton14 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton14)
        Me.RadioButton16 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton16)
        Me.RadioButton11 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton11)
        Me.RadioButton13 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton13)
        Me.ComboBox4 = New WebControl.WebCombo()
        Me.Controls.Add(Me.ComboBox4)
        Me.RadioButton12 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton12)
        Me.RadioButton18 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton18)
        Me.RadioButton17 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton17)
        Me.tabctl = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.tabctl)
        Me.RadioButton9 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton9)
        Me.RadioButton5 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton5)
        Me.RadioButton7 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton7)
        Me.RadioButton6 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton6)
        Me.RadioButton15 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton15)
        Me.RadioButton10 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton10)
        Me.rb_Nominee = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_Nominee)
        Me.rb_CompanyLtd = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_CompanyLtd)
        Me.cbo_JobTitle = New WebControl.WebCombo()
        Me.Controls.Add(Me.cbo_JobTitle)
        Me.cbo_JobDescAOF = New WebControl.WebCombo()
        Me.Controls.Add(Me.cbo_JobDescAOF)
        Me.tcForm1A = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.tcForm1A)
        Me.rb_Officer = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_Officer)
        Me.rb_NonProfitMember = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_NonProfitMember)
        Me.rb_Representative = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_Representative)
        Me.rb_OtherEntity = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_OtherEntity)
        Me.rb_ExeDirec = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_ExeDirec)
        Me.ComboBox45 = New WebControl.WebCombo()
        Me.Controls.Add(Me.ComboBox45)
        Me.ComboBox44 = New WebControl.WebCombo()
        Me.Controls.Add(Me.ComboBox44)
        Me.rdoFS = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoFS)
        Me.rdoAI = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoAI)
        Me.cmbEI = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbEI)
        Me.cmbIT = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbIT)
        Me.rdoNC = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoNC)
        Me.rdoLT = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoLT)
        Me.cbo_LCType = New WebControl.WebCombo()
        Me.Controls.Add(Me.cbo_LCType)
        Me.rdo_IsClassA = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_IsClassA)
        Me.rdo_IsUpdate = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_IsUpdate)
        Me.cbo_LC = New WebControl.WebCombo()
        Me.Controls.Add(Me.cbo_LC)
        Me.tbc_Main = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.tbc_Main)
        Me.rdo_IsClassB = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_IsClassB)
        Me.rdo_IsInit = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_IsInit)
        Me.rdo_IsDeregister = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_IsDeregister)
        Me.rdo_IsNameChange = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_IsNameChange)
        Me.rdo_IsVariation = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_IsVariation)
        Me.RB_noajuste_cabida = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RB_noajuste_cabida)
        Me.RB_terreros = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RB_terreros)
        Me.RB_ayuntamiento = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RB_ayuntamiento)
        Me.RB_sanjuan_membrilla = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RB_sanjuan_membrilla)
        Me.RB_san_alcazar = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RB_san_alcazar)
        Me.RB_concentrar = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RB_concentrar)
        Me.RB_ajuste_cabida = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RB_ajuste_cabida)
        Me.Cmb_Info = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_Info)
        Me.Cmb_formTyp = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_formTyp)
        Me.Cmb_FormS = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_FormS)
        Me.cmb_Purpose_Designation = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Purpose_Designation)
        Me.cmb_state_reg_office_detail = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_state_reg_office_detail)
        Me.cmb_state_reg_office_detail_One = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_state_reg_office_detail_One)
        Me.drpChargeInMCA_Activeinall = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.drpChargeInMCA_Activeinall)
        Me.drpChargeInMCA_Partiallysatisfied = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.drpChargeInMCA_Partiallysatisfied)
        Me.drpChargeInMCA_Memorandumofsatisfactiononly = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.drpChargeInMCA_Memorandumofsatisfactiononly)
        Me.drpChargeInMCA_Fullysatisfied = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.drpChargeInMCA_Fullysatisfied)
        Me.dgPrommember = New WebControl.WebCombo()
        Me.Controls.Add(Me.dgPrommember)
        Me.dgDirMaster = New WebControl.WebCombo()
        Me.Controls.Add(Me.dgDirMaster)
        Me.txtCP_dutrobiphathanhdechuyendoi = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCP_dutrobiphathanhdechuyendoi)
        Me.txtViTriDeTrenBCDKT_Truong = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtViTriDeTrenBCDKT_Truong)
        Me.txtSoCPDatBanCoSat5PhTongSoCP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSoCPDatBanCoSat5PhTongSoCP)
        Me.txtCPDaNiemYet = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCPDaNiemYet)
        Me.txtCPDaHuyNiemYet = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCPDaHuyNiemYet)
        Me.txtSoLanThayDoiGPKD_Truong = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSoLanThayDoiGPKD_Truong)
        Me.dataGrid_C = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.dataGrid_C)
        Me.txt_sodong_m = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_sodong_m)
        Me.lisViewHoatDong = New WebControl.WebCombo()
        Me.Controls.Add(Me.lisViewHoatDong)
        Me.chkngaygiaodichtrongky = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.chkngaygiaodichtrongky)
        Me.rad_hoatdongdaune_c = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_hoatdongdaune_c)
        Me.rad_daudutuhanchele_c = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_daudutuhanchele_c)
        Me.cboTenThanhVien = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboTenThanhVien)
        Me.rad_cpvadoanhthusaukhicp_c = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_cpvadoanhthusaukhicp_c)
        Me.cboTheLoaiHoatDong = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboTheLoaiHoatDong)
        Me.rad_hddtpt_c = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_hddtpt_c)
        Me.cboPhuongPhapLapBCLCTT = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboPhuongPhapLapBCLCTT)
        Me.cboBaoCaoTheoLoaiHinh = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboBaoCaoTheoLoaiHinh)
        Me.txtMaChungKhoan = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtMaChungKhoan)
        Me.rad_baocaoketqua_m = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_baocaoketqua_m)
        Me.rad_nguoiphutrach_m_Truong = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_nguoiphutrach_m_Truong)
        Me.rad_BigFour = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_BigFour)
        Me.rad_hangkhac_c = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_hangkhac_c)
        Me.rad_nopthuetheo_c_truong = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_nopthuetheo_c_truong)
        Me.rad_nopthuetheo_m_truong = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_nopthuetheo_m_truong)
        Me.rad_daidien_c_truong = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_daidien_c_truong)
        Me.radUyQuyen_C = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.radUyQuyen_C)
        Me.txtEmailLHC_Truong = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtEmailLHC_Truong)
        Me.txtSoLanDieuChinhGPKD_Truong = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSoLanDieuChinhGPKD_Truong)
        Me.txtWebsiteLHC_Truong = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtWebsiteLHC_Truong)
        Me.txtNgayDieuChinhGanNhatGPKD_Truong = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNgayDieuChinhGanNhatGPKD_Truong)
        Me.txtSoGiayPhepThanhLapHD_Truong = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSoGiayPhepThanhLapHD_Truong)
        Me.txtSoLuongNhanVien_Truong = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSoLuongNhanVien_Truong)
        Me.txtNgayCapThanhLapHD_Truong = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNgayCapThanhLapHD_Truong)
        Me.txtNganhNgheKinhDoanh_Truong = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNganhNgheKinhDoanh_Truong)
        Me.txtNguoiCapThanhLapHD_Truong = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNguoiCapThanhLapHD_Truong)
        Me.txtVonDieuleDaGopTyDong = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtVonDieuleDaGopTyDong)
        Me.txtNoiDangKyKinhDoanh_Truong = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNoiDangKyKinhDoanh_Truong)
        Me.txtTongSoCPDaPhatHanh = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtTongSoCPDaPhatHanh)
        Me.rad_dieugiaotra_m_truong = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_dieugiaotra_m_truong)
        Me.cboSanGiaoDich = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboSanGiaoDich)
        Me.rad_chuyengiao_m_truong = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_chuyengiao_m_truong)
        Me.rad_daugia_c_truong = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_daugia_c_truong)
        Me.txtTenChungKhoan = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtTenChungKhoan)
        Me.txtSoCPUuDai = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSoCPUuDai)
        Me.txtMaCoPhieu = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtMaCoPhieu)
        Me.txtSDTLHC_Truong = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSDTLHC_Truong)
        Me.txtFaxLHC_Truong = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFaxLHC_Truong)
        Me.rad_doichieu_catkc = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_doichieu_catkc)
        Me.rad_dvthucpham_c = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_dvthucpham_c)
        Me.rad_nangluongvatlieu_c = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_nangluongvatlieu_c)
        Me.rad_cpchuyennodauquyen_c = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_cpchuyennodauquyen_c)
        Me.rad_theodanhsachdadang_c = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_theodanhsachdadang_c)
        Me.rad_cogiahan_c = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_cogiahan_c)
        Me.rad_namgiahan_c = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_namgiahan_c)
        Me.rad_phanhuadieu_c = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rad_phanhuadieu_c)
        Me.cboMaThue = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboMaThue)
        Me.cboLoaiTien = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboLoaiTien)
        Me.cboLoaiCoDongPhatHanh = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboLoaiCoDongPhatHanh)
        Me.WC_Action = New WebControl.WebCombo()
        Me.Controls.Add(Me.WC_Action)
        Me.pnlAction = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnlAction)
        Me.radothers = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.radothers)
        Me.radexistingcompany = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.radexistingcompany)
        Me.radothercompany = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.radothercompany)
        Me.radadh = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.radadh)
        Me.radself = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.radself)
        Me.cmbbranchreports = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbbranchreports)
        Me.txtpan = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtpan)
        Me.txtformname = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtformname)
        Me.txtothers = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtothers)
        Me.pnlothers = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pnlothers)
        Me.radyes = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.radyes)
        Me.radno = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.radno)
        Me.radindividual = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.radindividual)
        Me.radrectifydefect = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.radrectifydefect)
        Me.radrevisedreturn = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.radrevisedreturn)
        Me.lblfaceval = New WebControl.WebTextBox()
        Me.Controls.Add(Me.lblfaceval)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents tx_Response As WebControl.WebTextBox
    Friend WithEvents TextBox45 As WebControl.WebTextBox
    Friend WithEvents TextBox89 As WebControl.WebTextBox
    Friend WithEvents TextBox81 As WebControl.WebTextBox
    Friend WithEvents TextBox73 As WebControl.WebTextBox
    Friend WithEvents TextBox65 As WebControl.WebTextBox
    Friend WithEvents ComboBox5 As WebControl.WebCombo
    Friend WithEvents TextBox85 As WebControl.WebTextBox
    Friend WithEvents TextBox77 As WebControl.WebTextBox
    Friend WithEvents TextBox69 As WebControl.WebTextBox
    Friend WithEvents TextBox61 As WebControl.WebTextBox
    Friend WithEvents TextBox53 As WebControl.WebTextBox
    Friend WithEvents cmbmeasure As WebControl.WebTextBox
    Friend WithEvents cmbheader As WebControl.WebTextBox
    Friend WithEvents TextBox33 As WebControl.WebTextBox
    Friend WithEvents TextBox41 As WebControl.WebTextBox
    Friend WithEvents TextBox37 As WebControl.WebTextBox
    Friend WithEvents TextBox93 As WebControl.WebTextBox
    Friend WithEvents ComboBox10 As WebControl.WebCombo
    Friend WithEvents ComboBox3 As WebControl.WebCombo
    Friend WithEvents TextBox4 As WebControl.WebTextBox
    Friend WithEvents txtlineno As WebControl.WebTextBox
    Friend WithEvents Form1ATabControl As System.Windows.Forms.TabControl
    Friend WithEvents Code_of_EthicsRadioButton As WebControl.WebCheckBox
    Friend WithEvents Other_Fund_CheckBox As WebControl.WebCheckBox
    Friend WithEvents Affiliated_with_FinancialCompanyYesRadioButton As WebControl.WebCheckBox
    Friend WithEvents Adviser_or_Sub_Adviser_CheckBox As WebControl.WebCheckBox
    Friend WithEvents Affiliated_with_FinancialCompanyNoRadioButton As WebControl.WebCheckBox
    Friend WithEvents Code_of_Ethics_Violation_YesRadioButton As WebControl.WebCheckBox
    Friend WithEvents NoneRadioButton As WebControl.WebCheckBox
    Friend WithEvents rb_desagrupadosd As WebControl.WebRadioButton
    Friend WithEvents rb_seguroalpla As WebControl.WebRadioButton
    Friend WithEvents cb_tipo_ent As WebControl.WebTextBox
    Friend WithEvents cb_objsocial As WebControl.WebTextBox
    Friend WithEvents rb_noobligadodc As WebControl.WebRadioButton
    Friend WithEvents rb_Cuentasplazo As WebControl.WebRadioButton
    Friend WithEvents rb_persona_nat As WebControl.WebRadioButton
    Friend WithEvents rb_informativode As WebControl.WebRadioButton
    Friend WithEvents rb_desagrupadoxc As WebControl.WebRadioButton
    Friend WithEvents tabTabProfiles As System.Windows.Forms.TabControl
    Friend WithEvents rbBagian1SahamDdalam4 As WebControl.WebRadioButton
    Friend WithEvents rbBagian1SahamDdalam5 As WebControl.WebRadioButton
    Friend WithEvents rbBagian1SahamDdalamTdk5 As WebControl.WebRadioButton
    Friend WithEvents rbBagian1SahamDdalamTdk4 As WebControl.WebRadioButton
    Friend WithEvents rbAnggaranDasar1 As WebControl.WebRadioButton
    Friend WithEvents rbAnggaranDasar2 As WebControl.WebRadioButton
    Friend WithEvents rbAnggaranDasar3 As WebControl.WebRadioButton
    Friend WithEvents cmbBagian1JumlahSahamDdalam6Thn As WebControl.WebCombo
    Friend WithEvents ComboBox2T1 As WebControl.WebCombo
    Friend WithEvents cmbJumlahSahamDdalamMmilikBadan As WebControl.WebCombo
    Friend WithEvents textboxdd As WebControl.WebTextBox
    Friend WithEvents tbMemlliki As WebControl.WebTextBox
    Friend WithEvents cmbBagian1JumlahSahamDisetor As WebControl.WebCombo
    Friend WithEvents RadioButton14 As WebControl.WebRadioButton
    Friend WithEvents RadioButton16 As WebControl.WebRadioButton
    Friend WithEvents RadioButton11 As WebControl.WebRadioButton
    Friend WithEvents RadioButton13 As WebControl.WebRadioButton
    Friend WithEvents ComboBox4 As WebControl.WebCombo
    Friend WithEvents RadioButton12 As WebControl.WebRadioButton
    Friend WithEvents RadioButton18 As WebControl.WebRadioButton
    Friend WithEvents RadioButton17 As WebControl.WebRadioButton
    Friend WithEvents tabctl As System.Windows.Forms.TabControl
    Friend WithEvents RadioButton9 As WebControl.WebRadioButton
    Friend WithEvents RadioButton5 As WebControl.WebRadioButton
    Friend WithEvents RadioButton7 As WebControl.WebRadioButton
    Friend WithEvents RadioButton6 As WebControl.WebRadioButton
    Friend WithEvents RadioButton15 As WebControl.WebRadioButton
    Friend WithEvents RadioButton10 As WebControl.WebRadioButton
    Friend WithEvents rb_Nominee As WebControl.WebRadioButton
    Friend WithEvents rb_CompanyLtd As WebControl.WebRadioButton
    Friend WithEvents cbo_JobTitle As WebControl.WebCombo
    Friend WithEvents cbo_JobDescAOF As WebControl.WebCombo
    Friend WithEvents tcForm1A As System.Windows.Forms.TabControl
    Friend WithEvents rb_Officer As WebControl.WebRadioButton
    Friend WithEvents rb_NonProfitMember As WebControl.WebRadioButton
    Friend WithEvents rb_Representative As WebControl.WebRadioButton
    Friend WithEvents rb_OtherEntity As WebControl.WebRadioButton
    Friend WithEvents rb_ExeDirec As WebControl.WebRadioButton
    Friend WithEvents ComboBox45 As WebControl.WebCombo
    Friend WithEvents ComboBox44 As WebControl.WebCombo
    Friend WithEvents rdoFS As WebControl.WebRadioButton
    Friend WithEvents rdoAI As WebControl.WebRadioButton
    Friend WithEvents cmbEI As WebControl.WebCombo
    Friend WithEvents cmbIT As WebControl.WebCombo
    Friend WithEvents rdoNC As WebControl.WebRadioButton
    Friend WithEvents rdoLT As WebControl.WebRadioButton
    Friend WithEvents cbo_LCType As WebControl.WebCombo
    Friend WithEvents rdo_IsClassA As WebControl.WebRadioButton
    Friend WithEvents rdo_IsUpdate As WebControl.WebRadioButton
    Friend WithEvents cbo_LC As WebControl.WebCombo
    Friend WithEvents tbc_Main As System.Windows.Forms.TabControl
    Friend WithEvents rdo_IsClassB As WebControl.WebRadioButton
    Friend WithEvents rdo_IsInit As WebControl.WebRadioButton
    Friend WithEvents rdo_IsDeregister As WebControl.WebRadioButton
    Friend WithEvents rdo_IsNameChange As WebControl.WebRadioButton
    Friend WithEvents rdo_IsVariation As WebControl.WebRadioButton
    Friend WithEvents RB_noajuste_cabida As WebControl.WebCheckBox
    Friend WithEvents RB_terreros As WebControl.WebCheckBox
    Friend WithEvents RB_ayuntamiento As WebControl.WebCheckBox
    Friend WithEvents RB_sanjuan_membrilla As WebControl.WebCheckBox
    Friend WithEvents RB_san_alcazar As WebControl.WebCheckBox
    Friend WithEvents RB_concentrar As WebControl.WebCheckBox
    Friend WithEvents RB_ajuste_cabida As WebControl.WebCheckBox
    Friend WithEvents Cmb_Info As WebControl.WebCombo
    Friend WithEvents Cmb_formTyp As WebControl.WebCombo
    Friend WithEvents Cmb_FormS As WebControl.WebCombo
    Friend WithEvents cmb_Purpose_Designation As WebControl.WebCombo
    Friend WithEvents cmb_state_reg_office_detail As WebControl.WebCombo
    Friend WithEvents cmb_state_reg_office_detail_One As WebControl.WebCombo
    Friend WithEvents drpChargeInMCA_Activeinall As System.Windows.Forms.RadioButton
    Friend WithEvents drpChargeInMCA_Partiallysatisfied As System.Windows.Forms.RadioButton
    Friend WithEvents drpChargeInMCA_Memorandumofsatisfactiononly As System.Windows.Forms.RadioButton
    Friend WithEvents drpChargeInMCA_Fullysatisfied As WebControl.WebCheckBox
    Friend WithEvents dgPrommember As WebControl.WebCombo
    Friend WithEvents dgDirMaster As WebControl.WebCombo
    Friend WithEvents txtCP_dutrobiphathanhdechuyendoi As WebControl.WebTextBox
    Friend WithEvents txtViTriDeTrenBCDKT_Truong As WebControl.WebTextBox
    Friend WithEvents txtSoCPDatBanCoSat5PhTongSoCP As WebControl.WebTextBox
    Friend WithEvents txtCPDaNiemYet As WebControl.WebTextBox
    Friend WithEvents txtCPDaHuyNiemYet As WebControl.WebTextBox
    Friend WithEvents txtSoLanThayDoiGPKD_Truong As WebControl.WebTextBox
    Friend WithEvents dataGrid_C As System.Windows.Forms.ListView
    Friend WithEvents txt_sodong_m As WebControl.WebTextBox
    Friend WithEvents lisViewHoatDong As WebControl.WebCombo
    Friend WithEvents chkngaygiaodichtrongky As System.Windows.Forms.DateTimePicker
    Friend WithEvents rad_hoatdongdaune_c As WebControl.WebRadioButton
    Friend WithEvents rad_daudutuhanchele_c As WebControl.WebRadioButton
    Friend WithEvents cboTenThanhVien As WebControl.WebCombo
    Friend WithEvents rad_cpvadoanhthusaukhicp_c As WebControl.WebRadioButton
    Friend WithEvents cboTheLoaiHoatDong As WebControl.WebCombo
    Friend WithEvents rad_hddtpt_c As WebControl.WebRadioButton
    Friend WithEvents cboPhuongPhapLapBCLCTT As WebControl.WebCombo
    Friend WithEvents cboBaoCaoTheoLoaiHinh As WebControl.WebCombo
    Friend WithEvents txtMaChungKhoan As WebControl.WebTextBox
    Friend WithEvents rad_baocaoketqua_m As WebControl.WebRadioButton
    Friend WithEvents rad_nguoiphutrach_m_Truong As WebControl.WebRadioButton
    Friend WithEvents rad_BigFour As WebControl.WebRadioButton
    Friend WithEvents rad_hangkhac_c As WebControl.WebRadioButton
    Friend WithEvents rad_nopthuetheo_c_truong As WebControl.WebRadioButton
    Friend WithEvents rad_nopthuetheo_m_truong As WebControl.WebRadioButton
    Friend WithEvents rad_daidien_c_truong As WebControl.WebRadioButton
    Friend WithEvents radUyQuyen_C As WebControl.WebRadioButton
    Friend WithEvents txtEmailLHC_Truong As WebControl.WebTextBox
    Friend WithEvents txtSoLanDieuChinhGPKD_Truong As WebControl.WebTextBox
    Friend WithEvents txtWebsiteLHC_Truong As WebControl.WebTextBox
    Friend WithEvents txtNgayDieuChinhGanNhatGPKD_Truong As WebControl.WebTextBox
    Friend WithEvents txtSoGiayPhepThanhLapHD_Truong As WebControl.WebTextBox
    Friend WithEvents txtSoLuongNhanVien_Truong As WebControl.WebTextBox
    Friend WithEvents txtNgayCapThanhLapHD_Truong As WebControl.WebTextBox
    Friend WithEvents txtNganhNgheKinhDoanh_Truong As WebControl.WebTextBox
    Friend WithEvents txtNguoiCapThanhLapHD_Truong As WebControl.WebTextBox
    Friend WithEvents txtVonDieuleDaGopTyDong As WebControl.WebTextBox
    Friend WithEvents txtNoiDangKyKinhDoanh_Truong As WebControl.WebTextBox
    Friend WithEvents txtTongSoCPDaPhatHanh As WebControl.WebTextBox
    Friend WithEvents rad_dieugiaotra_m_truong As WebControl.WebRadioButton
    Friend WithEvents cboSanGiaoDich As WebControl.WebCombo
    Friend WithEvents rad_chuyengiao_m_truong As WebControl.WebRadioButton
    Friend WithEvents rad_daugia_c_truong As WebControl.WebRadioButton
    Friend WithEvents txtTenChungKhoan As WebControl.WebTextBox
    Friend WithEvents txtSoCPUuDai As WebControl.WebTextBox
    Friend WithEvents txtMaCoPhieu As WebControl.WebTextBox
    Friend WithEvents txtSDTLHC_Truong As WebControl.WebTextBox
    Friend WithEvents txtFaxLHC_Truong As WebControl.WebTextBox
    Friend WithEvents rad_doichieu_catkc As WebControl.WebRadioButton
    Friend WithEvents rad_dvthucpham_c As WebControl.WebRadioButton
    Friend WithEvents rad_nangluongvatlieu_c As WebControl.WebRadioButton
    Friend WithEvents rad_cpchuyennodauquyen_c As WebControl.WebRadioButton
    Friend WithEvents rad_theodanhsachdadang_c As WebControl.WebRadioButton
    Friend WithEvents rad_cogiahan_c As WebControl.WebRadioButton
    Friend WithEvents rad_namgiahan_c As WebControl.WebRadioButton
    Friend WithEvents rad_phanhuadieu_c As WebControl.WebRadioButton
    Friend WithEvents cboMaThue As WebControl.WebCombo
    Friend WithEvents cboLoaiTien As WebControl.WebCombo
    Friend WithEvents cboLoaiCoDongPhatHanh As WebControl.WebCombo
    Friend WithEvents WC_Action As WebControl.WebCombo
    Friend WithEvents pnlAction As System.Windows.Forms.Panel
    Friend WithEvents radothers As WebControl.WebCheckBox
    Friend WithEvents radexistingcompany As WebControl.WebCheckBox
    Friend WithEvents radothercompany As WebControl.WebCheckBox
    Friend WithEvents radadh As WebControl.WebCheckBox
    Friend WithEvents radself As WebControl.WebCheckBox
    Friend WithEvents cmbbranchreports As WebControl.WebCombo
    Friend WithEvents txtpan As WebControl.WebTextBox
    Friend WithEvents txtformname As WebControl.WebTextBox
    Friend WithEvents txtothers As WebControl.WebTextBox
    Friend WithEvents pnlothers As WebControl.WebTextBox
    Friend WithEvents radyes As WebControl.WebCheckBox
    Friend WithEvents radno As WebControl.WebCheckBox
    Friend WithEvents radindividual As WebControl.WebCheckBox
    Friend WithEvents radrectifydefect As WebControl.WebCheckBox
    Friend WithEvents radrevisedreturn As WebControl.WebCheckBox
    Friend WithEvents lblfaceval As WebControl.WebTextBox
End Class
