Partial Class FormINC29Nomnation
    Inherits System.Windows.Forms.Form

    Friend WithEvents _4_4 As System.Windows.Forms.GroupBox
    Friend WithEvents _4_5 As System.Windows.Forms.GroupBox
    Friend WithEvents _4_12 As System.Windows.Forms.Label
    Friend WithEvents _4_13 As System.Windows.Forms.Label
    Friend WithEvents _4_18 As System.Windows.Forms.Label
    Friend WithEvents _4_19 As WebControl.WebTextBox
    Friend WithEvents _4_20 As WebControl.WebTextBox
    Friend WithEvents _4_21 As System.Windows.Forms.Label
    Friend WithEvents _4_22 As System.Windows.Forms.Label
    Friend WithEvents _4_23 As WebControl.WebTextBox
    Friend WithEvents _4_24 As System.Windows.Forms.Label
    Friend WithEvents _4_25 As System.Windows.Forms.Label
    Friend WithEvents _4_26 As WebControl.WebTextBox
    Friend WithEvents _4_27 As WebControl.WebCombo
    Friend WithEvents _4_28 As System.Windows.Forms.Label
    Friend WithEvents _4_29 As System.Windows.Forms.Label
    Friend WithEvents _4_30 As WebControl.WebTextBox
    Friend WithEvents _4_31 As System.Windows.Forms.Label
    Friend WithEvents _4_32 As System.Windows.Forms.Label
    Friend WithEvents _4_39 As System.Windows.Forms.Label
    Friend WithEvents _4_33 As WebControl.WebTextBox
    Friend WithEvents _4_34 As System.Windows.Forms.Label
    Friend WithEvents _4_86 As WebControl.WebTextBox
    Friend WithEvents _4_35 As System.Windows.Forms.Label
    Friend WithEvents _4_87 As WebControl.WebCombo
    Friend WithEvents _4_36 As WebControl.WebTextBox
    Friend WithEvents _4_88 As System.Windows.Forms.Label
    Friend WithEvents _4_89 As System.Windows.Forms.Label
    Friend WithEvents _4_37 As WebControl.WebCombo
    Friend WithEvents _4_38 As System.Windows.Forms.Label
    Friend WithEvents _4_90 As WebControl.WebCombo
    Friend WithEvents _4_91 As WebControl.WebCombo
    Friend WithEvents _4_40 As System.Windows.Forms.DateTimePicker
    Friend WithEvents _4_41 As System.Windows.Forms.Label
    Friend WithEvents _4_42 As System.Windows.Forms.Label
    Friend WithEvents _4_43 As System.Windows.Forms.Label
    Friend WithEvents _4_44 As System.Windows.Forms.Label
    Friend WithEvents _4_45 As System.Windows.Forms.Label
    Friend WithEvents _4_46 As System.Windows.Forms.Label
    Friend WithEvents _4_47 As WebControl.WebCombo
    Friend WithEvents _4_48 As System.Windows.Forms.CheckBox
    Friend WithEvents _4_49 As System.Windows.Forms.Label
    Friend WithEvents _4_50 As System.Windows.Forms.Label
    Friend WithEvents _4_51 As System.Windows.Forms.Label
    Friend WithEvents _4_52 As WebControl.WebTextBox
    Friend WithEvents _4_54 As System.Windows.Forms.Label
    Friend WithEvents _4_55 As System.Windows.Forms.Label
    Friend WithEvents _4_56 As WebControl.WebTextBox
    Friend WithEvents _4_57 As System.Windows.Forms.Label
    Friend WithEvents _4_58 As System.Windows.Forms.Label
    Friend WithEvents _4_59 As WebControl.WebTextBox
    Friend WithEvents _4_60 As System.Windows.Forms.Label
    Friend WithEvents _4_61 As System.Windows.Forms.Label
    Friend WithEvents _4_62 As WebControl.WebTextBox
    Friend WithEvents _4_92 As System.Windows.Forms.Label
    Friend WithEvents _4_93 As WebControl.WebTextBox
    Friend WithEvents _4_63 As System.Windows.Forms.Label
    Friend WithEvents _4_64 As System.Windows.Forms.Label
    Friend WithEvents _4_65 As WebControl.WebTextBox
    Friend WithEvents _4_66 As System.Windows.Forms.Button
    Friend WithEvents _4_67 As System.Windows.Forms.Label
    Friend WithEvents _4_69 As System.Windows.Forms.Label
    Friend WithEvents _4_70 As System.Windows.Forms.GroupBox
    Friend WithEvents _4_71 As System.Windows.Forms.RadioButton
    Friend WithEvents _4_72 As System.Windows.Forms.RadioButton
    Friend WithEvents _4_73 As System.Windows.Forms.RadioButton
    Friend WithEvents _4_74 As System.Windows.Forms.Label
    Friend WithEvents _4_75 As WebControl.WebTextBox
    Friend WithEvents _4_76 As System.Windows.Forms.Label
    Friend WithEvents _4_77 As WebControl.WebTextBox
    Friend WithEvents _4_78 As System.Windows.Forms.Label
    Friend WithEvents _4_79 As System.Windows.Forms.Label
    Friend WithEvents _4_80 As System.Windows.Forms.Button
    Friend WithEvents _4_82 As System.Windows.Forms.Button
    Friend WithEvents _4_84 As System.Windows.Forms.Label
    Friend WithEvents _4_85 As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorkerPopolaCampiPf As System.ComponentModel.BackgroundWorker
    Friend WithEvents _4_3 As WebControl.WebCombo
    Friend WithEvents _4_4pf As System.Windows.Forms.GroupBox
    Friend WithEvents _4_5pf As System.Windows.Forms.GroupBox
    Friend WithEvents _4_11 As System.Windows.Forms.Label
    Friend WithEvents _4_12pf As WebControl.WebTextBox
    Friend WithEvents _4_13pf As System.Windows.Forms.Label
    Friend WithEvents _4_14 As System.Windows.Forms.Label
    Friend WithEvents _4_15 As WebControl.WebTextBox
    Friend WithEvents _4_15pf As WebControl.WebTextBox
    Friend WithEvents _4_16 As System.Windows.Forms.Label
    Friend WithEvents _4_17 As WebControl.WebTextBox
    Friend WithEvents _4_18pf As System.Windows.Forms.Label
    Friend WithEvents _4_23pf As WebControl.WebTextBox
    Friend WithEvents _4_19pf As System.Windows.Forms.Label
    Friend WithEvents _4_25pf As WebControl.WebCombo
    Friend WithEvents _4_26pf As System.Windows.Forms.Label
    Friend WithEvents _4_20pf As WebControl.WebTextBox
    Friend WithEvents _4_24pf As WebControl.WebTextBox
    Friend WithEvents _4_21pf As System.Windows.Forms.Label
    Friend WithEvents _4_22pf As System.Windows.Forms.Label
    Friend WithEvents _4_27pf As System.Windows.Forms.Label
    Friend WithEvents _4_28pf As System.Windows.Forms.Label
    Friend WithEvents btn_Clos1se As System.Windows.Forms.Button
    Friend WithEvents backgrounder As System.ComponentModel.BackgroundWorker
    Friend WithEvents buttonSimpan As System.Windows.Forms.Button
    Friend WithEvents comboKodePosKantorPusat As WebControl.WebCombo
    Friend WithEvents cboMemberType1 As WebControl.WebCombo
    Friend WithEvents btnNAME2 As System.Windows.Forms.Button
    Friend WithEvents btnNAME1 As System.Windows.Forms.Button
    Friend WithEvents cbTheSameInfoAsLicence As System.Windows.Forms.CheckBox
    Friend WithEvents txtTotalBusinessExperienceYears As WebControl.WebTextBox
    Friend WithEvents btnCheckExistingRecord As System.Windows.Forms.Button
    Friend WithEvents cboTypeOfDirector2 As WebControl.WebCombo
    Friend WithEvents cboTypeOfDirector3 As WebControl.WebCombo
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub INC23Nomi_Load()
        Me.SuspendLayout()
        Me._4_4 = New System.Windows.Forms.GroupBox()
        Me._4_5 = New System.Windows.Forms.GroupBox()
        Me._4_12 = New System.Windows.Forms.Label()
        Me._4_13 = New System.Windows.Forms.Label()
        Me._4_18 = New System.Windows.Forms.Label()
        Me._4_19 = New WebControl.WebTextBox()
        Me._4_20 = New WebControl.WebTextBox()
        Me._4_21 = New System.Windows.Forms.Label()
        Me._4_22 = New System.Windows.Forms.Label()
        Me._4_23 = New WebControl.WebTextBox()
        Me._4_24 = New System.Windows.Forms.Label()
        Me._4_25 = New System.Windows.Forms.Label()
        Me._4_26 = New WebControl.WebTextBox()
        Me._4_27 = New WebControl.WebCombo()
        Me._4_28 = New System.Windows.Forms.Label()
        Me._4_29 = New System.Windows.Forms.Label()
        Me._4_30 = New WebControl.WebTextBox()
        Me._4_31 = New System.Windows.Forms.Label()
        Me._4_32 = New System.Windows.Forms.Label()
        Me._4_39 = New System.Windows.Forms.Label()
        Me._4_33 = New WebControl.WebTextBox()
        Me._4_34 = New System.Windows.Forms.Label()
        Me._4_86 = New WebControl.WebTextBox()
        Me._4_35 = New System.Windows.Forms.Label()
        Me._4_87 = New WebControl.WebCombo()
        Me._4_36 = New WebControl.WebTextBox()
        Me._4_88 = New System.Windows.Forms.Label()
        Me._4_89 = New System.Windows.Forms.Label()
        Me._4_37 = New WebControl.WebCombo()
        Me._4_38 = New System.Windows.Forms.Label()
        Me._4_90 = New WebControl.WebCombo()
        Me._4_91 = New WebControl.WebCombo()
        Me._4_40 = New System.Windows.Forms.DateTimePicker()
        Me._4_41 = New System.Windows.Forms.Label()
        Me._4_42 = New System.Windows.Forms.Label()
        Me._4_43 = New System.Windows.Forms.Label()
        Me._4_44 = New System.Windows.Forms.Label()
        Me._4_45 = New System.Windows.Forms.Label()
        Me._4_46 = New System.Windows.Forms.Label()
        Me._4_47 = New WebControl.WebCombo()
        Me._4_48 = New System.Windows.Forms.CheckBox()
        Me._4_49 = New System.Windows.Forms.Label()
        Me._4_50 = New System.Windows.Forms.Label()
        Me._4_51 = New System.Windows.Forms.Label()
        Me._4_52 = New WebControl.WebTextBox()
        Me._4_54 = New System.Windows.Forms.Label()
        Me._4_55 = New System.Windows.Forms.Label()
        Me._4_56 = New WebControl.WebTextBox()
        Me._4_57 = New System.Windows.Forms.Label()
        Me._4_58 = New System.Windows.Forms.Label()
        Me._4_59 = New WebControl.WebTextBox()
        Me._4_60 = New System.Windows.Forms.Label()
        Me._4_61 = New System.Windows.Forms.Label()
        Me._4_62 = New WebControl.WebTextBox()
        Me._4_92 = New System.Windows.Forms.Label()
        Me._4_93 = New WebControl.WebTextBox()
        Me._4_63 = New System.Windows.Forms.Label()
        Me._4_64 = New System.Windows.Forms.Label()
        Me._4_65 = New WebControl.WebTextBox()
        Me._4_66 = New System.Windows.Forms.Button()
        Me._4_67 = New System.Windows.Forms.Label()
        Me._4_69 = New System.Windows.Forms.Label()
        Me._4_70 = New System.Windows.Forms.GroupBox()
        Me._4_71 = New System.Windows.Forms.RadioButton()
        Me._4_72 = New System.Windows.Forms.RadioButton()
        Me._4_73 = New System.Windows.Forms.RadioButton()
        Me._4_74 = New System.Windows.Forms.Label()
        Me._4_75 = New WebControl.WebTextBox()
        Me._4_76 = New System.Windows.Forms.Label()
        Me._4_77 = New WebControl.WebTextBox()
        Me._4_78 = New System.Windows.Forms.Label()
        Me._4_79 = New System.Windows.Forms.Label()
        Me._4_80 = New System.Windows.Forms.Button()
        Me._4_82 = New System.Windows.Forms.Button()
        Me._4_84 = New System.Windows.Forms.Label()
        Me._4_85 = New System.Windows.Forms.Label()
        Me.BackgroundWorkerPopolaCampiPf = New System.ComponentModel.BackgroundWorker()
        Me._4_3 = New WebControl.WebCombo()
        Me._4_4pf = New System.Windows.Forms.GroupBox()
        Me._4_5pf = New System.Windows.Forms.GroupBox()
        Me._4_11 = New System.Windows.Forms.Label()
        Me._4_12pf = New WebControl.WebTextBox()
        Me._4_13pf = New System.Windows.Forms.Label()
        Me._4_14 = New System.Windows.Forms.Label()
        Me._4_15 = New WebControl.WebTextBox()
        Me._4_15pf = New WebControl.WebTextBox()
        Me._4_16 = New System.Windows.Forms.Label()
        Me._4_17 = New WebControl.WebTextBox()
        Me._4_18pf = New System.Windows.Forms.Label()
        Me._4_23pf = New WebControl.WebTextBox()
        Me._4_19pf = New System.Windows.Forms.Label()
        Me._4_25pf = New WebControl.WebCombo()
        Me._4_26pf = New System.Windows.Forms.Label()
        Me._4_20pf = New WebControl.WebTextBox()
        Me._4_24pf = New WebControl.WebTextBox()
        Me._4_21pf = New System.Windows.Forms.Label()
        Me._4_22pf = New System.Windows.Forms.Label()
        Me._4_27pf = New System.Windows.Forms.Label()
        Me._4_28pf = New System.Windows.Forms.Label()
        Me.GrpSameAdd = New System.Windows.Forms.GroupBox()
        Me.GrpsmaeAddd = New System.Windows.Forms.GroupBox()
        Me.lbl_line12 = New System.Windows.Forms.Label()
        Me.lbl_Phone12 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Txt_Std2 = New WebControl.WebTextBox()
        Me.Txt_phponr12 = New WebControl.WebTextBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.lbl_mobile12 = New System.Windows.Forms.Label()
        Me.Txt_Mobile12 = New WebControl.WebTextBox()
        Me.lbl_FAx1 = New System.Windows.Forms.Label()
        Me.lbl_counter12 = New System.Windows.Forms.Label()
        Me.Txt_FAx12 = New WebControl.WebTextBox()
        Me.cmb_stateUnion = New WebControl.WebCombo()
        Me.Txt_Email12 = New System.Windows.Forms.Label()
        Me.lbl_State12 = New System.Windows.Forms.Label()
        Me.Txt_Email123 = New WebControl.WebTextBox()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Txtcitynn = New WebControl.WebTextBox()
        Me.lbl_city12 = New System.Windows.Forms.Label()
        Me.Txt_line12 = New WebControl.WebTextBox()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Cmb_country12 = New WebControl.WebCombo()
        Me.Txt_line123 = New WebControl.WebTextBox()
        Me.lbl_Phone1234 = New System.Windows.Forms.Label()
        Me.lbl_line123 = New System.Windows.Forms.Label()
        Me.cmb_Occupation = New WebControl.WebCombo()
        Me.lbl_date = New System.Windows.Forms.Label()
        Me.Cmb_District = New WebControl.WebCombo()
        Me.cmb_Eduction = New WebControl.WebCombo()
        Me.dtpdateBirth = New System.Windows.Forms.DateTimePicker()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.lbl_ocuType = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.lbl_Edu = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.cmb_stateCorp = New WebControl.WebCombo()
        Me.Chl_sameAdd = New System.Windows.Forms.CheckBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.lbl_distuct = New System.Windows.Forms.Label()
        Me.lbl_BirthState = New System.Windows.Forms.Label()
        Me.Txt_Income = New WebControl.WebTextBox()
        Me.lbl_Income = New System.Windows.Forms.Label()
        Me.lbl_surName = New System.Windows.Forms.Label()
        Me.Txt_SurName = New WebControl.WebTextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.lbl_FatherName = New System.Windows.Forms.Label()
        Me.Txt_FatherName = New WebControl.WebTextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.lbl_firstName = New System.Windows.Forms.Label()
        Me.Txt_FirstName = New WebControl.WebTextBox()
        Me.lbl_MidNme = New System.Windows.Forms.Label()
        Me.Txt_MidName = New WebControl.WebTextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.lbl_dirdin = New System.Windows.Forms.Label()
        Me.Txt_dirdin = New WebControl.WebTextBox()
        Me.btn_filldin = New System.Windows.Forms.Button()
        Me.lbl_gender = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.rub_trans = New System.Windows.Forms.RadioButton()
        Me.rub_Female = New System.Windows.Forms.RadioButton()
        Me.rub_male = New System.Windows.Forms.RadioButton()
        Me.lbl_Fat_name = New System.Windows.Forms.Label()
        Me.Txt_FatherN = New WebControl.WebTextBox()
        Me.lbl_Surfarnam = New System.Windows.Forms.Label()
        Me.Txt_SurfatName = New WebControl.WebTextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.lbl_dirName = New System.Windows.Forms.Label()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.cmb_dirName = New WebControl.WebCombo()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbl_faxmain = New System.Windows.Forms.Label()
        Me.Txt_Faxmain = New WebControl.WebTextBox()
        Me.lbl_mobileMain = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Txt_MobileMain = New WebControl.WebTextBox()
        Me.Txt_phMain = New WebControl.WebTextBox()
        Me.lbl_PhMain = New System.Windows.Forms.Label()
        Me.Txt_mainPh = New WebControl.WebTextBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Txt_Emailmain = New WebControl.WebTextBox()
        Me.lbl_mainCountry = New System.Windows.Forms.Label()
        Me.Cmb_Conutry = New WebControl.WebCombo()
        Me.lbl_MainCity = New System.Windows.Forms.Label()
        Me.TXT_LINiiadd = New WebControl.WebTextBox()
        Me.Txt_MainCity = New WebControl.WebTextBox()
        Me.lbl_lineII = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.lbl_phhhhh = New System.Windows.Forms.Label()
        Me.cmb_Statae12 = New WebControl.WebCombo()
        Me.Txt_lineadd = New WebControl.WebTextBox()
        Me.lbl_MainStaterf = New System.Windows.Forms.Label()
        Me.lbl_Line = New System.Windows.Forms.Label()
        Me.lbl_EmailMain = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.lbl_Areaocu = New System.Windows.Forms.Label()
        Me.Txt_Areaociu = New WebControl.WebTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_pin = New WebControl.WebTextBox()
        Me.lbl_pinnnn = New System.Windows.Forms.Label()
        Me.Txt_PINnnn = New WebControl.WebTextBox()
        Me.lbl_pin = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl_years = New System.Windows.Forms.Label()
        Me.lbl_Month = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_resident = New WebControl.WebTextBox()
        Me.lbl_resi = New System.Windows.Forms.Label()
        Me.lbl_resiproff = New System.Windows.Forms.Label()
        Me.Cmb_ResiProof = New WebControl.WebCombo()
        Me.lblIdProof = New System.Windows.Forms.Label()
        Me.cmb_IdProof = New WebControl.WebCombo()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Txt_Month = New WebControl.WebTextBox()
        Me.Text_Years = New WebControl.WebTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btn_Clos1se = New System.Windows.Forms.Button()
        Me.backgrounder = New System.ComponentModel.BackgroundWorker()
        Me.buttonSimpan = New System.Windows.Forms.Button()
        Me.comboKodePosKantorPusat = New WebControl.WebCombo()
        Me.cboMemberType1 = New WebControl.WebCombo()
        Me.btnNAME2 = New System.Windows.Forms.Button()
        Me.btnNAME1 = New System.Windows.Forms.Button()
        Me.cbTheSameInfoAsLicence = New System.Windows.Forms.CheckBox()
        Me.txtTotalBusinessExperienceYears = New WebControl.WebTextBox()
        Me.btnCheckExistingRecord = New System.Windows.Forms.Button()
        Me.cboTypeOfDirector2 = New WebControl.WebCombo()
        Me.cboTypeOfDirector3 = New WebControl.WebCombo()
        Me.cmb_tehsil = New WebControl.WebCombo()
        Me.cmb_VitrciudtT = New WebControl.WebCombo()
        Me.cmb_Year = New WebControl.WebCombo()
        Me.CmbAO03NAMEOFPARTY = New WebControl.WebCombo()
        Me.TxtAO03FIRSTALETTER = New WebControl.WebTextBox()
        Me.TxtAO03BFRSTALETTERDATE = New WebControl.WebTextBox()
        Me.TxtAO02AUTHORISATION = New WebControl.WebTextBox()
        Me.txtAO02DATE = New WebControl.WebTextBox()
        Me.CboAO02LOGO = New WebControl.WebCombo()
        Me.RadioButton14 = New WebControl.WebCheckBox()
        Me.RadioButton15 = New WebControl.WebCheckBox()
        Me.RadioButton16 = New WebControl.WebCheckBox()
        Me.RadioButton17 = New WebControl.WebCheckBox()
        Me.CmbAO03POSTNOMINATION = New WebControl.WebCombo()
        Me.TxtAO02SECIONOFAUDITOR = New WebControl.WebTextBox()
        Me.TxtAO03AUDITORAPPOINTING = New WebControl.WebTextBox()
        Me.TxtAO02ALTERATIONLETTER = New WebControl.WebTextBox()
        Me.TxtAO02CODEOFETHICS = New WebControl.WebTextBox()
        Me.CmBAO06FIRSTLETTER = New WebControl.WebTextBox()
        Me.TxtAO02FIRST = New WebControl.WebTextBox()
        Me.TxtAO02FIRSTSTATUTOE = New WebControl.WebTextBox()
        Me.TxtAO02FIFTIN5 = New WebControl.WebTextBox()
        Me.txtAO02FIFTIN4 = New WebControl.WebTextBox()
        Me.CmbAO04INCOTPORATION = New WebControl.WebCombo()
        Me.CmbEngagementLetterAppoitmentAuditore = New WebControl.WebCombo()
        Me.TxtAO02CODEOFMCS0 = New WebControl.WebTextBox()
        Me.txtJobDuties = New WebControl.WebTextBox()
        Me.txtNAME1 = New WebControl.WebTextBox()
        Me.txtNAME = New WebControl.WebTextBox()
        Me.txtPosition = New WebControl.WebTextBox()
        Me.txtTypeOfDirector1 = New WebControl.WebTextBox()
        Me.txtBusinessPhoneNumberLine1 = New WebControl.WebTextBox()
        Me.txtBusinessPhoneNumber = New WebControl.WebTextBox()
        Me.txtBusinessPhoneNumberAreaCode = New WebControl.WebTextBox()
        Me.txtBusinessPhoneAreaCode = New WebControl.WebTextBox()
        Me.txtHomePhoneNumberLine1 = New WebControl.WebTextBox()
        Me.txtHomePhoneNumber = New WebControl.WebTextBox()
        Me.txtHomePhoneNumberAreaCode = New WebControl.WebTextBox()
        Me.txtHomePhoneAreaCode = New WebControl.WebTextBox()
        Me.txtFaxNumberLine1 = New WebControl.WebTextBox()
        Me.txtFaxNumber = New WebControl.WebTextBox()
        Me.cboInfoOfProduct1 = New WebControl.WebCombo()
        Me.cboInfoOfProduct = New WebControl.WebCombo()
        Me.txtQualifyDescription = New WebControl.WebTextBox()
        Me.txtQualification = New WebControl.WebTextBox()
        Me.txtBusinessExperienceindates = New WebControl.WebTextBox()
        Me.txtBusinessExperience = New WebControl.WebTextBox()
        Me.lblQmark = New System.Windows.Forms.Label()
        Me.txtBusinessExperienceYears = New WebControl.WebTextBox()
        Me.txtCFRefNo = New WebControl.WebTextBox()
        Me.cboQualificationsAchieved = New WebControl.WebCombo()
        Me.txtDealingType1 = New WebControl.WebTextBox()
        Me.lbTypeOfDirector1 = New WebControl.WebTextBox()
        Me.cboNAME1 = New WebControl.WebCombo()
        Me.cboNAME2 = New WebControl.WebCombo()
        PlaceNominationRows()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents cmb_tehsil As WebControl.WebCombo
    Friend WithEvents cmb_VitrciudtT As WebControl.WebCombo
    Friend WithEvents cmb_Year As WebControl.WebCombo
    Friend WithEvents CmbAO03NAMEOFPARTY As WebControl.WebCombo
    Friend WithEvents TxtAO03FIRSTALETTER As WebControl.WebTextBox
    Friend WithEvents TxtAO03BFRSTALETTERDATE As WebControl.WebTextBox
    Friend WithEvents TxtAO02AUTHORISATION As WebControl.WebTextBox
    Friend WithEvents txtAO02DATE As WebControl.WebTextBox
    Friend WithEvents CboAO02LOGO As WebControl.WebCombo
    Friend WithEvents RadioButton14 As WebControl.WebCheckBox
    Friend WithEvents RadioButton15 As WebControl.WebCheckBox
    Friend WithEvents RadioButton16 As WebControl.WebCheckBox
    Friend WithEvents RadioButton17 As WebControl.WebCheckBox
    Friend WithEvents CmbAO03POSTNOMINATION As WebControl.WebCombo
    Friend WithEvents TxtAO02SECIONOFAUDITOR As WebControl.WebTextBox
    Friend WithEvents TxtAO03AUDITORAPPOINTING As WebControl.WebTextBox
    Friend WithEvents TxtAO02ALTERATIONLETTER As WebControl.WebTextBox
    Friend WithEvents TxtAO02CODEOFETHICS As WebControl.WebTextBox
    Friend WithEvents CmBAO06FIRSTLETTER As WebControl.WebTextBox
    Friend WithEvents TxtAO02FIRST As WebControl.WebTextBox
    Friend WithEvents TxtAO02FIRSTSTATUTOE As WebControl.WebTextBox
    Friend WithEvents TxtAO02FIFTIN5 As WebControl.WebTextBox
    Friend WithEvents txtAO02FIFTIN4 As WebControl.WebTextBox
    Friend WithEvents CmbAO04INCOTPORATION As WebControl.WebCombo
    Friend WithEvents CmbEngagementLetterAppoitmentAuditore As WebControl.WebCombo
    Friend WithEvents TxtAO02CODEOFMCS0 As WebControl.WebTextBox
    Friend WithEvents txtJobDuties As WebControl.WebTextBox
    Friend WithEvents txtNAME1 As WebControl.WebTextBox
    Friend WithEvents txtNAME As WebControl.WebTextBox
    Friend WithEvents txtPosition As WebControl.WebTextBox
    Friend WithEvents txtTypeOfDirector1 As WebControl.WebTextBox
    Friend WithEvents txtBusinessPhoneNumberLine1 As WebControl.WebTextBox
    Friend WithEvents txtBusinessPhoneNumber As WebControl.WebTextBox
    Friend WithEvents txtBusinessPhoneNumberAreaCode As WebControl.WebTextBox
    Friend WithEvents txtBusinessPhoneAreaCode As WebControl.WebTextBox
    Friend WithEvents txtHomePhoneNumberLine1 As WebControl.WebTextBox
    Friend WithEvents txtHomePhoneNumber As WebControl.WebTextBox
    Friend WithEvents txtHomePhoneNumberAreaCode As WebControl.WebTextBox
    Friend WithEvents txtHomePhoneAreaCode As WebControl.WebTextBox
    Friend WithEvents txtFaxNumberLine1 As WebControl.WebTextBox
    Friend WithEvents txtFaxNumber As WebControl.WebTextBox
    Friend WithEvents cboInfoOfProduct1 As WebControl.WebCombo
    Friend WithEvents cboInfoOfProduct As WebControl.WebCombo
    Friend WithEvents txtQualifyDescription As WebControl.WebTextBox
    Friend WithEvents txtQualification As WebControl.WebTextBox
    Friend WithEvents txtBusinessExperienceindates As WebControl.WebTextBox
    Friend WithEvents txtBusinessExperience As WebControl.WebTextBox
    Friend WithEvents lblQmark As System.Windows.Forms.Label
    Friend WithEvents txtBusinessExperienceYears As WebControl.WebTextBox
    Friend WithEvents txtCFRefNo As WebControl.WebTextBox
    Friend WithEvents cboQualificationsAchieved As WebControl.WebCombo
    Friend WithEvents txtDealingType1 As WebControl.WebTextBox
    Friend WithEvents lbTypeOfDirector1 As WebControl.WebTextBox
    Friend WithEvents cboNAME1 As WebControl.WebCombo
    Friend WithEvents cboNAME2 As WebControl.WebCombo
End Class
