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
        Me.Controls.Add(Me._4_4)
        Me._4_5 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me._4_5)
        Me._4_12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_12)
        Me._4_13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_13)
        Me._4_18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_18)
        Me._4_19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_19)
        Me._4_20 = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_20)
        Me._4_21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_21)
        Me._4_22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_22)
        Me._4_23 = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_23)
        Me._4_24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_24)
        Me._4_25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_25)
        Me._4_26 = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_26)
        Me._4_27 = New WebControl.WebCombo()
        Me.Controls.Add(Me._4_27)
        Me._4_28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_28)
        Me._4_29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_29)
        Me._4_30 = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_30)
        Me._4_31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_31)
        Me._4_32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_32)
        Me._4_39 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_39)
        Me._4_33 = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_33)
        Me._4_34 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_34)
        Me._4_86 = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_86)
        Me._4_35 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_35)
        Me._4_87 = New WebControl.WebCombo()
        Me.Controls.Add(Me._4_87)
        Me._4_36 = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_36)
        Me._4_88 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_88)
        Me._4_89 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_89)
        Me._4_37 = New WebControl.WebCombo()
        Me.Controls.Add(Me._4_37)
        Me._4_38 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_38)
        Me._4_90 = New WebControl.WebCombo()
        Me.Controls.Add(Me._4_90)
        Me._4_91 = New WebControl.WebCombo()
        Me.Controls.Add(Me._4_91)
        Me._4_40 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me._4_40)
        Me._4_41 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_41)
        Me._4_42 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_42)
        Me._4_43 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_43)
        Me._4_44 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_44)
        Me._4_45 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_45)
        Me._4_46 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_46)
        Me._4_47 = New WebControl.WebCombo()
        Me.Controls.Add(Me._4_47)
        Me._4_48 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me._4_48)
        Me._4_49 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_49)
        Me._4_50 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_50)
        Me._4_51 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_51)
        Me._4_52 = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_52)
        Me._4_54 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_54)
        Me._4_55 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_55)
        Me._4_56 = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_56)
        Me._4_57 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_57)
        Me._4_58 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_58)
        Me._4_59 = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_59)
        Me._4_60 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_60)
        Me._4_61 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_61)
        Me._4_62 = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_62)
        Me._4_92 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_92)
        Me._4_93 = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_93)
        Me._4_63 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_63)
        Me._4_64 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_64)
        Me._4_65 = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_65)
        Me._4_66 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me._4_66)
        Me._4_67 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_67)
        Me._4_69 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_69)
        Me._4_70 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me._4_70)
        Me._4_71 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me._4_71)
        Me._4_72 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me._4_72)
        Me._4_73 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me._4_73)
        Me._4_74 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_74)
        Me._4_75 = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_75)
        Me._4_76 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_76)
        Me._4_77 = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_77)
        Me._4_78 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_78)
        Me._4_79 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_79)
        Me._4_80 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me._4_80)
        Me._4_82 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me._4_82)
        Me._4_84 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_84)
        Me._4_85 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_85)
        Me.BackgroundWorkerPopolaCampiPf = New System.ComponentModel.BackgroundWorker()
        Me._4_3 = New WebControl.WebCombo()
        Me.Controls.Add(Me._4_3)
        Me._4_4pf = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me._4_4pf)
        Me._4_5pf = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me._4_5pf)
        Me._4_11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_11)
        Me._4_12pf = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_12pf)
        Me._4_13pf = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_13pf)
        Me._4_14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_14)
        Me._4_15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_15)
        Me._4_15pf = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_15pf)
        Me._4_16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_16)
        Me._4_17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_17)
        Me._4_18pf = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_18pf)
        Me._4_23pf = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_23pf)
        Me._4_19pf = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_19pf)
        Me._4_25pf = New WebControl.WebCombo()
        Me.Controls.Add(Me._4_25pf)
        Me._4_26pf = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_26pf)
        Me._4_20pf = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_20pf)
        Me._4_24pf = New WebControl.WebTextBox()
        Me.Controls.Add(Me._4_24pf)
        Me._4_21pf = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_21pf)
        Me._4_22pf = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_22pf)
        Me._4_27pf = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_27pf)
        Me._4_28pf = New System.Windows.Forms.Label()
        Me.Controls.Add(Me._4_28pf)
        Me.GrpSameAdd = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GrpSameAdd)
        Me.GrpsmaeAddd = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GrpsmaeAddd)
        Me.lbl_line12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_line12)
        Me.lbl_Phone12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Phone12)
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label134)
        Me.Txt_Std2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Std2)
        Me.Txt_phponr12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_phponr12)
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label132)
        Me.lbl_mobile12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_mobile12)
        Me.Txt_Mobile12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Mobile12)
        Me.lbl_FAx1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_FAx1)
        Me.lbl_counter12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_counter12)
        Me.Txt_FAx12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_FAx12)
        Me.cmb_stateUnion = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_stateUnion)
        Me.Txt_Email12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Txt_Email12)
        Me.lbl_State12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_State12)
        Me.Txt_Email123 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Email123)
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label139)
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label128)
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label140)
        Me.Txtcitynn = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txtcitynn)
        Me.lbl_city12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_city12)
        Me.Txt_line12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_line12)
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label143)
        Me.Cmb_country12 = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_country12)
        Me.Txt_line123 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_line123)
        Me.lbl_Phone1234 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Phone1234)
        Me.lbl_line123 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_line123)
        Me.cmb_Occupation = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Occupation)
        Me.lbl_date = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_date)
        Me.Cmb_District = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_District)
        Me.cmb_Eduction = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Eduction)
        Me.dtpdateBirth = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpdateBirth)
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label84)
        Me.lbl_ocuType = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ocuType)
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label54)
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label101)
        Me.lbl_Edu = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Edu)
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label86)
        Me.cmb_stateCorp = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_stateCorp)
        Me.Chl_sameAdd = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.Chl_sameAdd)
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label91)
        Me.lbl_distuct = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_distuct)
        Me.lbl_BirthState = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_BirthState)
        Me.Txt_Income = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Income)
        Me.lbl_Income = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Income)
        Me.lbl_surName = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_surName)
        Me.Txt_SurName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_SurName)
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label63)
        Me.lbl_FatherName = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_FatherName)
        Me.Txt_FatherName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_FatherName)
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label69)
        Me.lbl_firstName = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_firstName)
        Me.Txt_FirstName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_FirstName)
        Me.lbl_MidNme = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_MidNme)
        Me.Txt_MidName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_MidName)
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label60)
        Me.lbl_dirdin = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_dirdin)
        Me.Txt_dirdin = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_dirdin)
        Me.btn_filldin = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_filldin)
        Me.lbl_gender = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_gender)
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label78)
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox18)
        Me.rub_trans = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rub_trans)
        Me.rub_Female = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rub_Female)
        Me.rub_male = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rub_male)
        Me.lbl_Fat_name = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Fat_name)
        Me.Txt_FatherN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_FatherN)
        Me.lbl_Surfarnam = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Surfarnam)
        Me.Txt_SurfatName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_SurfatName)
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label71)
        Me.lbl_dirName = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_dirName)
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.cmb_dirName = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_dirName)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox2)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.lbl_faxmain = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_faxmain)
        Me.Txt_Faxmain = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Faxmain)
        Me.lbl_mobileMain = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_mobileMain)
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label123)
        Me.Txt_MobileMain = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_MobileMain)
        Me.Txt_phMain = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_phMain)
        Me.lbl_PhMain = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PhMain)
        Me.Txt_mainPh = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_mainPh)
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label122)
        Me.Txt_Emailmain = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Emailmain)
        Me.lbl_mainCountry = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_mainCountry)
        Me.Cmb_Conutry = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_Conutry)
        Me.lbl_MainCity = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_MainCity)
        Me.TXT_LINiiadd = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TXT_LINiiadd)
        Me.Txt_MainCity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_MainCity)
        Me.lbl_lineII = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_lineII)
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label99)
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label103)
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label109)
        Me.lbl_phhhhh = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_phhhhh)
        Me.cmb_Statae12 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Statae12)
        Me.Txt_lineadd = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_lineadd)
        Me.lbl_MainStaterf = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_MainStaterf)
        Me.lbl_Line = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Line)
        Me.lbl_EmailMain = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_EmailMain)
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label127)
        Me.lbl_Areaocu = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Areaocu)
        Me.Txt_Areaociu = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Areaociu)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.Txt_pin = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_pin)
        Me.lbl_pinnnn = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_pinnnn)
        Me.Txt_PINnnn = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PINnnn)
        Me.lbl_pin = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_pin)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.lbl_years = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_years)
        Me.lbl_Month = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Month)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.txt_resident = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_resident)
        Me.lbl_resi = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_resi)
        Me.lbl_resiproff = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_resiproff)
        Me.Cmb_ResiProof = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_ResiProof)
        Me.lblIdProof = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblIdProof)
        Me.cmb_IdProof = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_IdProof)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.Txt_Month = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Month)
        Me.Text_Years = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Text_Years)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.btn_Clos1se = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Clos1se)
        Me.backgrounder = New System.ComponentModel.BackgroundWorker()
        Me.buttonSimpan = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.buttonSimpan)
        Me.comboKodePosKantorPusat = New WebControl.WebCombo()
        Me.Controls.Add(Me.comboKodePosKantorPusat)
        Me.cboMemberType1 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboMemberType1)
        Me.btnNAME2 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnNAME2)
        Me.btnNAME1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnNAME1)
        Me.cbTheSameInfoAsLicence = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.cbTheSameInfoAsLicence)
        Me.txtTotalBusinessExperienceYears = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtTotalBusinessExperienceYears)
        Me.btnCheckExistingRecord = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnCheckExistingRecord)
        Me.cboTypeOfDirector2 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboTypeOfDirector2)
        Me.cboTypeOfDirector3 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboTypeOfDirector3)
        Me.cmb_tehsil = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_tehsil)
        Me.cmb_VitrciudtT = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_VitrciudtT)
        Me.cmb_Year = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Year)
        Me.CmbAO03NAMEOFPARTY = New WebControl.WebCombo()
        Me.Controls.Add(Me.CmbAO03NAMEOFPARTY)
        Me.TxtAO03FIRSTALETTER = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtAO03FIRSTALETTER)
        Me.TxtAO03BFRSTALETTERDATE = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtAO03BFRSTALETTERDATE)
        Me.TxtAO02AUTHORISATION = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtAO02AUTHORISATION)
        Me.txtAO02DATE = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAO02DATE)
        Me.CboAO02LOGO = New WebControl.WebCombo()
        Me.Controls.Add(Me.CboAO02LOGO)
        Me.RadioButton14 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RadioButton14)
        Me.RadioButton15 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RadioButton15)
        Me.RadioButton16 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RadioButton16)
        Me.RadioButton17 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RadioButton17)
        Me.CmbAO03POSTNOMINATION = New WebControl.WebCombo()
        Me.Controls.Add(Me.CmbAO03POSTNOMINATION)
        Me.TxtAO02SECIONOFAUDITOR = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtAO02SECIONOFAUDITOR)
        Me.TxtAO03AUDITORAPPOINTING = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtAO03AUDITORAPPOINTING)
        Me.TxtAO02ALTERATIONLETTER = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtAO02ALTERATIONLETTER)
        Me.TxtAO02CODEOFETHICS = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtAO02CODEOFETHICS)
        Me.CmBAO06FIRSTLETTER = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CmBAO06FIRSTLETTER)
        Me.TxtAO02FIRST = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtAO02FIRST)
        Me.TxtAO02FIRSTSTATUTOE = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtAO02FIRSTSTATUTOE)
        Me.TxtAO02FIFTIN5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtAO02FIFTIN5)
        Me.txtAO02FIFTIN4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAO02FIFTIN4)
        Me.CmbAO04INCOTPORATION = New WebControl.WebCombo()
        Me.Controls.Add(Me.CmbAO04INCOTPORATION)
        Me.CmbEngagementLetterAppoitmentAuditore = New WebControl.WebCombo()
        Me.Controls.Add(Me.CmbEngagementLetterAppoitmentAuditore)
        Me.TxtAO02CODEOFMCS0 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtAO02CODEOFMCS0)
        Me.txtJobDuties = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtJobDuties)
        Me.txtNAME1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNAME1)
        Me.txtNAME = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNAME)
        Me.txtPosition = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPosition)
        Me.txtTypeOfDirector1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtTypeOfDirector1)
        Me.txtBusinessPhoneNumberLine1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBusinessPhoneNumberLine1)
        Me.txtBusinessPhoneNumber = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBusinessPhoneNumber)
        Me.txtBusinessPhoneNumberAreaCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBusinessPhoneNumberAreaCode)
        Me.txtBusinessPhoneAreaCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBusinessPhoneAreaCode)
        Me.txtHomePhoneNumberLine1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHomePhoneNumberLine1)
        Me.txtHomePhoneNumber = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHomePhoneNumber)
        Me.txtHomePhoneNumberAreaCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHomePhoneNumberAreaCode)
        Me.txtHomePhoneAreaCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHomePhoneAreaCode)
        Me.txtFaxNumberLine1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFaxNumberLine1)
        Me.txtFaxNumber = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFaxNumber)
        Me.cboInfoOfProduct1 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboInfoOfProduct1)
        Me.cboInfoOfProduct = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboInfoOfProduct)
        Me.txtQualifyDescription = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtQualifyDescription)
        Me.txtQualification = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtQualification)
        Me.txtBusinessExperienceindates = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBusinessExperienceindates)
        Me.txtBusinessExperience = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBusinessExperience)
        Me.lblQmark = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblQmark)
        Me.txtBusinessExperienceYears = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBusinessExperienceYears)
        Me.txtCFRefNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCFRefNo)
        Me.cboQualificationsAchieved = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboQualificationsAchieved)
        Me.txtDealingType1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDealingType1)
        Me.lbTypeOfDirector1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.lbTypeOfDirector1)
        Me.cboNAME1 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboNAME1)
        Me.cboNAME2 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboNAME2)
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
