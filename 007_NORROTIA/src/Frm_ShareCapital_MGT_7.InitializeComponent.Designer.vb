Partial Class Frm_ShareCapital_MGT_7
    Inherits System.Windows.Forms.Form


    Friend WithEvents WebLabel7_70 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_68 As WebControl.WebTextBox
    Friend WithEvents Label7_3 As System.Windows.Forms.Label
    Friend WithEvents WebLabel7_6 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_60 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_61 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_64 As WebControl.WebTextBox
    Friend WithEvents Label7_6 As System.Windows.Forms.Label
    Friend WithEvents WebLabel7_22 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_24 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_34 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_55 As WebControl.WebTextBox
    Friend WithEvents Label7_11 As System.Windows.Forms.Label
    Friend WithEvents WebLabel7_51 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_71 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_69 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_63 As WebControl.WebTextBox
    Friend WithEvents Label7_1 As System.Windows.Forms.Label
    Friend WithEvents WebLabel7_65 As WebControl.WebTextBox
    Friend WithEvents Label7_20 As System.Windows.Forms.Label
    Friend WithEvents WebLabel7_1 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_15 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_21 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_18 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_19 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_31 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_16 As WebControl.WebTextBox
    Friend WithEvents Label7_16 As System.Windows.Forms.Label
    Friend WithEvents WebLabel7_43 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_47 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_52 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_29 As WebControl.WebTextBox
    Friend WithEvents Label7_24 As System.Windows.Forms.Label
    Friend WithEvents WebLabel7_32 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_36 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_37 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_40 As WebControl.WebTextBox
    Friend WithEvents Label7_25 As System.Windows.Forms.Label
    Friend WithEvents WebLabel7_41 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_56 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_59 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_2 As WebControl.WebTextBox
    Friend WithEvents Label7_26 As System.Windows.Forms.Label
    Friend WithEvents WebLabel7_30 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_38 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_42 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_44 As WebControl.WebTextBox
    Friend WithEvents Label7_27 As System.Windows.Forms.Label
    Friend WithEvents WebLabel7_45 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_48 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_49 As WebControl.WebTextBox
    Friend WithEvents LBL_AutoSave As System.Windows.Forms.Label
    Friend WithEvents LBL_RowID As System.Windows.Forms.Label
    Friend WithEvents LBL_StatusBar As System.Windows.Forms.Label
    Friend WithEvents Label7_28 As System.Windows.Forms.Label
    Friend WithEvents Label7_29 As System.Windows.Forms.Label
    Friend WithEvents Button7_1 As System.Windows.Forms.Button
    Friend WithEvents BN_Save As System.Windows.Forms.Button
    Friend WithEvents Label7_30 As System.Windows.Forms.Label
    Friend WithEvents Label7_31 As System.Windows.Forms.Label
    Friend WithEvents WebLabel7_50 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_54 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_57 As WebControl.WebTextBox
    Friend WithEvents WebLabel7_58 As WebControl.WebTextBox
    Friend WithEvents Label7_32 As System.Windows.Forms.Label
    Friend WithEvents Label7_33 As System.Windows.Forms.Label
    Friend WithEvents Label7_34 As System.Windows.Forms.Label
    Friend WithEvents BW_AutoSave_Insert As System.ComponentModel.BackgroundWorker
    Friend WithEvents POAReport_JavaBtn_Save As System.Windows.Forms.Button
    Friend WithEvents POAReport_JavaLabel12_1 As System.Windows.Forms.Label
    Friend WithEvents Gr_SHR_7_6 As System.Windows.Forms.GroupBox
    Friend WithEvents Rb_7_1_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents txt_aggreagate_emolument_prev As WebControl.WebTextBox
    Friend WithEvents txt_pro_taxation_emolument_prev As WebControl.WebTextBox
    Friend WithEvents txt_gain_from_ISO_prev As WebControl.WebTextBox
    Friend WithEvents txt_gain_from_SDA_prev As WebControl.WebTextBox
    Friend WithEvents txt_gain_on_exercise_prev As WebControl.WebTextBox
    Friend WithEvents txt_age_prev As WebControl.WebTextBox
    Friend WithEvents txt_bonus_amt_prev As WebControl.WebTextBox
    Friend WithEvents txt_no_of_customers_prev As WebControl.WebTextBox
    Friend WithEvents txt_customer_prev As WebControl.WebTextBox
    Friend WithEvents txt_customer_size_prev As WebControl.WebTextBox
    Friend WithEvents txt_cost_of_sales_prev As WebControl.WebTextBox
    Friend WithEvents txt_custom_size_prev As WebControl.WebTextBox
    Friend WithEvents txt_cost_of_sales_next_prev As WebControl.WebTextBox
    Friend WithEvents txt_profit_mgn_prev As WebControl.WebTextBox
    Friend WithEvents txt_retu_on_inv_prev As WebControl.WebTextBox
    Friend WithEvents btn_stock_split As System.Windows.Forms.Button
    Friend WithEvents txt_director_emolument As WebControl.WebTextBox
    Friend WithEvents CMN_65_0 As WebControl.WebTextBox
    Friend WithEvents CMN_69_0 As WebControl.WebTextBox
    Friend WithEvents CMN_73_0 As WebControl.WebTextBox
    Friend WithEvents CMN_75_0 As WebControl.WebTextBox
    Friend WithEvents CMN_71_0 As WebControl.WebTextBox
    Friend WithEvents CMN_67_0 As WebControl.WebTextBox
    Friend WithEvents ChkSameAsPreviousYear As System.Windows.Forms.CheckBox
    Friend WithEvents bgw_Load As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnProcess As System.Windows.Forms.Button
    Friend WithEvents txt_R03C1 As WebControl.WebTextBox
    Friend WithEvents __n4a35ad75f928b2364bae7003 As System.Windows.Forms.Button
    Friend WithEvents __n5ed9f33e4b004682e03bed14 As System.ComponentModel.BackgroundWorker
    Friend WithEvents __n2fa1b377bf67309f65e5e7bc As System.Windows.Forms.Button
    Friend WithEvents __n330f727f4b59150983aa6292 As WebControl.WebTextBox
    Friend WithEvents __n730cf5cef8fe9097fe1f450c As WebControl.WebTextBox
    Friend WithEvents __naa885d1d2fc9879a4af1d726 As WebControl.WebTextBox
    Friend WithEvents __n0c5490ca2f6d61c2d410e790 As WebControl.WebTextBox
    Friend WithEvents __na8d5dd63fba471ebcb1f3e8f As WebControl.WebTextBox
    Friend WithEvents __n742ef2bb209e9ea73760a276 As WebControl.WebTextBox
    Friend WithEvents __n2d37035d29adb13da1bc43a5 As WebControl.WebTextBox
    Friend WithEvents __n907fc8ee5625eb4ce539e155 As WebControl.WebTextBox
    Friend WithEvents __n5ef358b2b0d9ec7733f53e68 As WebControl.WebTextBox
    Friend WithEvents __nf5ced90fd1be73a76a863237 As WebControl.WebTextBox
    Friend WithEvents __n88a570240d07fd1ed883b7b9 As WebControl.WebTextBox
    Friend WithEvents __n4e354948009000152409650b As WebControl.WebTextBox
    Friend WithEvents __necabcf9456f655b8133caeb0 As WebControl.WebTextBox
    Friend WithEvents __n988af319139bfea146ca2abd As WebControl.WebTextBox
    Friend WithEvents __n65d0cdc55364cc2d9439ebcf As WebControl.WebTextBox
    Friend WithEvents __n951a5261ad98036aba4de65a As WebControl.WebTextBox
    Friend WithEvents __n2aebe12132ddb192f4a5160f As WebControl.WebTextBox
    Friend WithEvents __nab34c342b3b99152861b162b As WebControl.WebTextBox
    Friend WithEvents __n9eefa461c6e7babd740914c9 As WebControl.WebTextBox
    Friend WithEvents __n421dd6c30feb9149b349ae67 As WebControl.WebTextBox
    Friend WithEvents __nba3f41a0f9a89d07b7bfb26e As WebControl.WebTextBox
    Friend WithEvents __nf25a3ecbac0116fdbb747757 As WebControl.WebTextBox
    Friend WithEvents __n690ba5b8a42559f61d848e99 As WebControl.WebTextBox
    Friend WithEvents __n3ff9292ba5f21031dff50cc2 As WebControl.WebTextBox
    Friend WithEvents __n434437dd2e551013d4d24b6c As WebControl.WebTextBox
    Friend WithEvents __n8d7f7d4d96368539325e532f As WebControl.WebTextBox
    Friend WithEvents __n75046585de3d1d05fdf793a3 As WebControl.WebTextBox
    Friend WithEvents __n76041893ded822cad95e7825 As WebControl.WebTextBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.__n9429193a40303966886d9f1d = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n9429193a40303966886d9f1d)
        Me.__n2d8a2f07b3508ed650e91220 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n2d8a2f07b3508ed650e91220)
        Me.__n14c85afd45ee6028313acea4 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n14c85afd45ee6028313acea4)
        Me.__n6d2bae4fd9f6892ec95bdbc8 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n6d2bae4fd9f6892ec95bdbc8)
        Me.__n5ea6d85d0fbe5fe428c0ac09 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n5ea6d85d0fbe5fe428c0ac09)
        Me.__nb4cc09a903fa62a167ff8ad0 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nb4cc09a903fa62a167ff8ad0)
        Me.__nb0dc5c381a7c21a3fa9fdc2b = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nb0dc5c381a7c21a3fa9fdc2b)
        Me.__nae592fea7a46588094901044 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nae592fea7a46588094901044)
        Me.__n3d73c0c831c942c1996ca667 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n3d73c0c831c942c1996ca667)
        Me.__nbd3dd7a61e34584edd374ac1 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nbd3dd7a61e34584edd374ac1)
        Me.__n2d88972e9536ba54deed37db = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n2d88972e9536ba54deed37db)
        Me.__n6cd1a1a840a03e7e590161f9 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n6cd1a1a840a03e7e590161f9)
        Me.__n1d862ab0c2c6246bdfa5a7e5 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n1d862ab0c2c6246bdfa5a7e5)
        Me.__n4a095b18e3bbcbddb68389e0 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n4a095b18e3bbcbddb68389e0)
        Me.__nbd6e29718aa3b7dd0d1df56c = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nbd6e29718aa3b7dd0d1df56c)
        Me.__n57a811f1ed181bb2fd2786c1 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n57a811f1ed181bb2fd2786c1)
        Me.__nd26b715881de3752c4e857a1 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nd26b715881de3752c4e857a1)
        Me.WebLabel7_70 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_70)
        Me.WebLabel7_68 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_68)
        Me.Label7_3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7_3)
        Me.WebLabel7_6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_6)
        Me.WebLabel7_60 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_60)
        Me.WebLabel7_61 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_61)
        Me.WebLabel7_64 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_64)
        Me.Label7_6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7_6)
        Me.WebLabel7_22 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_22)
        Me.WebLabel7_24 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_24)
        Me.WebLabel7_34 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_34)
        Me.WebLabel7_55 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_55)
        Me.Label7_11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7_11)
        Me.WebLabel7_51 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_51)
        Me.WebLabel7_71 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_71)
        Me.WebLabel7_69 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_69)
        Me.WebLabel7_63 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_63)
        Me.Label7_1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7_1)
        Me.WebLabel7_65 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_65)
        Me.Label7_20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7_20)
        Me.WebLabel7_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_1)
        Me.WebLabel7_15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_15)
        Me.WebLabel7_21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_21)
        Me.WebLabel7_18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_18)
        Me.WebLabel7_19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_19)
        Me.WebLabel7_31 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_31)
        Me.WebLabel7_16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_16)
        Me.Label7_16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7_16)
        Me.WebLabel7_43 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_43)
        Me.WebLabel7_47 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_47)
        Me.WebLabel7_52 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_52)
        Me.WebLabel7_29 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_29)
        Me.Label7_24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7_24)
        Me.WebLabel7_32 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_32)
        Me.WebLabel7_36 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_36)
        Me.WebLabel7_37 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_37)
        Me.WebLabel7_40 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_40)
        Me.Label7_25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7_25)
        Me.WebLabel7_41 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_41)
        Me.WebLabel7_56 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_56)
        Me.WebLabel7_59 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_59)
        Me.WebLabel7_2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_2)
        Me.Label7_26 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7_26)
        Me.WebLabel7_30 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_30)
        Me.WebLabel7_38 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_38)
        Me.WebLabel7_42 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_42)
        Me.WebLabel7_44 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_44)
        Me.Label7_27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7_27)
        Me.WebLabel7_45 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_45)
        Me.WebLabel7_48 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_48)
        Me.WebLabel7_49 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_49)
        Me.LBL_AutoSave = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LBL_AutoSave)
        Me.LBL_RowID = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LBL_RowID)
        Me.LBL_StatusBar = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LBL_StatusBar)
        Me.Label7_28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7_28)
        Me.Label7_29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7_29)
        Me.Button7_1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button7_1)
        Me.BN_Save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.BN_Save)
        Me.Label7_30 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7_30)
        Me.Label7_31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7_31)
        Me.WebLabel7_50 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_50)
        Me.WebLabel7_54 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_54)
        Me.WebLabel7_57 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_57)
        Me.WebLabel7_58 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebLabel7_58)
        Me.Label7_32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7_32)
        Me.Label7_33 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7_33)
        Me.Label7_34 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7_34)
        Me.BW_AutoSave_Insert = New System.ComponentModel.BackgroundWorker()
        Me.POAReport_JavaBtn_Save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.POAReport_JavaBtn_Save)
        Me.POAReport_JavaLabel12_1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.POAReport_JavaLabel12_1)
        Me.Gr_SHR_7_6 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.Gr_SHR_7_6)
        Me.Rb_7_1_Yes = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.Rb_7_1_Yes)
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label148)
        Me.GradientPanel5 = New UIComponents.GradientPanel()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox8)
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label156)
        Me.txt_1020 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_1020)
        Me.txt_1021 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_1021)
        Me.txt_1022 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_1022)
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label157)
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label158)
        Me.txt_1025 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_1025)
        Me.txt_1026 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_1026)
        Me.txt_1027 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_1027)
        Me.txt_1028 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_1028)
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label159)
        Me.txt_1029 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_1029)
        Me.txt_1030 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_1030)
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label160)
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label161)
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label162)
        Me.txt_1031 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_1031)
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label163)
        Me.txt_1032 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_1032)
        Me.txt_1033 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_1033)
        Me.txt_1034 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_1034)
        Me.txt_1035 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_1035)
        Me.txt_1036 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_1036)
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox9)
        Me.txt_1041 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_1041)
        Me.txt_1042 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_1042)
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label176)
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label177)
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label178)
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label179)
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label180)
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label181)
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label187)
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label182)
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label183)
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label184)
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label190)
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label193)
        Me.Label195 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label195)
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label197)
        Me.Txt_1043 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1043)
        Me.Txt_1044 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1044)
        Me.Txt_1045 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1045)
        Me.Txt_1046 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1046)
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label198)
        Me.Txt_1050 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1050)
        Me.Txt_1051 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1051)
        Me.Txt_1052 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1052)
        Me.Txt_1053 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1053)
        Me.Label199 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label199)
        Me.Txt_1059 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1059)
        Me.Txt_1060 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1060)
        Me.Txt_1061 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1061)
        Me.Txt_1062 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1062)
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label202)
        Me.Txt_1063 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1063)
        Me.Txt_1064 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1064)
        Me.Txt_1065 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1065)
        Me.Txt_1066 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1066)
        Me.Label205 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label205)
        Me.Txt_1067 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1067)
        Me.Txt_1068 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1068)
        Me.Txt_1069 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1069)
        Me.Txt_1070 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1070)
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label206)
        Me.Txt_1071 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1071)
        Me.Txt_1072 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1072)
        Me.Txt_1073 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1073)
        Me.Txt_1074 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1074)
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label211)
        Me.Txt_1075 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1075)
        Me.Txt_1076 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_1076)
        Me.lbl_classname = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_classname)
        Me.GradientPanel1 = New UIComponents.GradientPanel()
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox2)
        Me.Txt_other2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_other2)
        Me.Txt_other1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_other1)
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label37)
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label36)
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label35)
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label33)
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label32)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label31)
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label30)
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label29)
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label28)
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label27)
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label26)
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label25)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label24)
        Me.lbl_otherSpecify2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_otherSpecify2)
        Me.Txt_NumSh17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumSh17)
        Me.Txt_tot_prem16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prem16)
        Me.Txt_TotalNom_Amt17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotalNom_Amt17)
        Me.Txt_paidAmt17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_paidAmt17)
        Me.lbl_reduShare = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_reduShare)
        Me.Txt_NumSh16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumSh16)
        Me.Txt_tot_prem15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prem15)
        Me.Txt_TotalNom_Amt16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotalNom_Amt16)
        Me.Txt_paidAmt16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_paidAmt16)
        Me.lbl_Sharefofiled = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Sharefofiled)
        Me.Txt_NumSh15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumSh15)
        Me.Txt_tot_prem14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prem14)
        Me.Txt_TotalNom_Amt15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotalNom_Amt15)
        Me.Txt_paidAmt15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_paidAmt15)
        Me.lbl_byBackShare = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_byBackShare)
        Me.Txt_NumSh14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumSh14)
        Me.Txt_tot_prem13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prem13)
        Me.Txt_TotalNom_Amt14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotalNom_Amt14)
        Me.Txt_paidAmt14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_paidAmt14)
        Me.lbl_Decraseyear = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Decraseyear)
        Me.Txt_totladescrase = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_totladescrase)
        Me.Txt_totladescrase4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_totladescrase4)
        Me.Txt_totladescrase2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_totladescrase2)
        Me.Txt_totladescrase3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_totladescrase3)
        Me.lbl_otherSpecify1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_otherSpecify1)
        Me.Txt_NumSh12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumSh12)
        Me.Txt_tot_prem11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prem11)
        Me.Txt_TotalNom_Amt12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotalNom_Amt12)
        Me.Txt_paidAmt12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_paidAmt12)
        Me.lbl_Gd = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Gd)
        Me.Txt_NumSh11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumSh11)
        Me.Txt_tot_prem10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prem10)
        Me.Txt_TotalNom_Amt11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotalNom_Amt11)
        Me.Txt_paidAmt11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_paidAmt11)
        Me.lbl_debancture = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_debancture)
        Me.Txt_NumSh10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumSh10)
        Me.Txt_tot_prem9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prem9)
        Me.Txt_TotalNom_Amt10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotalNom_Amt10)
        Me.Txt_paidAmt10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_paidAmt10)
        Me.lbl_prefanse = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_prefanse)
        Me.Txt_NumSh9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumSh9)
        Me.Txt_tot_prem8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prem8)
        Me.Txt_TotalNom_Amt9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotalNom_Amt9)
        Me.Txt_paidAmt9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_paidAmt9)
        Me.lbl_Sweat = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Sweat)
        Me.Txt_NumSh8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumSh8)
        Me.Txt_tot_prem7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prem7)
        Me.Txt_TotalNom_Amt8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotalNom_Amt8)
        Me.Txt_paidAmt8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_paidAmt8)
        Me.lbl_esop = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_esop)
        Me.Txt_NumSh7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumSh7)
        Me.lbl_private = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_private)
        Me.Txt_tot_prem6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prem6)
        Me.Txt_NumSh6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumSh6)
        Me.Txt_TotalNom_Amt7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotalNom_Amt7)
        Me.Txt_tot_prem5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prem5)
        Me.Txt_paidAmt7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_paidAmt7)
        Me.Txt_TotalNom_Amt6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotalNom_Amt6)
        Me.Txt_paidAmt6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_paidAmt6)
        Me.lbl_Bonas = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Bonas)
        Me.Txt_NumSh5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumSh5)
        Me.Txt_tot_prem4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prem4)
        Me.Txt_TotalNom_Amt5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotalNom_Amt5)
        Me.Txt_paidAmt5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_paidAmt5)
        Me.lbl_Right = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Right)
        Me.Txt_NumSh4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumSh4)
        Me.Txt_tot_prem3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prem3)
        Me.Txt_TotalNom_Amt4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotalNom_Amt4)
        Me.Txt_paidAmt4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_paidAmt4)
        Me.lbl_Public = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Public)
        Me.Txt_NumSh3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumSh3)
        Me.Txt_tot_prem2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_prem2)
        Me.Txt_TotalNom_Amt3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotalNom_Amt3)
        Me.Txt_paidAmt3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_paidAmt3)
        Me.lbl_incarse = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_incarse)
        Me.Txt_total_incrase = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_total_incrase)
        Me.Txt_total_incrase4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_total_incrase4)
        Me.Txt_total_incrase2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_total_incrase2)
        Me.Txt_total_incrase3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_total_incrase3)
        Me.lbl_Atbeg = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Atbeg)
        Me.Txt_NumSh1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumSh1)
        Me.Txt_TotalNom_Amt1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_TotalNom_Amt1)
        Me.Txt_paidAmt1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_paidAmt1)
        Me.lbl_Totprem = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Totprem)
        Me.lbl_totPaidUp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_totPaidUp)
        Me.lbl_Tot_nomnal = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Tot_nomnal)
        Me.lbl_NumShare = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NumShare)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.lbl_Attheend = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Attheend)
        Me.Txt_Atthe1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Atthe1)
        Me.Txt_Atthe4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Atthe4)
        Me.Txt_Atthe2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Atthe2)
        Me.Txt_Atthe3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Atthe3)
        Me.lbl_Totaldescarse = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Totaldescarse)
        Me.lbl_TotalIncrasr = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_TotalIncrasr)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.btn_Add = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Add)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox3)
        Me.rbn_no = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rbn_no)
        Me.rbn_yes = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rbn_yes)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox4)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.txt_noshrbefor = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_noshrbefor)
        Me.txt_facevalsplitbefor = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_facevalsplitbefor)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.txt_noshrafter = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_noshrafter)
        Me.txt_facevaluesplitshrafter = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_facevaluesplitshrafter)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.txt_aggreagate_emolument_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_aggreagate_emolument_prev)
        Me.txt_pro_taxation_emolument_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_pro_taxation_emolument_prev)
        Me.txt_gain_from_ISO_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_gain_from_ISO_prev)
        Me.txt_gain_from_SDA_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_gain_from_SDA_prev)
        Me.txt_gain_on_exercise_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_gain_on_exercise_prev)
        Me.txt_age_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_age_prev)
        Me.txt_bonus_amt_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_bonus_amt_prev)
        Me.txt_no_of_customers_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_no_of_customers_prev)
        Me.txt_customer_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_customer_prev)
        Me.txt_customer_size_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_customer_size_prev)
        Me.txt_cost_of_sales_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_cost_of_sales_prev)
        Me.txt_custom_size_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_custom_size_prev)
        Me.txt_cost_of_sales_next_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_cost_of_sales_next_prev)
        Me.txt_profit_mgn_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_profit_mgn_prev)
        Me.txt_retu_on_inv_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_retu_on_inv_prev)
        Me.btn_stock_split = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_stock_split)
        Me.txt_director_emolument = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_director_emolument)
        Me.CMN_65_0 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CMN_65_0)
        Me.CMN_69_0 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CMN_69_0)
        Me.CMN_73_0 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CMN_73_0)
        Me.CMN_75_0 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CMN_75_0)
        Me.CMN_71_0 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CMN_71_0)
        Me.CMN_67_0 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CMN_67_0)
        Me.ChkSameAsPreviousYear = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.ChkSameAsPreviousYear)
        Me.bgw_Load = New System.ComponentModel.BackgroundWorker()
        Me.btnProcess = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnProcess)
        Me.txt_R03C1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_R03C1)
        Me.__n4a35ad75f928b2364bae7003 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n4a35ad75f928b2364bae7003)
        Me.__n5ed9f33e4b004682e03bed14 = New System.ComponentModel.BackgroundWorker()
        Me.__n2fa1b377bf67309f65e5e7bc = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n2fa1b377bf67309f65e5e7bc)
        Me.__n330f727f4b59150983aa6292 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n330f727f4b59150983aa6292)
        Me.__n730cf5cef8fe9097fe1f450c = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n730cf5cef8fe9097fe1f450c)
        Me.__naa885d1d2fc9879a4af1d726 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__naa885d1d2fc9879a4af1d726)
        Me.__n0c5490ca2f6d61c2d410e790 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n0c5490ca2f6d61c2d410e790)
        Me.__na8d5dd63fba471ebcb1f3e8f = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__na8d5dd63fba471ebcb1f3e8f)
        Me.__n742ef2bb209e9ea73760a276 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n742ef2bb209e9ea73760a276)
        Me.__n2d37035d29adb13da1bc43a5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n2d37035d29adb13da1bc43a5)
        Me.__n907fc8ee5625eb4ce539e155 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n907fc8ee5625eb4ce539e155)
        Me.__n5ef358b2b0d9ec7733f53e68 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n5ef358b2b0d9ec7733f53e68)
        Me.__nf5ced90fd1be73a76a863237 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nf5ced90fd1be73a76a863237)
        Me.__n88a570240d07fd1ed883b7b9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n88a570240d07fd1ed883b7b9)
        Me.__n4e354948009000152409650b = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n4e354948009000152409650b)
        Me.__necabcf9456f655b8133caeb0 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__necabcf9456f655b8133caeb0)
        Me.__n988af319139bfea146ca2abd = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n988af319139bfea146ca2abd)
        Me.__n65d0cdc55364cc2d9439ebcf = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n65d0cdc55364cc2d9439ebcf)
        Me.__n951a5261ad98036aba4de65a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n951a5261ad98036aba4de65a)
        Me.__n2aebe12132ddb192f4a5160f = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n2aebe12132ddb192f4a5160f)
        Me.__nab34c342b3b99152861b162b = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nab34c342b3b99152861b162b)
        Me.__n9eefa461c6e7babd740914c9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n9eefa461c6e7babd740914c9)
        Me.__n421dd6c30feb9149b349ae67 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n421dd6c30feb9149b349ae67)
        Me.__nba3f41a0f9a89d07b7bfb26e = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nba3f41a0f9a89d07b7bfb26e)
        Me.__nf25a3ecbac0116fdbb747757 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nf25a3ecbac0116fdbb747757)
        Me.__n690ba5b8a42559f61d848e99 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n690ba5b8a42559f61d848e99)
        Me.__n3ff9292ba5f21031dff50cc2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n3ff9292ba5f21031dff50cc2)
        Me.__n434437dd2e551013d4d24b6c = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n434437dd2e551013d4d24b6c)
        Me.__n8d7f7d4d96368539325e532f = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n8d7f7d4d96368539325e532f)
        Me.__n75046585de3d1d05fdf793a3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n75046585de3d1d05fdf793a3)
        Me.__n76041893ded822cad95e7825 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n76041893ded822cad95e7825)
        Me.lblclassname = New WebControl.WebTextBox()
        Me.Controls.Add(Me.lblclassname)
        Me.___n332078622e9d44ebffd2e1df = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___n332078622e9d44ebffd2e1df)
        Me.___ncde0a477c1bd5d1169068fae = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___ncde0a477c1bd5d1169068fae)
        Me.___ne707bb0255363ce4af4d59c8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___ne707bb0255363ce4af4d59c8)
        Me.___n62c5e5f8411632eb7f39af42 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___n62c5e5f8411632eb7f39af42)
        Me.___n34d9ef9208d1b26bc3c7c614 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___n34d9ef9208d1b26bc3c7c614)
        Me.___na352b1a99ea9f8e7a2db9014 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___na352b1a99ea9f8e7a2db9014)
        Me.___ndf5a59a3fc11519aaa5e9566 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___ndf5a59a3fc11519aaa5e9566)
        Me.___n5c6037e17112ad2502ced33a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___n5c6037e17112ad2502ced33a)
        Me.___ne8546cc76760ca144478fd5a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___ne8546cc76760ca144478fd5a)
        Me.___n9c85ae29c8bdc4831e0bebe9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___n9c85ae29c8bdc4831e0bebe9)
        Me.___n97593e9d571686f39790eeee = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___n97593e9d571686f39790eeee)
        Me.___nc3cc23dd4a7202e19f344b6a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___nc3cc23dd4a7202e19f344b6a)
        Me.___n05565904fe65aa6c49626e54 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___n05565904fe65aa6c49626e54)
        Me.___nae73cbf5ed35a09a919057d9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___nae73cbf5ed35a09a919057d9)
        Me.___ne52a17ac92fe77c8d553d5a4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___ne52a17ac92fe77c8d553d5a4)
        Me.___n556fc67dccaa745d4770d698 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___n556fc67dccaa745d4770d698)
        Me.___n0cbe2530826620a35c083d1e = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___n0cbe2530826620a35c083d1e)
        Me.___n19d2caac5b173e21e7f0e6a7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___n19d2caac5b173e21e7f0e6a7)
        Me.___nd10c8375d0a88efd1bb0fa1a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___nd10c8375d0a88efd1bb0fa1a)
        Me.___n167fa3bd837a7c1db48f1fdd = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___n167fa3bd837a7c1db48f1fdd)
        Me.___nbc5959f43bc6e47175374b67 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___nbc5959f43bc6e47175374b67)
        Me.___n6c166939bbd94a6b63f83d11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___n6c166939bbd94a6b63f83d11)
        Me.___nfbc5bc32805d29f815000497 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___nfbc5bc32805d29f815000497)
        Me.___nd388221116240aed3ee378a5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___nd388221116240aed3ee378a5)
        Me.___n56b0b5c83946730ecf5ab1ec = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___n56b0b5c83946730ecf5ab1ec)
        Me.___nce175b867a1e88f9a5799858 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___nce175b867a1e88f9a5799858)
        Me.___ned84881810218c8698a054fd = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___ned84881810218c8698a054fd)
        Me.___n0dcf836e8c7001d0faf4a4b2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___n0dcf836e8c7001d0faf4a4b2)
        Me.___nbeead77994cf573341ec17b5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___nbeead77994cf573341ec17b5)
        Me.___ne52d9c508c502347344d8c07 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___ne52d9c508c502347344d8c07)
        Me.___n4d7b3ef7300acf70c892d832 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___n4d7b3ef7300acf70c892d832)
        Me.___nf299791cddd3d6664f667084 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___nf299791cddd3d6664f667084)
        Me.___n2f0fd1e89b8de1d57292742e = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___n2f0fd1e89b8de1d57292742e)
        Me.___nab897fbdedfa502b2d839b6a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___nab897fbdedfa502b2d839b6a)
        Me.___n4a64a107f0cb32536e5bce6c = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___n4a64a107f0cb32536e5bce6c)
        Me.___n2b4c342f5433ebe591a1da77 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___n2b4c342f5433ebe591a1da77)
        Me.___n7f5465b4bea12e7c94f8ff2e = New WebControl.WebTextBox()
        Me.Controls.Add(Me.___n7f5465b4bea12e7c94f8ff2e)
        Me.__nabaf3907d9d8ae0f0abff3e5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nabaf3907d9d8ae0f0abff3e5)
        Me.__na5d1bfc41f7c667e3904d7c6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__na5d1bfc41f7c667e3904d7c6)
        Me.__n9fb9d223021739797a567e44 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n9fb9d223021739797a567e44)
        Me.__n3da5c199770b6698291ece54 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n3da5c199770b6698291ece54)
        Me.__n92eba72bd612cf1d4846597b = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n92eba72bd612cf1d4846597b)
        Me.__na7c8b8d447cd4c99415c906a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__na7c8b8d447cd4c99415c906a)
        Me.__n7991e5727f4e5f4d6d8e679e = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n7991e5727f4e5f4d6d8e679e)
        Me.__nee9040f65c341855e070ff43 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nee9040f65c341855e070ff43)
        Me.__n8655173af1ec080de2dae0c6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n8655173af1ec080de2dae0c6)
        Me.txt_no_variable_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_no_variable_prev)
        Me.txt_bonus_per_customer_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_bonus_per_customer_prev)
        Me.txt_customer_total_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_customer_total_prev)
        Me.txt_custom_total_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_custom_total_prev)
        Me.txt_sensitiy_analysi_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_sensitiy_analysi_prev)
        Me.txt_consultancy_benifits_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_consultancy_benifits_prev)
        Me.txt_director_emolument_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_director_emolument_prev)
        Me.txt_total_emloument_to_auditors_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_total_emloument_to_auditors_prev)
        Me.txt_employmt_benifits_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_employmt_benifits_prev)
        Me.txt_pension_scheme_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_pension_scheme_prev)
        Me.txt_medical_benefit_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_medical_benefit_prev)
        Me.txt_contributon_to_pension_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_contributon_to_pension_prev)
        Me.txt_face_before_Split = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_face_before_Split)
        Me.txt_face_after_split = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_face_after_split)
        Me.txt_no_share_befr_split = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_no_share_befr_split)
        Me.txt_no_share_after_split = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_no_share_after_split)
        Me.txt_auditrs_remuneration_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_auditrs_remuneration_prev)
        Me.txt_compenesation_for_loss_office_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_compenesation_for_loss_office_prev)
        Me.txt_employmt_benifits = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_employmt_benifits)
        Me.txt_consultancy_benifits = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_consultancy_benifits)
        Me.txt_total_emloument_to_auditors = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_total_emloument_to_auditors)
        Me.txt_medical_benefit = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_medical_benefit)
        Me.txt_contributon_to_pension = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_contributon_to_pension)
        Me.txt_pension_scheme = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_pension_scheme)
        Me.txt_aggreagate_emolument = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_aggreagate_emolument)
        Me.txt_pro_taxation_emolument = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_pro_taxation_emolument)
        Me.txt_compenesation_for_loss_office = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_compenesation_for_loss_office)
        Me.txt_auditrs_remuneration = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_auditrs_remuneration)
        Me.txt_total_emoluments = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_total_emoluments)
        Me.txt_gain_from_SDA = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_gain_from_SDA)
        Me.txt_compensation_from_employment = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_compensation_from_employment)
        Me.txt_gain_from_ISO = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_gain_from_ISO)
        Me.txt_gain_on_exercise = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_gain_on_exercise)
        Me.txt_short_term_bonus_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_short_term_bonus_prev)
        Me.txt_total_emoluments_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_total_emoluments_prev)
        Me.txt_compensation_from_employment_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_compensation_from_employment_prev)
        Me.txt_deduct_of_all_leave_prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_deduct_of_all_leave_prev)
        Me.GrpPreviousYear = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GrpPreviousYear)
        Me.LblFormCode = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblFormCode)
        Me.LblEquityCode = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblEquityCode)
        Me.TxtPreviousYear1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtPreviousYear1)
        Me.LblPreferenceCode = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblPreferenceCode)
        Me.TxtPreviousYear2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtPreviousYear2)
        Me.TxtPreviousYear3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtPreviousYear3)
        Me.TxtPreviousYear4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtPreviousYear4)
        Me.CMN_57_0 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CMN_57_0)
        Me.CMN_61_0 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CMN_61_0)
        Me.CMN_63_0 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CMN_63_0)
        Me.CMN_59_0 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CMN_59_0)
        Me.CMN_55_0 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CMN_55_0)
        Me.CMN_49_0 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CMN_49_0)
        Me.CMN_53_0 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CMN_53_0)
        Me.TotalPreference1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TotalPreference1)
        Me.CMN_51_0 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CMN_51_0)
        Me.TotalOrdinery1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TotalOrdinery1)
        Me.TotalReduction1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TotalReduction1)
        Me.TxtName1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtName1)
        Me.TxtParticulars3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtParticulars3)
        Me.TxtParticulars1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtParticulars1)
        Me.TxtParticulars2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtParticulars2)
        Me.TxtName2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtName2)
        Me.TxtParticulars6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtParticulars6)
        Me.TxtParticulars4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtParticulars4)
        Me.TxtParticulars5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtParticulars5)
        Me.lbl_Row13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Row13)
        Me.lbl_Col3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Col3)
        Me.lbl_Row14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Row14)
        Me.lbl_Row15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Row15)
        Me.lbl_Row16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Row16)
        Me.lbl_Row17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Row17)
        Me.lbl_Row02 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Row02)
        Me.lbl_Col4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Col4)
        Me.lbl_Row03 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Row03)
        Me.lbl_Row04 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Row04)
        Me.lbl_Row05 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Row05)
        Me.lbl_Row06 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Row06)
        Me.lbl_Row07 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Row07)
        Me.lbl_Row08 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Row08)
        Me.lbl_Row09 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Row09)
        Me.lbl_Row10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Row10)
        Me.lbl_Row11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Row11)
        Me.lbl_Row12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Row12)
        Me.lbl_Row18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Row18)
        Me.lbl_Col1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Col1)
        Me.lbl_Col2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Col2)
        Me.lbl_Row19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Row19)
        Me.lbl_Row20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Row20)
        Me.grp_Choice = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grp_Choice)
        Me.rdo_ChoiceYes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_ChoiceYes)
        Me.lbl_SubRow1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SubRow1)
        Me.lbl_SubCol1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SubCol1)
        Me.txt_Sub1C1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Sub1C1)
        Me.lbl_SubCol2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SubCol2)
        Me.txt_Sub1C2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Sub1C2)
        Me.lbl_SubRow2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SubRow2)
        Me.txt_Sub2C1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Sub2C1)
        Me.txt_Sub2C2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Sub2C2)
        Me.tbx_Cur = New WebControl.WebTextBox()
        Me.Controls.Add(Me.tbx_Cur)
        Me.txt_rightSISMnf = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_rightSISMnf)
        Me.tbx_Prev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.tbx_Prev)
        Me.tbx_Turn = New WebControl.WebTextBox()
        Me.Controls.Add(Me.tbx_Turn)
        Me.txt_cmn = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_cmn)
        Me.txt_InstrCapRedem = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_InstrCapRedem)
        Me.txt_ECSES = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ECSES)
        Me.txt_IncrDecr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_IncrDecr)
        Me.lbl_Row01 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Row01)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents lblclassname As WebControl.WebTextBox
    Friend WithEvents ___n332078622e9d44ebffd2e1df As WebControl.WebTextBox
    Friend WithEvents ___ncde0a477c1bd5d1169068fae As WebControl.WebTextBox
    Friend WithEvents ___ne707bb0255363ce4af4d59c8 As WebControl.WebTextBox
    Friend WithEvents ___n62c5e5f8411632eb7f39af42 As WebControl.WebTextBox
    Friend WithEvents ___n34d9ef9208d1b26bc3c7c614 As WebControl.WebTextBox
    Friend WithEvents ___na352b1a99ea9f8e7a2db9014 As WebControl.WebTextBox
    Friend WithEvents ___ndf5a59a3fc11519aaa5e9566 As WebControl.WebTextBox
    Friend WithEvents ___n5c6037e17112ad2502ced33a As WebControl.WebTextBox
    Friend WithEvents ___ne8546cc76760ca144478fd5a As WebControl.WebTextBox
    Friend WithEvents ___n9c85ae29c8bdc4831e0bebe9 As WebControl.WebTextBox
    Friend WithEvents ___n97593e9d571686f39790eeee As WebControl.WebTextBox
    Friend WithEvents ___nc3cc23dd4a7202e19f344b6a As WebControl.WebTextBox
    Friend WithEvents ___n05565904fe65aa6c49626e54 As WebControl.WebTextBox
    Friend WithEvents ___nae73cbf5ed35a09a919057d9 As WebControl.WebTextBox
    Friend WithEvents ___ne52a17ac92fe77c8d553d5a4 As WebControl.WebTextBox
    Friend WithEvents ___n556fc67dccaa745d4770d698 As WebControl.WebTextBox
    Friend WithEvents ___n0cbe2530826620a35c083d1e As WebControl.WebTextBox
    Friend WithEvents ___n19d2caac5b173e21e7f0e6a7 As WebControl.WebTextBox
    Friend WithEvents ___nd10c8375d0a88efd1bb0fa1a As WebControl.WebTextBox
    Friend WithEvents ___n167fa3bd837a7c1db48f1fdd As WebControl.WebTextBox
    Friend WithEvents ___nbc5959f43bc6e47175374b67 As WebControl.WebTextBox
    Friend WithEvents ___n6c166939bbd94a6b63f83d11 As WebControl.WebTextBox
    Friend WithEvents ___nfbc5bc32805d29f815000497 As WebControl.WebTextBox
    Friend WithEvents ___nd388221116240aed3ee378a5 As WebControl.WebTextBox
    Friend WithEvents ___n56b0b5c83946730ecf5ab1ec As WebControl.WebTextBox
    Friend WithEvents ___nce175b867a1e88f9a5799858 As WebControl.WebTextBox
    Friend WithEvents ___ned84881810218c8698a054fd As WebControl.WebTextBox
    Friend WithEvents ___n0dcf836e8c7001d0faf4a4b2 As WebControl.WebTextBox
    Friend WithEvents ___nbeead77994cf573341ec17b5 As WebControl.WebTextBox
    Friend WithEvents ___ne52d9c508c502347344d8c07 As WebControl.WebTextBox
    Friend WithEvents ___n4d7b3ef7300acf70c892d832 As WebControl.WebTextBox
    Friend WithEvents ___nf299791cddd3d6664f667084 As WebControl.WebTextBox
    Friend WithEvents ___n2f0fd1e89b8de1d57292742e As WebControl.WebTextBox
    Friend WithEvents ___nab897fbdedfa502b2d839b6a As WebControl.WebTextBox
    Friend WithEvents ___n4a64a107f0cb32536e5bce6c As WebControl.WebTextBox
    Friend WithEvents ___n2b4c342f5433ebe591a1da77 As WebControl.WebTextBox
    Friend WithEvents ___n7f5465b4bea12e7c94f8ff2e As WebControl.WebTextBox
    Friend WithEvents __nabaf3907d9d8ae0f0abff3e5 As WebControl.WebTextBox
    Friend WithEvents __na5d1bfc41f7c667e3904d7c6 As WebControl.WebTextBox
    Friend WithEvents __n9fb9d223021739797a567e44 As WebControl.WebTextBox
    Friend WithEvents __n3da5c199770b6698291ece54 As WebControl.WebTextBox
    Friend WithEvents __n92eba72bd612cf1d4846597b As WebControl.WebTextBox
    Friend WithEvents __na7c8b8d447cd4c99415c906a As WebControl.WebTextBox
    Friend WithEvents __n7991e5727f4e5f4d6d8e679e As WebControl.WebTextBox
    Friend WithEvents __nee9040f65c341855e070ff43 As WebControl.WebTextBox
    Friend WithEvents __n8655173af1ec080de2dae0c6 As WebControl.WebTextBox
    Friend WithEvents txt_no_variable_prev As WebControl.WebTextBox
    Friend WithEvents txt_bonus_per_customer_prev As WebControl.WebTextBox
    Friend WithEvents txt_customer_total_prev As WebControl.WebTextBox
    Friend WithEvents txt_custom_total_prev As WebControl.WebTextBox
    Friend WithEvents txt_sensitiy_analysi_prev As WebControl.WebTextBox
    Friend WithEvents txt_consultancy_benifits_prev As WebControl.WebTextBox
    Friend WithEvents txt_director_emolument_prev As WebControl.WebTextBox
    Friend WithEvents txt_total_emloument_to_auditors_prev As WebControl.WebTextBox
    Friend WithEvents txt_employmt_benifits_prev As WebControl.WebTextBox
    Friend WithEvents txt_pension_scheme_prev As WebControl.WebTextBox
    Friend WithEvents txt_medical_benefit_prev As WebControl.WebTextBox
    Friend WithEvents txt_contributon_to_pension_prev As WebControl.WebTextBox
    Friend WithEvents txt_face_before_Split As WebControl.WebTextBox
    Friend WithEvents txt_face_after_split As WebControl.WebTextBox
    Friend WithEvents txt_no_share_befr_split As WebControl.WebTextBox
    Friend WithEvents txt_no_share_after_split As WebControl.WebTextBox
    Friend WithEvents txt_auditrs_remuneration_prev As WebControl.WebTextBox
    Friend WithEvents txt_compenesation_for_loss_office_prev As WebControl.WebTextBox
    Friend WithEvents txt_employmt_benifits As WebControl.WebTextBox
    Friend WithEvents txt_consultancy_benifits As WebControl.WebTextBox
    Friend WithEvents txt_total_emloument_to_auditors As WebControl.WebTextBox
    Friend WithEvents txt_medical_benefit As WebControl.WebTextBox
    Friend WithEvents txt_contributon_to_pension As WebControl.WebTextBox
    Friend WithEvents txt_pension_scheme As WebControl.WebTextBox
    Friend WithEvents txt_aggreagate_emolument As WebControl.WebTextBox
    Friend WithEvents txt_pro_taxation_emolument As WebControl.WebTextBox
    Friend WithEvents txt_compenesation_for_loss_office As WebControl.WebTextBox
    Friend WithEvents txt_auditrs_remuneration As WebControl.WebTextBox
    Friend WithEvents txt_total_emoluments As WebControl.WebTextBox
    Friend WithEvents txt_gain_from_SDA As WebControl.WebTextBox
    Friend WithEvents txt_compensation_from_employment As WebControl.WebTextBox
    Friend WithEvents txt_gain_from_ISO As WebControl.WebTextBox
    Friend WithEvents txt_gain_on_exercise As WebControl.WebTextBox
    Friend WithEvents txt_short_term_bonus_prev As WebControl.WebTextBox
    Friend WithEvents txt_total_emoluments_prev As WebControl.WebTextBox
    Friend WithEvents txt_compensation_from_employment_prev As WebControl.WebTextBox
    Friend WithEvents txt_deduct_of_all_leave_prev As WebControl.WebTextBox
    Friend WithEvents GrpPreviousYear As System.Windows.Forms.GroupBox
    Friend WithEvents LblFormCode As System.Windows.Forms.Label
    Friend WithEvents LblEquityCode As System.Windows.Forms.Label
    Friend WithEvents TxtPreviousYear1 As WebControl.WebTextBox
    Friend WithEvents LblPreferenceCode As System.Windows.Forms.Label
    Friend WithEvents TxtPreviousYear2 As WebControl.WebTextBox
    Friend WithEvents TxtPreviousYear3 As WebControl.WebTextBox
    Friend WithEvents TxtPreviousYear4 As WebControl.WebTextBox
    Friend WithEvents CMN_57_0 As WebControl.WebTextBox
    Friend WithEvents CMN_61_0 As WebControl.WebTextBox
    Friend WithEvents CMN_63_0 As WebControl.WebTextBox
    Friend WithEvents CMN_59_0 As WebControl.WebTextBox
    Friend WithEvents CMN_55_0 As WebControl.WebTextBox
    Friend WithEvents CMN_49_0 As WebControl.WebTextBox
    Friend WithEvents CMN_53_0 As WebControl.WebTextBox
    Friend WithEvents TotalPreference1 As WebControl.WebTextBox
    Friend WithEvents CMN_51_0 As WebControl.WebTextBox
    Friend WithEvents TotalOrdinery1 As WebControl.WebTextBox
    Friend WithEvents TotalReduction1 As WebControl.WebTextBox
    Friend WithEvents TxtName1 As WebControl.WebTextBox
    Friend WithEvents TxtParticulars3 As WebControl.WebTextBox
    Friend WithEvents TxtParticulars1 As WebControl.WebTextBox
    Friend WithEvents TxtParticulars2 As WebControl.WebTextBox
    Friend WithEvents TxtName2 As WebControl.WebTextBox
    Friend WithEvents TxtParticulars6 As WebControl.WebTextBox
    Friend WithEvents TxtParticulars4 As WebControl.WebTextBox
    Friend WithEvents TxtParticulars5 As WebControl.WebTextBox
    Friend WithEvents lbl_Row13 As System.Windows.Forms.Label
    Friend WithEvents lbl_Col3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Row14 As System.Windows.Forms.Label
    Friend WithEvents lbl_Row15 As System.Windows.Forms.Label
    Friend WithEvents lbl_Row16 As System.Windows.Forms.Label
    Friend WithEvents lbl_Row17 As System.Windows.Forms.Label
    Friend WithEvents lbl_Row02 As System.Windows.Forms.Label
    Friend WithEvents lbl_Col4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Row03 As System.Windows.Forms.Label
    Friend WithEvents lbl_Row04 As System.Windows.Forms.Label
    Friend WithEvents lbl_Row05 As System.Windows.Forms.Label
    Friend WithEvents lbl_Row06 As System.Windows.Forms.Label
    Friend WithEvents lbl_Row07 As System.Windows.Forms.Label
    Friend WithEvents lbl_Row08 As System.Windows.Forms.Label
    Friend WithEvents lbl_Row09 As System.Windows.Forms.Label
    Friend WithEvents lbl_Row10 As System.Windows.Forms.Label
    Friend WithEvents lbl_Row11 As System.Windows.Forms.Label
    Friend WithEvents lbl_Row12 As System.Windows.Forms.Label
    Friend WithEvents lbl_Row18 As System.Windows.Forms.Label
    Friend WithEvents lbl_Col1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Col2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Row19 As System.Windows.Forms.Label
    Friend WithEvents lbl_Row20 As System.Windows.Forms.Label
    Friend WithEvents grp_Choice As System.Windows.Forms.GroupBox
    Friend WithEvents rdo_ChoiceYes As WebControl.WebRadioButton
    Friend WithEvents lbl_SubRow1 As System.Windows.Forms.Label
    Friend WithEvents lbl_SubCol1 As System.Windows.Forms.Label
    Friend WithEvents txt_Sub1C1 As WebControl.WebTextBox
    Friend WithEvents lbl_SubCol2 As System.Windows.Forms.Label
    Friend WithEvents txt_Sub1C2 As WebControl.WebTextBox
    Friend WithEvents lbl_SubRow2 As System.Windows.Forms.Label
    Friend WithEvents txt_Sub2C1 As WebControl.WebTextBox
    Friend WithEvents txt_Sub2C2 As WebControl.WebTextBox
    Friend WithEvents tbx_Cur As WebControl.WebTextBox
    Friend WithEvents txt_rightSISMnf As WebControl.WebTextBox
    Friend WithEvents tbx_Prev As WebControl.WebTextBox
    Friend WithEvents tbx_Turn As WebControl.WebTextBox
    Friend WithEvents txt_cmn As WebControl.WebTextBox
    Friend WithEvents txt_InstrCapRedem As WebControl.WebTextBox
    Friend WithEvents txt_ECSES As WebControl.WebTextBox
    Friend WithEvents txt_IncrDecr As WebControl.WebTextBox
    Friend WithEvents lbl_Row01 As System.Windows.Forms.Label
End Class
