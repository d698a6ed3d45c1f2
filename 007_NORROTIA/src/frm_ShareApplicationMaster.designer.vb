Partial Class frm_ShareApplicationMaster
    Inherits System.Windows.Forms.Form

    Friend WithEvents __n4bf5122f344554c53bde2ebb As UIComponents.GradientPanel
    Friend WithEvents __ndbc1b4c900ffe48d575b5da5 As System.Windows.Forms.Panel
    Friend WithEvents __n084fed08b978af4d7d196a74 As System.Windows.Forms.Panel
    Friend WithEvents __ne52d9c508c502347344d8c07 As System.Windows.Forms.Button
    Friend WithEvents __ne77b9a9ae9e30b0dbdb6f510 As System.Windows.Forms.Label
    Friend WithEvents __n67586e98fad27da0b9968bc0 As WebControl.WebTextBox
    Friend WithEvents __nca358758f6d27e6cf4527293 As System.Windows.Forms.ListView
    Friend WithEvents __nbeead77994cf573341ec17b5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents __n2b4c342f5433ebe591a1da77 As System.Windows.Forms.ColumnHeader
    Friend WithEvents __n01ba4719c80b6fe911b091a7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents __ne7cf46a078fed4fafd0b5e3a As System.Windows.Forms.ColumnHeader
    Friend WithEvents __nef6cbd2161eaea7943ce8693 As System.Windows.Forms.Panel
    Friend WithEvents __n9d1e0e2d9459d06523ad13e2 As System.Windows.Forms.Label
    Friend WithEvents __n4d7b3ef7300acf70c892d832 As System.Windows.Forms.Label
    Friend WithEvents __ndc0e9c3658a1a3ed1ec94274 As System.Windows.Forms.Button
    Friend WithEvents __nc555eab45d08845ae9f10d45 As System.Windows.Forms.GroupBox
    Friend WithEvents __n4a64a107f0cb32536e5bce6c As WebControl.WebTextBox
    Friend WithEvents __nf299791cddd3d6664f667084 As System.Windows.Forms.Label
    Friend WithEvents __nab897fbdedfa502b2d839b6a As System.Windows.Forms.Label
    Friend WithEvents __n83891d7fe85c33e52c8b4e58 As System.Windows.Forms.Label
    Friend WithEvents __n2f0fd1e89b8de1d57292742e As WebControl.WebTextBox
    Friend WithEvents __n7cb7c4547cf2653590d7a9ac As System.Windows.Forms.GroupBox
    Friend WithEvents __n8f11b05da785e43e713d0377 As WebControl.WebRadioButton
    Friend WithEvents __n452ba1ddef80246c48be7690 As WebControl.WebRadioButton
    Friend WithEvents __n68aa2e2ee5dff96e3355e6c7 As System.Windows.Forms.Label
    Friend WithEvents __n58f7b0780592032e4d8602a3 As Global.System.Windows.Forms.DateTimePicker
    Friend WithEvents __n77adfc95029e73b173f60e55 As WebControl.WebCombo
    Friend WithEvents __nbd4fc42a21f1f860a1030e6e As Global.System.Windows.Forms.Label
    Friend WithEvents __n1f18d650d205d71d934c3646 As WebControl.WebTextBox
    Friend WithEvents __n9652595f37edd08c51dfa265 As Global.System.Windows.Forms.Label
    Friend WithEvents __nffe679bb831c95b67dc17819 As WebControl.WebTextBox
    Friend WithEvents __n36a9e7f1c95b82ffb99743e0 As Global.System.Windows.Forms.Label
    Friend WithEvents __na12871fee210fb8619291eae As Global.System.Windows.Forms.Label
    Friend WithEvents __n50cff72c8e550546d661ec23 As WebControl.WebTextBox
    Friend WithEvents __nd4ea3fc5537ce615543ea44f As Global.System.Windows.Forms.Label
    Friend WithEvents __nb7586d310e5efb1b7d10a917 As WebControl.WebCombo
    Friend WithEvents __n7c2f2290b282a9630f38a244 As Global.System.Windows.Forms.GroupBox
    Friend WithEvents __nf94d7226f46fe9ddfec9f135 As WebControl.WebRadioButton
    Friend WithEvents __n70e34c863b2cd26829ca7eaf As WebControl.WebRadioButton
    Friend WithEvents __n7a53cc5deb60512f3dacacc7 As Global.System.Windows.Forms.Label
    Friend WithEvents __nf9535535516e208e35e9c0e7 As Global.System.Windows.Forms.Label
    Friend WithEvents __nad406961a6518e07ac4e4003 As Global.System.Windows.Forms.Label
    Friend WithEvents __ne8546cc76760ca144478fd5a As WebControl.WebTextBox
    Friend WithEvents __n988af319139bfea146ca2abd As WebControl.WebTextBox
    Friend WithEvents __nd2b626dae0c97499d0cc2bdc As Global.System.Windows.Forms.Label
    Friend WithEvents __n76041893ded822cad95e7825 As Global.System.Windows.Forms.Label
    Friend WithEvents __nd26b715881de3752c4e857a1 As WebControl.WebTextBox
    Friend WithEvents __n5c6037e17112ad2502ced33a As WebControl.WebTextBox
    Friend WithEvents __necabcf9456f655b8133caeb0 As Global.System.Windows.Forms.Label
    Friend WithEvents __na8b1b4fe0930de4baff9b552 As WebControl.WebTextBox
    Friend WithEvents __n75046585de3d1d05fdf793a3 As WebControl.WebTextBox
    Friend WithEvents __n57a811f1ed181bb2fd2786c1 As Global.System.Windows.Forms.Label
    Friend WithEvents __ndf5a59a3fc11519aaa5e9566 As Global.System.Windows.Forms.GroupBox
    Friend WithEvents __n4e354948009000152409650b As WebControl.WebTextBox
    Friend WithEvents __ndffc5883aeb580c84ea339b2 As Global.System.Windows.Forms.Label
    Friend WithEvents __n8d7f7d4d96368539325e532f As Global.WebControl.WebCombo
    Friend WithEvents __nbd6e29718aa3b7dd0d1df56c As Global.System.Windows.Forms.Label
    Friend WithEvents __na352b1a99ea9f8e7a2db9014 As Global.System.Windows.Forms.GroupBox
    Friend WithEvents __n730cf5cef8fe9097fe1f450c As Global.System.Windows.Forms.Panel
    Friend WithEvents __nddc33e37775dda87f02e504e As Global.System.Windows.Forms.Panel
    Friend WithEvents __n951a5261ad98036aba4de65a As Global.WebControl.WebTextBox
    Friend WithEvents __n4a095b18e3bbcbddb68389e0 As System.Windows.Forms.Label
    Friend WithEvents __n34d9ef9208d1b26bc3c7c614 As System.Windows.Forms.Button
    Friend WithEvents __n3da5c199770b6698291ece54 As WebControl.WebCombo
    Friend WithEvents __nc79b932e1e1da3c0e098e5ad As WebControl.WebCombo
    Friend WithEvents __nee9040f65c341855e070ff43 As System.Windows.Forms.Label
    Friend WithEvents __n8655173af1ec080de2dae0c6 As System.Windows.Forms.Label
    Friend WithEvents __n62c5e5f8411632eb7f39af42 As WebControl.WebTextBox
    Friend WithEvents __n88a570240d07fd1ed883b7b9 As WebControl.WebTextBox
    Friend WithEvents __n067dba1d4cb3765f24fcd163 As System.Windows.Forms.Label
    Friend WithEvents __n434437dd2e551013d4d24b6c As System.Windows.Forms.Label
    Friend WithEvents __n2d88972e9536ba54deed37db As System.Windows.Forms.Label
    Friend WithEvents __ne707bb0255363ce4af4d59c8 As System.Windows.Forms.Label
    Friend WithEvents __nf5ced90fd1be73a76a863237 As WebControl.WebCombo
    Friend WithEvents __nc8375c97ff4de7ffd388c9d4 As System.Windows.Forms.Label
    Friend WithEvents __n3ff9292ba5f21031dff50cc2 As WebControl.WebTextBox
    Friend WithEvents __nbd3dd7a61e34584edd374ac1 As WebControl.WebCombo
    Friend WithEvents __n332078622e9d44ebffd2e1df As System.Windows.Forms.Label
    Friend WithEvents __n5ef358b2b0d9ec7733f53e68 As WebControl.WebTextBox
    Friend WithEvents __n14016934aaeb3931346dc771 As WebControl.WebCombo
    Friend WithEvents __n690ba5b8a42559f61d848e99 As System.Windows.Forms.Label
    Friend WithEvents __n3d73c0c831c942c1996ca667 As WebControl.WebTextBox
    Friend WithEvents __n19d2caac5b173e21e7f0e6a7 As WebControl.WebTextBox
    Friend WithEvents __n907fc8ee5625eb4ce539e155 As System.Windows.Forms.Label
    Friend WithEvents __n873003201bf934ec46e1bb3e As System.Windows.Forms.Label
    Friend WithEvents chkMSICCode As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoComplete As System.Windows.Forms.CheckBox
    Friend WithEvents txt_AlternateName As WebControl.WebTextBox
    Friend WithEvents lv_ApplicantDetails_NT1 As ListView
    Friend WithEvents lv_DirectorNameST As System.Windows.Forms.ListView
    Friend WithEvents lv_ShareTransfer As ListView
    Friend WithEvents cmb_Director_Applicant As WebControl.WebCombo
    Friend WithEvents cmbCategoryIndian As WebControl.WebCombo
    Friend WithEvents rbMode As WebControl.WebRadioButton
    Friend WithEvents RBS1 As WebControl.WebRadioButton
    Friend WithEvents txtShareApplicationSearch As WebControl.WebTextBox
    Friend WithEvents lvwShareApplication As System.Windows.Forms.ListView
    Friend WithEvents rbAllotment As WebControl.WebRadioButton
    Friend WithEvents txt_NISSOU_Gyousha_Code_1 As WebControl.WebTextBox
    Friend WithEvents cmb_SYOZOKUKOKU_Code As WebControl.WebCombo
    Friend WithEvents cmb_SYOZOKUKOKU As WebControl.WebCombo
    Friend WithEvents btn_KouzaCheck As System.Windows.Forms.Button
    Friend WithEvents btn_CalcAL As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents rb_BunriKaz_Shinki As WebControl.WebRadioButton
    Friend WithEvents txt_TankaSu_Jyouto As WebControl.WebTextBox
    Friend WithEvents btnCheckInput As System.Windows.Forms.Button
    Friend WithEvents ButtonCustom1 As System.Windows.Forms.Button
    Friend WithEvents AxAxxessActionButton7 As System.Windows.Forms.Button
    Friend WithEvents optapplicant As WebControl.WebRadioButton
    Friend WithEvents optApplicantno As WebControl.WebRadioButton
    Friend WithEvents List1 As System.Windows.Forms.ListView
    Friend WithEvents ugrid3 As WebControl.WebTextBox
    Friend WithEvents List2 As System.Windows.Forms.ListView
    Friend WithEvents lvwApplicationList As System.Windows.Forms.ListView
    Friend WithEvents cboApplicantType As WebControl.WebCombo
    Friend WithEvents rdbNomineeYes As WebControl.WebRadioButton
    Friend WithEvents rdbNomineeNo As WebControl.WebRadioButton
    Friend WithEvents rdbGuardianYes As WebControl.WebRadioButton
    Friend WithEvents rdbGuardianNo As WebControl.WebRadioButton
    Friend WithEvents rdbNewMember As WebControl.WebRadioButton
    Friend WithEvents lvwMemberList As System.Windows.Forms.ListView
    Friend WithEvents btnCloseMemberLookup As System.Windows.Forms.Button
    Friend WithEvents btnCloseCompanyLookup As System.Windows.Forms.Button
    Friend WithEvents rdbExistingMember As WebControl.WebRadioButton
    Friend WithEvents txtApplicationNo As WebControl.WebTextBox
    Friend WithEvents txtMemberName As WebControl.WebTextBox
    Friend WithEvents txtApplicantName As WebControl.WebTextBox
    Friend WithEvents txtOtherDetails As WebControl.WebTextBox
    Friend WithEvents btnMemberLookup As System.Windows.Forms.Button
    Friend WithEvents txtMemberSearch As WebControl.WebTextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents cboPaymentMode As WebControl.WebCombo
    Friend WithEvents btnSaveClose As System.Windows.Forms.Button
    Friend WithEvents txtAllotmentNo As WebControl.WebTextBox
    Friend WithEvents cboShareType As WebControl.WebCombo
    Friend WithEvents txtIssueNo As WebControl.WebTextBox
    Friend WithEvents cmb_sharetype As WebControl.WebCombo
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.txt_ShareAppvalNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ShareAppvalNo)
        Me.lbl_ShareAppvalNo = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareAppvalNo)
        Me.cmb_CompaniesAct_Type = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_CompaniesAct_Type)
        Me.lbl_CompaniesAct_Type = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_CompaniesAct_Type)
        Me.lbl_ServiceType = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ServiceType)
        Me.txt_CmbPAN_Available = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CmbPAN_Available)
        Me.lbl_CmbPAN_Available = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_CmbPAN_Available)
        Me.btn_ClearEntryDetail_AddShareMaster = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_ClearEntryDetail_AddShareMaster)
        Me.lbl_Category = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Category)
        Me.grp_AppropriationCategory = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grp_AppropriationCategory)
        Me.rdb_Others = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Others)
        Me.rdb_NRI = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_NRI)
        Me.lbl_OtherCategory = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_OtherCategory)
        Me.lbl_AppropriationCategory = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_AppropriationCategory)
        Me.btn_AddDtls = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_AddDtls)
        Me.btn_ClearDtls = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_ClearDtls)
        Me.cmd_Delete_Share = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmd_Delete_Share)
        Me.txt_Remarks = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Remarks)
        Me.lbl_Remarks = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Remarks)
        Me.lbl_Date = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Date)
        Me.dtp_ShareAppDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_ShareAppDate)
        Me.lbl_ShareAppDate = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareAppDate)
        Me.grp_Section = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grp_Section)
        Me.rdb_112 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_112)
        Me.rdb_113 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_113)
        Me.lbl_Section = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Section)
        Me.btn_SaveDtls = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_SaveDtls)
        Me.lbl_vPreUpbhag = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_vPreUpbhag)
        Me.txt_vPreUpbhag = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_vPreUpbhag)
        Me.txt_Upbhag = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Upbhag)
        Me.lbl_Upbhag = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Upbhag)
        Me.lv_IssuedCapitalDetail = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lv_IssuedCapitalDetail)
        Me.col_IssuedCapital_Id = New System.Windows.Forms.ColumnHeader()
        Me.col_IssuedCapital_Date = New System.Windows.Forms.ColumnHeader()
        Me.col_IssuedCapital_Category = New System.Windows.Forms.ColumnHeader()
        Me.col_IssuedCapital_Amount = New System.Windows.Forms.ColumnHeader()
        Me.lbl_DirectorApplicantST = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DirectorApplicantST)
        Me.ddl_DirectorApplicantST = New WebControl.WebCombo()
        Me.Controls.Add(Me.ddl_DirectorApplicantST)
        Me.lbl_DirectorNameST = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DirectorNameST)
        Me.txt_DirectorNameST = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DirectorNameST)
        Me.__n4bf5122f344554c53bde2ebb = New UIComponents.GradientPanel()
        Me.__ndbc1b4c900ffe48d575b5da5 = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.__ndbc1b4c900ffe48d575b5da5)
        Me.__n084fed08b978af4d7d196a74 = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.__n084fed08b978af4d7d196a74)
        Me.__ne52d9c508c502347344d8c07 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__ne52d9c508c502347344d8c07)
        Me.__ne77b9a9ae9e30b0dbdb6f510 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__ne77b9a9ae9e30b0dbdb6f510)
        Me.__n67586e98fad27da0b9968bc0 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n67586e98fad27da0b9968bc0)
        Me.__nca358758f6d27e6cf4527293 = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.__nca358758f6d27e6cf4527293)
        Me.__nbeead77994cf573341ec17b5 = New System.Windows.Forms.ColumnHeader()
        Me.__n2b4c342f5433ebe591a1da77 = New System.Windows.Forms.ColumnHeader()
        Me.__n01ba4719c80b6fe911b091a7 = New System.Windows.Forms.ColumnHeader()
        Me.__ne7cf46a078fed4fafd0b5e3a = New System.Windows.Forms.ColumnHeader()
        Me.__nef6cbd2161eaea7943ce8693 = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.__nef6cbd2161eaea7943ce8693)
        Me.__n9d1e0e2d9459d06523ad13e2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n9d1e0e2d9459d06523ad13e2)
        Me.__n4d7b3ef7300acf70c892d832 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n4d7b3ef7300acf70c892d832)
        Me.__ndc0e9c3658a1a3ed1ec94274 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__ndc0e9c3658a1a3ed1ec94274)
        Me.__nc555eab45d08845ae9f10d45 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.__nc555eab45d08845ae9f10d45)
        Me.__n4a64a107f0cb32536e5bce6c = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n4a64a107f0cb32536e5bce6c)
        Me.__nf299791cddd3d6664f667084 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nf299791cddd3d6664f667084)
        Me.__nab897fbdedfa502b2d839b6a = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nab897fbdedfa502b2d839b6a)
        Me.__n83891d7fe85c33e52c8b4e58 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n83891d7fe85c33e52c8b4e58)
        Me.__n2f0fd1e89b8de1d57292742e = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n2f0fd1e89b8de1d57292742e)
        Me.__n7cb7c4547cf2653590d7a9ac = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.__n7cb7c4547cf2653590d7a9ac)
        Me.__n8f11b05da785e43e713d0377 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.__n8f11b05da785e43e713d0377)
        Me.__n452ba1ddef80246c48be7690 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.__n452ba1ddef80246c48be7690)
        Me.__n68aa2e2ee5dff96e3355e6c7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n68aa2e2ee5dff96e3355e6c7)
        Me.__n77adfc95029e73b173f60e55 = New WebControl.WebCombo()
        Me.Controls.Add(Me.__n77adfc95029e73b173f60e55)
        Me.__n1f18d650d205d71d934c3646 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n1f18d650d205d71d934c3646)
        Me.__nffe679bb831c95b67dc17819 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nffe679bb831c95b67dc17819)
        Me.__n50cff72c8e550546d661ec23 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n50cff72c8e550546d661ec23)
        Me.__nb7586d310e5efb1b7d10a917 = New WebControl.WebCombo()
        Me.Controls.Add(Me.__nb7586d310e5efb1b7d10a917)
        Me.__nf94d7226f46fe9ddfec9f135 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.__nf94d7226f46fe9ddfec9f135)
        Me.__n70e34c863b2cd26829ca7eaf = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.__n70e34c863b2cd26829ca7eaf)
        Me.__ne8546cc76760ca144478fd5a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__ne8546cc76760ca144478fd5a)
        Me.__n988af319139bfea146ca2abd = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n988af319139bfea146ca2abd)
        Me.__nd26b715881de3752c4e857a1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nd26b715881de3752c4e857a1)
        Me.__n5c6037e17112ad2502ced33a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n5c6037e17112ad2502ced33a)
        Me.__na8b1b4fe0930de4baff9b552 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__na8b1b4fe0930de4baff9b552)
        Me.__n75046585de3d1d05fdf793a3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n75046585de3d1d05fdf793a3)
        Me.__n4e354948009000152409650b = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n4e354948009000152409650b)
        Me.__n4a095b18e3bbcbddb68389e0 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n4a095b18e3bbcbddb68389e0)
        Me.__n34d9ef9208d1b26bc3c7c614 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n34d9ef9208d1b26bc3c7c614)
        Me.__n3da5c199770b6698291ece54 = New WebControl.WebCombo()
        Me.Controls.Add(Me.__n3da5c199770b6698291ece54)
        Me.__nc79b932e1e1da3c0e098e5ad = New WebControl.WebCombo()
        Me.Controls.Add(Me.__nc79b932e1e1da3c0e098e5ad)
        Me.__nee9040f65c341855e070ff43 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nee9040f65c341855e070ff43)
        Me.__n8655173af1ec080de2dae0c6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n8655173af1ec080de2dae0c6)
        Me.__n62c5e5f8411632eb7f39af42 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n62c5e5f8411632eb7f39af42)
        Me.__n88a570240d07fd1ed883b7b9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n88a570240d07fd1ed883b7b9)
        Me.__n067dba1d4cb3765f24fcd163 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n067dba1d4cb3765f24fcd163)
        Me.__n434437dd2e551013d4d24b6c = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n434437dd2e551013d4d24b6c)
        Me.__n2d88972e9536ba54deed37db = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n2d88972e9536ba54deed37db)
        Me.__ne707bb0255363ce4af4d59c8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__ne707bb0255363ce4af4d59c8)
        Me.__nf5ced90fd1be73a76a863237 = New WebControl.WebCombo()
        Me.Controls.Add(Me.__nf5ced90fd1be73a76a863237)
        Me.__nc8375c97ff4de7ffd388c9d4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nc8375c97ff4de7ffd388c9d4)
        Me.__n3ff9292ba5f21031dff50cc2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n3ff9292ba5f21031dff50cc2)
        Me.__nbd3dd7a61e34584edd374ac1 = New WebControl.WebCombo()
        Me.Controls.Add(Me.__nbd3dd7a61e34584edd374ac1)
        Me.__n332078622e9d44ebffd2e1df = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n332078622e9d44ebffd2e1df)
        Me.__n5ef358b2b0d9ec7733f53e68 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n5ef358b2b0d9ec7733f53e68)
        Me.__n14016934aaeb3931346dc771 = New WebControl.WebCombo()
        Me.Controls.Add(Me.__n14016934aaeb3931346dc771)
        Me.__n690ba5b8a42559f61d848e99 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n690ba5b8a42559f61d848e99)
        Me.__n3d73c0c831c942c1996ca667 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n3d73c0c831c942c1996ca667)
        Me.__n19d2caac5b173e21e7f0e6a7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n19d2caac5b173e21e7f0e6a7)
        Me.__n907fc8ee5625eb4ce539e155 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n907fc8ee5625eb4ce539e155)
        Me.__n873003201bf934ec46e1bb3e = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n873003201bf934ec46e1bb3e)
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.pnl_ApplicantList = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnl_ApplicantList)
        Me.Pn_ApplicantList_Top = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Pn_ApplicantList_Top)
        Me.btn_CloseApplicantList_Down = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_CloseApplicantList_Down)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.txt_FirstApplicantName2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_FirstApplicantName2)
        Me.listApplicationMaster = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.listApplicationMaster)
        Me.Id = New System.Windows.Forms.ColumnHeader()
        Me.CategoryofShare = New System.Windows.Forms.ColumnHeader()
        Me.FirstApplicantName = New System.Windows.Forms.ColumnHeader()
        Me.ShareApplied = New System.Windows.Forms.ColumnHeader()
        Me.pnl_ApplicantList_Top = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnl_ApplicantList_Top)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.lblPressF2_AppMaster = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblPressF2_AppMaster)
        Me.btn_Close_pnl_ApplicantList = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close_pnl_ApplicantList)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.txt_JointApplicantName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_JointApplicantName)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label19)
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label28)
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label30)
        Me.txt_AddressofNominee = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AddressofNominee)
        Me.GpBox_IsMinor = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GpBox_IsMinor)
        Me.rbtn_IsMinorNo = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbtn_IsMinorNo)
        Me.rbtn_IsMinorYes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbtn_IsMinorYes)
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label36)
        Me.dtp_DateofNomination = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateofNomination)
        Me.cmb_Categoryofshare = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Categoryofshare)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label24)
        Me.txt_NameofNominee = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NameofNominee)
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label25)
        Me.txt_ShareApplied = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ShareApplied)
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label26)
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label37)
        Me.txt_NameofMinorGuardian = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NameofMinorGuardian)
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label27)
        Me.cmb_Modeofshareheld = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Modeofshareheld)
        Me.GPBoxIsJointApplicant = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GPBoxIsJointApplicant)
        Me.rdb_IsJointApplicant_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_IsJointApplicant_No)
        Me.rdb_IsJointApplicant_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_IsJointApplicant_Yes)
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label38)
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label41)
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label20)
        Me.txt_AmountOnPremiumIfAny = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AmountOnPremiumIfAny)
        Me.txt_AmountPayableOnApplication = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AmountPayableOnApplication)
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label42)
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label43)
        Me.txt_CustomerId = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CustomerId)
        Me.txt_AmountPaidOnApplication = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AmountPaidOnApplication)
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label40)
        Me.txt_AmountDueOnApplication = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AmountDueOnApplication)
        Me.txt_DPNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DPNo)
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label39)
        Me.GpBoxAppDetMain = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GpBoxAppDetMain)
        Me.txt_InCaseOfOtherCategory = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_InCaseOfOtherCategory)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.cmb_CategoryIndian = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_CategoryIndian)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.GPBox_Director = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GPBox_Director)
        Me.pnl_DirList = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnl_DirList)
        Me.pnl_Top = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnl_Top)
        Me.txt_FirstApplicantName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_FirstApplicantName)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.btn_GPDirectListClose = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_GPDirectListClose)
        Me.cmb_Nationality = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Nationality)
        Me.cmb_Occupation = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Occupation)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label17)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label18)
        Me.txt_1stApplicantGurgian = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_1stApplicantGurgian)
        Me.txt_PANNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PANNo)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label21)
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label22)
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label51)
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label23)
        Me.cmb_Qualification = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Qualification)
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label35)
        Me.txt_AddressLine1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AddressLine1)
        Me.Cmb_District = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_District)
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label32)
        Me.txt_City = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_City)
        Me.cmb_State = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_State)
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label50)
        Me.txt_AddressLine2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AddressLine2)
        Me.txt_PinCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PinCode)
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label44)
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label49)
        Me.txt_EmailID = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_EmailID)
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label33)
        Me.cmb_country = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_country)
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label45)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label31)
        Me.txt_UniqueIdentificationNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_UniqueIdentificationNo)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.btn_PreeFill = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_PreeFill)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.GPBox_InCaseOfIndividual = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GPBox_InCaseOfIndividual)
        Me.rdb_Other = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Other)
        Me.rdb_Director = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Director)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.btn_New = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_New)
        Me.txt_ApplicationNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ApplicationNo)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.dtp_ApplcationDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_ApplcationDate)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.GpBox_Applicant_NewOrExisting = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GpBox_Applicant_NewOrExisting)
        Me.rdb_ApplicantExisting = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ApplicantExisting)
        Me.rdb_ApplicantNew = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ApplicantNew)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.btn_ShareAllotment = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_ShareAllotment)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.txt_AmountPaidPerShareOnAppl = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AmountPaidPerShareOnAppl)
        Me.txt_ApplicantFolio = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ApplicantFolio)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.lst_DirectorList = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lst_DirectorList)
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label29)
        Me.cmb_issuedate = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_issuedate)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.txt_CIN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CIN)
        Me.chkMSICCode = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkMSICCode)
        Me.chkAutoComplete = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkAutoComplete)
        Me.txt_AlternateName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AlternateName)
        Me.lv_ApplicantDetails_NT1 = New ListView()
        Me.Controls.Add(Me.lv_ApplicantDetails_NT1)
        Me.lv_DirectorNameST = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lv_DirectorNameST)
        Me.lv_ShareTransfer = New ListView()
        Me.Controls.Add(Me.lv_ShareTransfer)
        Me.cmb_Director_Applicant = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Director_Applicant)
        Me.cmbCategoryIndian = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbCategoryIndian)
        Me.rbMode = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbMode)
        Me.RBS1 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RBS1)
        Me.txtShareApplicationSearch = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareApplicationSearch)
        Me.lvwShareApplication = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvwShareApplication)
        Me.rbAllotment = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbAllotment)
        Me.txt_NISSOU_Gyousha_Code_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NISSOU_Gyousha_Code_1)
        Me.cmb_SYOZOKUKOKU_Code = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_SYOZOKUKOKU_Code)
        Me.cmb_SYOZOKUKOKU = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_SYOZOKUKOKU)
        Me.btn_KouzaCheck = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_KouzaCheck)
        Me.btn_CalcAL = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_CalcAL)
        Me.btnClear = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnClear)
        Me.rb_BunriKaz_Shinki = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_BunriKaz_Shinki)
        Me.txt_TankaSu_Jyouto = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_TankaSu_Jyouto)
        Me.btnCheckInput = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnCheckInput)
        Me.ButtonCustom1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.ButtonCustom1)
        Me.AxAxxessActionButton7 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.AxAxxessActionButton7)
        Me.optapplicant = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.optapplicant)
        Me.optApplicantno = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.optApplicantno)
        Me.List1 = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.List1)
        Me.ugrid3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ugrid3)
        Me.List2 = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.List2)
        Me.lvwApplicationList = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvwApplicationList)
        Me.cboApplicantType = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboApplicantType)
        Me.rdbNomineeYes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbNomineeYes)
        Me.rdbNomineeNo = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbNomineeNo)
        Me.rdbGuardianYes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbGuardianYes)
        Me.rdbGuardianNo = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbGuardianNo)
        Me.rdbNewMember = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbNewMember)
        Me.lvwMemberList = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvwMemberList)
        Me.btnCloseMemberLookup = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnCloseMemberLookup)
        Me.btnCloseCompanyLookup = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnCloseCompanyLookup)
        Me.rdbExistingMember = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbExistingMember)
        Me.txtApplicationNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtApplicationNo)
        Me.txtMemberName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtMemberName)
        Me.txtApplicantName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtApplicantName)
        Me.txtOtherDetails = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherDetails)
        Me.btnMemberLookup = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnMemberLookup)
        Me.txtMemberSearch = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtMemberSearch)
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnSave)
        Me.cboPaymentMode = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboPaymentMode)
        Me.btnSaveClose = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnSaveClose)
        Me.txtAllotmentNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAllotmentNo)
        Me.cboShareType = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboShareType)
        Me.txtIssueNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtIssueNo)
        Me.cmb_sharetype = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_sharetype)
        Me.txt_shareunits = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_shareunits)
        Me.txt_ppc = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_ppc)
        Me.txt_foec = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_foec)
        Me.txt_tepc = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_tepc)
        Me.txt_shareoption = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_shareoption)
        Me.txt_netweiltms = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_netweiltms)
        Me.txt_price = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_price)
        Me.txt_investorid = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_investorid)
        Me.lv_shr = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lv_shr)
        Me.lv_inpt = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lv_inpt)
        Me.cmbAllotmentList = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbAllotmentList)
        Me.cmbModeDetails = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbModeDetails)
        Me.cmbStockExchange = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbStockExchange)
        Me.cmbBack = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbBack)
        Me.mtb_MainKouza_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.mtb_MainKouza_1)
        Me.cml_DefaultSet = New WebControl.WebCombo()
        Me.Controls.Add(Me.cml_DefaultSet)
        Me.optDirector = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.optDirector)
        Me.Optothers = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.Optothers)
        Me.txtCIN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCIN)
        Me.txtUniqueid = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtUniqueid)
        Me.txtOtherApplcatname = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherApplcatname)
        Me.txtPanNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPanNo)
        Me.txtFatherGurdName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFatherGurdName)
        Me.cml_occupation = New WebControl.WebCombo()
        Me.Controls.Add(Me.cml_occupation)
        Me.cml_Qualification = New WebControl.WebCombo()
        Me.Controls.Add(Me.cml_Qualification)
        Me.cml_Nationality = New WebControl.WebCombo()
        Me.Controls.Add(Me.cml_Nationality)
        Me.optMinouryes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.optMinouryes)
        Me.optnominoN = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.optnominoN)
        Me.txtGurdname = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtGurdname)
        Me.txtAppadd1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAppadd1)
        Me.txtAppadd2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAppadd2)
        Me.cmlcountry = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmlcountry)
        Me.cmlstate = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmlstate)
        Me.cml_District = New WebControl.WebTextBox()
        Me.Controls.Add(Me.cml_District)
        Me.txtArea = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtArea)
        Me.txtpin = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtpin)
        Me.txtTeletxt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtTeletxt)
        Me.dateapplication = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dateapplication)
        Me.optJointApply = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.optJointApply)
        Me.txtJointName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtJointName)
        Me.optJointNo = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.optJointNo)
        Me.txtNominee = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNominee)
        Me.dateofNomination = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dateofNomination)
        Me.txtNomineeAdd = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNomineeAdd)
        Me.txtDPNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDPNo)
        Me.txtCustomeId = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCustomeId)
        Me.cmlcategoryofshare = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmlcategoryofshare)
        Me.cmlmodeofshareheld = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmlmodeofshareheld)
        Me.txtSharesApplied = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSharesApplied)
        Me.txtPremium = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPremium)
        Me.txtAmtPayable = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAmtPayable)
        Me.txtAmtPaid = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAmtPaid)
        Me.txtAmtDue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAmtDue)
        Me.cml_CandidateType = New WebControl.WebCombo()
        Me.Controls.Add(Me.cml_CandidateType)
        Me.cml_Director = New WebControl.WebTextBox()
        Me.Controls.Add(Me.cml_Director)
        Me.txtApplicantFolioNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtApplicantFolioNo)
        Me.txtName_Holder = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtName_Holder)
        Me.btnCopyBatch = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnCopyBatch)
        Me.txtAltName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAltName)
        Me.cmb_designation = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_designation)
        Me.cmb_Position = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Position)
        Me.cmb_Category = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Category)
        Me.txtNew_Holder = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNew_Holder)
        Me.txtOld_Holder = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOld_Holder)
        Me.txtNew_IC_no = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNew_IC_no)
        Me.txtOld_IC_no = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOld_IC_no)
        Me.txtnew_Lla_No = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtnew_Lla_No)
        Me.txt_LLA = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_LLA)
        Me.txtPassport_No = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPassport_No)
        Me.cmb_Nat = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Nat)
        Me.cmb_Race = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Race)
        Me.cmb_Search_ID = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Search_ID)
        Me.cmb_From_Year = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_From_Year)
        Me.cmb_To_year = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_To_year)
        Me.cmb_ServiceType = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_ServiceType)
        Me.cmb_DirectorApplicantNT1 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_DirectorApplicantNT1)
        Me.txt_CompanyID_SldBy_Dummytextbox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CompanyID_SldBy_Dummytextbox)
        Me.txtAllotment = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAllotment)
        Me.RBS3 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RBS3)
        Me.nmtbAllotment = New WebControl.WebTextBox()
        Me.Controls.Add(Me.nmtbAllotment)
        Me.dttpBackDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dttpBackDate)
        Me.nmDailyRate = New WebControl.WebTextBox()
        Me.Controls.Add(Me.nmDailyRate)
        Me.nmDaysDelay = New WebControl.WebTextBox()
        Me.Controls.Add(Me.nmDaysDelay)
        Me.txtShareholderCategory = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareholderCategory)
        Me.txtNoOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNoOfShares)
        Me.txtAmountPaid = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAmountPaid)
        Me.txtAmountDue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAmountDue)
        Me.RBS2 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RBS2)
        Me.rbCategoryOther = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbCategoryOther)
        Me.npcm_dtm = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.npcm_dtm)
        Me.txtMode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtMode)
        Me.cmb_SYOZOKU_NISPA_Code = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_SYOZOKU_NISPA_Code)
        Me.rb_BunriKaz_Jyouto = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_BunriKaz_Jyouto)
        Me.txt_Tanka_JyoutoKin = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Tanka_JyoutoKin)
        Me.txt_NISSOU_Gyousha_Meisho_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NISSOU_Gyousha_Meisho_1)
        Me.cmb_GyoushaClass = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_GyoushaClass)
        Me.cmb_GyoushaPriorityLevel = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_GyoushaPriorityLevel)
        Me.dtp_Date_1 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Date_1)
        Me.dtp_Date_2 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Date_2)
        Me.txt_fatca_kana = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_fatca_kana)
        Me.txt_fatca_kanji = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_fatca_kanji)
        Me.txt_26_tokusokuhouzinkabusuu1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_26_tokusokuhouzinkabusuu1)
        Me.txt_26_tokusokuhouzinkabusuu2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_26_tokusokuhouzinkabusuu2)
        Me.txt_26_tokusokuhouzinkabusuu3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_26_tokusokuhouzinkabusuu3)
        Me.txt_26_tokusokuhouzinkabusuu4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_26_tokusokuhouzinkabusuu4)
        Me.txt_Koumoku_01 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Koumoku_01)
        Me.rb_Sentaku_01 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_Sentaku_01)
        Me.rb_Sentaku_02 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_Sentaku_02)
        Me.rb_Sentaku_03 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_Sentaku_03)
        Me.txt_Koumoku_02 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Koumoku_02)
        Me.rb_Sentaku_04 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_Sentaku_04)
        Me.rb_Sentaku_05 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rb_Sentaku_05)
        Me.txt_Koumoku_03 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Koumoku_03)
        Me.txt_Koumoku_04 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Koumoku_04)
        Me.txt_Koumoku_05 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Koumoku_05)
        Me.txt_Koumoku_06 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Koumoku_06)
        Me.txt_Koumoku_07 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Koumoku_07)
        Me.txt_Koumoku_08 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Koumoku_08)
        Me.txt_Koumoku_09 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Koumoku_09)
        Me.txt_Koumoku_10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Koumoku_10)
        Me.txt_Koumoku_11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Koumoku_11)
        Me.txt_Koumoku_12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Koumoku_12)
        Me.txt_Koumoku_13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Koumoku_13)
        Me.grp_Nyuryoku = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grp_Nyuryoku)
        Me.cmb_Sentaku_01 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Sentaku_01)
        Me.grpMemberSearch = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpMemberSearch)
        Me.txtFolioNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFolioNo)
        Me.txtCertificateNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCertificateNo)
        Me.txtNomineeName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNomineeName)
        Me.txtGuardianName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtGuardianName)
        Me.grpApplicantDetails = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpApplicantDetails)
        Me.pnlCompanyLookup = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnlCompanyLookup)
        Me.lblCompanyLookup = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCompanyLookup)
        Me.txtCompanyName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCompanyName)
        Me.txtCompanySearch = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCompanySearch)
        Me.txtCompanyCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCompanyCode)
        Me.lblMemberLookup = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblMemberLookup)
        Me.lblMemberSearch = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblMemberSearch)
        Me.pnlMemberLookup = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnlMemberLookup)
        Me.txtChequeNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtChequeNo)
        Me.txtBankName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBankName)
        Me.cboShareClass = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboShareClass)
        PlaceApplication()
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' The applicant's and the application's inputs the save reads, each beside its label on a
    ''' scrolling page over the form, with Save below them.
    ''' </summary>
    Private Sub PlaceApplication()
        Dim page As New System.Windows.Forms.Panel With {.Dock = System.Windows.Forms.DockStyle.Fill, .AutoScroll = True}
        Me.Controls.Add(page)
        page.BringToFront()
        Me.ClientSize = New System.Drawing.Size(960, 480)
        Dim captions() As String = {"Applicant name", "Father's / guardian's name", "Unique identification no.", "PAN", "CIN", "Address line 1", "Address line 2", "City / area", "District", "PIN", "Phone", "Joint application", "Joint applicant's name",
                                    "Application no.", "Date of application", "Class of shares", "Shares applied for", "Premium", "Amount payable", "Amount paid", "Amount due", "Nominee", "Date of nomination", "Nominee's address", "DP no.", "Customer id"}
        Dim inputs()() As System.Windows.Forms.Control = {({txtApplicantName}), ({txtFatherGurdName}), ({txtUniqueid}), ({txtPanNo}), ({txtCIN}), ({txtAppadd1}), ({txtAppadd2}), ({txtArea}), ({cml_District}), ({txtpin}), ({txtTeletxt}), ({optJointApply, optJointNo}), ({txtJointName}),
                                                          ({txtApplicationNo}), ({dateapplication}), ({cmlcategoryofshare}), ({txtSharesApplied}), ({txtPremium}), ({txtAmtPayable}), ({txtAmtPaid}), ({txtAmtDue}), ({txtNominee}), ({dateofNomination}), ({txtNomineeAdd}), ({txtDPNo}), ({txtCustomeId})}
        optJointApply.Text = "Yes"
        optJointNo.Text = "No"
        For Each d As System.Windows.Forms.DateTimePicker In {dateapplication, dateofNomination}
            d.ShowCheckBox = True
            d.Checked = False
            d.Format = System.Windows.Forms.DateTimePickerFormat.Custom
            d.CustomFormat = "dd/MM/yyyy"
        Next
        ' Two columns of thirteen rows: the applicant on the left, the application on the right.
        For i As Integer = 0 To captions.Length - 1
            Dim x As Integer = 10 + (i \ 13) * 470, y As Integer = 12 + (i Mod 13) * 30
            page.Controls.Add(New System.Windows.Forms.Label With {.AutoSize = True, .Location = New System.Drawing.Point(x, y + 3), .Text = captions(i)})
            Dim left As Integer = x + 170
            For Each c As System.Windows.Forms.Control In inputs(i)
                c.Location = New System.Drawing.Point(left, y)
                c.Size = New System.Drawing.Size(If(inputs(i).Length > 1, 60, 260), 22)
                c.TabIndex = i
                page.Controls.Add(c)
                left += c.Width + 10
            Next
        Next
        ButtonCustom1.Text = "Save"
        ButtonCustom1.Location = New System.Drawing.Point(180, 12 + 13 * 30)
        ButtonCustom1.Size = New System.Drawing.Size(100, 26)
        page.Controls.Add(ButtonCustom1)
    End Sub
    Friend WithEvents cmbAllotmentList As WebControl.WebCombo
    Friend WithEvents cmbModeDetails As WebControl.WebCombo
    Friend WithEvents cmbStockExchange As WebControl.WebCombo
    Friend WithEvents cmbBack As WebControl.WebCombo
    Friend WithEvents mtb_MainKouza_1 As WebControl.WebTextBox
    Friend WithEvents cml_DefaultSet As WebControl.WebCombo
    Friend WithEvents optDirector As WebControl.WebRadioButton
    Friend WithEvents Optothers As WebControl.WebCheckBox
    Friend WithEvents txtCIN As WebControl.WebTextBox
    Friend WithEvents txtUniqueid As WebControl.WebTextBox
    Friend WithEvents txtOtherApplcatname As WebControl.WebTextBox
    Friend WithEvents txtPanNo As WebControl.WebTextBox
    Friend WithEvents txtFatherGurdName As WebControl.WebTextBox
    Friend WithEvents cml_occupation As WebControl.WebCombo
    Friend WithEvents cml_Qualification As WebControl.WebCombo
    Friend WithEvents cml_Nationality As WebControl.WebCombo
    Friend WithEvents optMinouryes As WebControl.WebRadioButton
    Friend WithEvents optnominoN As WebControl.WebCheckBox
    Friend WithEvents txtGurdname As WebControl.WebTextBox
    Friend WithEvents txtAppadd1 As WebControl.WebTextBox
    Friend WithEvents txtAppadd2 As WebControl.WebTextBox
    Friend WithEvents cmlcountry As WebControl.WebCombo
    Friend WithEvents cmlstate As WebControl.WebCombo
    Friend WithEvents cml_District As WebControl.WebTextBox
    Friend WithEvents txtArea As WebControl.WebTextBox
    Friend WithEvents txtpin As WebControl.WebTextBox
    Friend WithEvents txtTeletxt As WebControl.WebTextBox
    Friend WithEvents dateapplication As System.Windows.Forms.DateTimePicker
    Friend WithEvents optJointApply As WebControl.WebRadioButton
    Friend WithEvents txtJointName As WebControl.WebTextBox
    Friend WithEvents optJointNo As WebControl.WebRadioButton
    Friend WithEvents txtNominee As WebControl.WebTextBox
    Friend WithEvents dateofNomination As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtNomineeAdd As WebControl.WebTextBox
    Friend WithEvents txtDPNo As WebControl.WebTextBox
    Friend WithEvents txtCustomeId As WebControl.WebTextBox
    Friend WithEvents cmlcategoryofshare As WebControl.WebCombo
    Friend WithEvents cmlmodeofshareheld As WebControl.WebCombo
    Friend WithEvents txtSharesApplied As WebControl.WebTextBox
    Friend WithEvents txtPremium As WebControl.WebTextBox
    Friend WithEvents txtAmtPayable As WebControl.WebTextBox
    Friend WithEvents txtAmtPaid As WebControl.WebTextBox
    Friend WithEvents txtAmtDue As WebControl.WebTextBox
    Friend WithEvents cml_CandidateType As WebControl.WebCombo
    Friend WithEvents cml_Director As WebControl.WebTextBox
    Friend WithEvents txtApplicantFolioNo As WebControl.WebTextBox
    Friend WithEvents txtName_Holder As WebControl.WebTextBox
    Friend WithEvents btnCopyBatch As System.Windows.Forms.Button
    Friend WithEvents txtAltName As WebControl.WebTextBox
    Friend WithEvents cmb_designation As WebControl.WebCombo
    Friend WithEvents cmb_Position As WebControl.WebCombo
    Friend WithEvents cmb_Category As WebControl.WebCombo
    Friend WithEvents txtNew_Holder As WebControl.WebTextBox
    Friend WithEvents txtOld_Holder As WebControl.WebTextBox
    Friend WithEvents txtNew_IC_no As WebControl.WebTextBox
    Friend WithEvents txtOld_IC_no As WebControl.WebTextBox
    Friend WithEvents txtnew_Lla_No As WebControl.WebTextBox
    Friend WithEvents txt_LLA As WebControl.WebTextBox
    Friend WithEvents txtPassport_No As WebControl.WebTextBox
    Friend WithEvents cmb_Nat As WebControl.WebCombo
    Friend WithEvents cmb_Race As WebControl.WebCombo
    Friend WithEvents cmb_Search_ID As WebControl.WebCombo
    Friend WithEvents cmb_From_Year As WebControl.WebCombo
    Friend WithEvents cmb_To_year As WebControl.WebCombo
    Friend WithEvents cmb_ServiceType As WebControl.WebCombo
    Friend WithEvents cmb_DirectorApplicantNT1 As WebControl.WebCombo
    Friend WithEvents txt_CompanyID_SldBy_Dummytextbox As WebControl.WebTextBox
    Friend WithEvents txtAllotment As WebControl.WebTextBox
    Friend WithEvents RBS3 As WebControl.WebCheckBox
    Friend WithEvents nmtbAllotment As WebControl.WebTextBox
    Friend WithEvents dttpBackDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents nmDailyRate As WebControl.WebTextBox
    Friend WithEvents nmDaysDelay As WebControl.WebTextBox
    Friend WithEvents txtShareholderCategory As WebControl.WebTextBox
    Friend WithEvents txtNoOfShares As WebControl.WebTextBox
    Friend WithEvents txtAmountPaid As WebControl.WebTextBox
    Friend WithEvents txtAmountDue As WebControl.WebTextBox
    Friend WithEvents RBS2 As WebControl.WebCheckBox
    Friend WithEvents rbCategoryOther As WebControl.WebRadioButton
    Friend WithEvents npcm_dtm As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtMode As WebControl.WebTextBox
    Friend WithEvents cmb_SYOZOKU_NISPA_Code As WebControl.WebCombo
    Friend WithEvents rb_BunriKaz_Jyouto As WebControl.WebRadioButton
    Friend WithEvents txt_Tanka_JyoutoKin As WebControl.WebTextBox
    Friend WithEvents txt_NISSOU_Gyousha_Meisho_1 As WebControl.WebTextBox
    Friend WithEvents cmb_GyoushaClass As WebControl.WebCombo
    Friend WithEvents cmb_GyoushaPriorityLevel As WebControl.WebCombo
    Friend WithEvents dtp_Date_1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_Date_2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_fatca_kana As WebControl.WebTextBox
    Friend WithEvents txt_fatca_kanji As WebControl.WebTextBox
    Friend WithEvents txt_26_tokusokuhouzinkabusuu1 As WebControl.WebTextBox
    Friend WithEvents txt_26_tokusokuhouzinkabusuu2 As WebControl.WebTextBox
    Friend WithEvents txt_26_tokusokuhouzinkabusuu3 As WebControl.WebTextBox
    Friend WithEvents txt_26_tokusokuhouzinkabusuu4 As WebControl.WebTextBox
    Friend WithEvents txt_Koumoku_01 As WebControl.WebTextBox
    Friend WithEvents rb_Sentaku_01 As WebControl.WebRadioButton
    Friend WithEvents rb_Sentaku_02 As WebControl.WebRadioButton
    Friend WithEvents rb_Sentaku_03 As WebControl.WebRadioButton
    Friend WithEvents txt_Koumoku_02 As WebControl.WebTextBox
    Friend WithEvents rb_Sentaku_04 As WebControl.WebRadioButton
    Friend WithEvents rb_Sentaku_05 As WebControl.WebRadioButton
    Friend WithEvents txt_Koumoku_03 As WebControl.WebTextBox
    Friend WithEvents txt_Koumoku_04 As WebControl.WebTextBox
    Friend WithEvents txt_Koumoku_05 As WebControl.WebTextBox
    Friend WithEvents txt_Koumoku_06 As WebControl.WebTextBox
    Friend WithEvents txt_Koumoku_07 As WebControl.WebTextBox
    Friend WithEvents txt_Koumoku_08 As WebControl.WebTextBox
    Friend WithEvents txt_Koumoku_09 As WebControl.WebTextBox
    Friend WithEvents txt_Koumoku_10 As WebControl.WebTextBox
    Friend WithEvents txt_Koumoku_11 As WebControl.WebTextBox
    Friend WithEvents txt_Koumoku_12 As WebControl.WebTextBox
    Friend WithEvents txt_Koumoku_13 As WebControl.WebTextBox
    Friend WithEvents grp_Nyuryoku As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_Sentaku_01 As WebControl.WebCombo
    Friend WithEvents grpMemberSearch As System.Windows.Forms.GroupBox
    Friend WithEvents txtFolioNo As WebControl.WebTextBox
    Friend WithEvents txtCertificateNo As WebControl.WebTextBox
    Friend WithEvents txtNomineeName As WebControl.WebTextBox
    Friend WithEvents txtGuardianName As WebControl.WebTextBox
    Friend WithEvents grpApplicantDetails As System.Windows.Forms.GroupBox
    Friend WithEvents pnlCompanyLookup As System.Windows.Forms.Panel
    Friend WithEvents lblCompanyLookup As System.Windows.Forms.Label
    Friend WithEvents txtCompanyName As WebControl.WebTextBox
    Friend WithEvents txtCompanySearch As WebControl.WebTextBox
    Friend WithEvents txtCompanyCode As WebControl.WebTextBox
    Friend WithEvents lblMemberLookup As System.Windows.Forms.Label
    Friend WithEvents lblMemberSearch As System.Windows.Forms.Label
    Friend WithEvents pnlMemberLookup As System.Windows.Forms.Panel
    Friend WithEvents txtChequeNo As WebControl.WebTextBox
    Friend WithEvents txtBankName As WebControl.WebTextBox
    Friend WithEvents cboShareClass As WebControl.WebCombo
End Class
