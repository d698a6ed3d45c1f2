Partial Class Frm_ShareHolding
    Inherits System.Windows.Forms.Form

    Friend WithEvents __nc8375c97ff4de7ffd388c9d4 As System.Windows.Forms.Label
    Friend WithEvents __n3ff9292ba5f21031dff50cc2 As System.Windows.Forms.Label
    Friend WithEvents __nbd3dd7a61e34584edd374ac1 As System.Windows.Forms.Label
    Friend WithEvents __n332078622e9d44ebffd2e1df As System.Windows.Forms.Label
    Friend WithEvents __n5ef358b2b0d9ec7733f53e68 As System.Windows.Forms.Label
    Friend WithEvents __n14016934aaeb3931346dc771 As System.Windows.Forms.Label
    Friend WithEvents __n690ba5b8a42559f61d848e99 As System.Windows.Forms.Label
    Friend WithEvents __n3d73c0c831c942c1996ca667 As System.Windows.Forms.Label
    Friend WithEvents __n19d2caac5b173e21e7f0e6a7 As System.Windows.Forms.Label
    Friend WithEvents __n907fc8ee5625eb4ce539e155 As System.Windows.Forms.Label
    Friend WithEvents __n873003201bf934ec46e1bb3e As System.Windows.Forms.Label
    Friend WithEvents __nf25a3ecbac0116fdbb747757 As System.Windows.Forms.Label
    Friend WithEvents __nae592fea7a46588094901044 As System.Windows.Forms.Label
    Friend WithEvents __n0cbe2530826620a35c083d1e As WebControl.WebTextBox
    Friend WithEvents __n2d37035d29adb13da1bc43a5 As WebControl.WebTextBox
    Friend WithEvents __nf038decc242e73ab95e6a7bc As WebControl.WebTextBox
    Friend WithEvents __nba3f41a0f9a89d07b7bfb26e As WebControl.WebTextBox
    Friend WithEvents __nb0dc5c381a7c21a3fa9fdc2b As WebControl.WebTextBox
    Friend WithEvents __n556fc67dccaa745d4770d698 As WebControl.WebTextBox
    Friend WithEvents __n742ef2bb209e9ea73760a276 As WebControl.WebTextBox
    Friend WithEvents __ne52a17ac92fe77c8d553d5a4 As WebControl.WebTextBox
    Friend WithEvents __nffd2b38b328fe2e10d03587f As WebControl.WebTextBox
    Friend WithEvents __na8d5dd63fba471ebcb1f3e8f As WebControl.WebTextBox
    Friend WithEvents __n421dd6c30feb9149b349ae67 As WebControl.WebTextBox
    Friend WithEvents __n0ce3940bebf2b22a5d2108ec As WebControl.WebTextBox
    Friend WithEvents __nb4cc09a903fa62a167ff8ad0 As System.Windows.Forms.Label
    Friend WithEvents __n9eefa461c6e7babd740914c9 As System.Windows.Forms.Label
    Friend WithEvents __n5ea6d85d0fbe5fe428c0ac09 As System.Windows.Forms.Label
    Friend WithEvents __nae73cbf5ed35a09a919057d9 As System.Windows.Forms.Label
    Friend WithEvents __n0c5490ca2f6d61c2d410e790 As System.Windows.Forms.Label
    Friend WithEvents __nf0f639189843668f480629df As System.Windows.Forms.Label
    Friend WithEvents __nab34c342b3b99152861b162b As System.Windows.Forms.Label
    Friend WithEvents __n6d2bae4fd9f6892ec95bdbc8 As System.Windows.Forms.Label
    Friend WithEvents __n05565904fe65aa6c49626e54 As WebControl.WebTextBox
    Friend WithEvents __naa885d1d2fc9879a4af1d726 As WebControl.WebTextBox
    Friend WithEvents __na7f9045547466ec8dd4ae6db As System.Windows.Forms.Label
    Friend WithEvents __n2aebe12132ddb192f4a5160f As System.Windows.Forms.Label
    Friend WithEvents __n14c85afd45ee6028313acea4 As System.Windows.Forms.Label
    Friend WithEvents __nc3cc23dd4a7202e19f344b6a As System.Windows.Forms.Label
    Friend WithEvents __n330f727f4b59150983aa6292 As WebControl.WebTextBox
    Friend WithEvents __n91f2c23bfd965fd6fbf8c7b3 As WebControl.WebTextBox
    Friend WithEvents __n65d0cdc55364cc2d9439ebcf As System.Windows.Forms.Label
    Friend WithEvents __n2d8a2f07b3508ed650e91220 As System.Windows.Forms.Label
    Friend WithEvents __n9c85ae29c8bdc4831e0bebe9 As System.Windows.Forms.Label
    Friend WithEvents __nabaf3907d9d8ae0f0abff3e5 As System.Windows.Forms.Label
    Friend WithEvents __n60f36778672960a29dea1793 As System.Windows.Forms.Label
    Friend WithEvents __n92eba72bd612cf1d4846597b As System.Windows.Forms.Label
    Friend WithEvents __n9429193a40303966886d9f1d As System.Windows.Forms.Label
    Friend WithEvents __n7f5465b4bea12e7c94f8ff2e As System.Windows.Forms.Label
    Friend WithEvents __na5d1bfc41f7c667e3904d7c6 As System.Windows.Forms.Label
    Friend WithEvents __na7c8b8d447cd4c99415c906a As WebControl.WebTextBox
    Friend WithEvents __n1d862ab0c2c6246bdfa5a7e5 As WebControl.WebTextBox
    Friend WithEvents __n97593e9d571686f39790eeee As System.Windows.Forms.Label
    Friend WithEvents __ncde0a477c1bd5d1169068fae As System.Windows.Forms.Label
    Friend WithEvents __nbc5959f43bc6e47175374b67 As System.Windows.Forms.TabPage
    Friend WithEvents __n167fa3bd837a7c1db48f1fdd As System.Windows.Forms.Label
    Friend WithEvents __n67df21b268fabeed13b2f2e4 As WebControl.WebTextBox
    Friend WithEvents __n2fa1b377bf67309f65e5e7bc As WebControl.WebTextBox
    Friend WithEvents __n4a35ad75f928b2364bae7003 As WebControl.WebTextBox
    Friend WithEvents __n678feb3f747a2d2f550e9442 As WebControl.WebTextBox
    Friend WithEvents __nfbc5bc32805d29f815000497 As WebControl.WebTextBox
    Friend WithEvents __n9fb9d223021739797a567e44 As WebControl.WebTextBox
    Friend WithEvents __nd41ab920863795a707bd1797 As WebControl.WebTextBox
    Friend WithEvents __n7991e5727f4e5f4d6d8e679e As WebControl.WebTextBox
    Friend WithEvents __n6cd1a1a840a03e7e590161f9 As WebControl.WebTextBox
    Friend WithEvents __n6c166939bbd94a6b63f83d11 As WebControl.WebTextBox
    Friend WithEvents __nd10c8375d0a88efd1bb0fa1a As WebControl.WebTextBox
    Friend WithEvents __ncc3b39181a7b3677e834cc35 As WebControl.WebTextBox
    Friend WithEvents __n5ed9f33e4b004682e03bed14 As System.Windows.Forms.GroupBox
    Friend WithEvents __nbe6554d953b60391e44550af As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents __nd388221116240aed3ee378a5 As System.Windows.Forms.Label
    Friend WithEvents __n8cbe9b40a9caad8751f0d148 As System.Windows.Forms.Label
    Friend WithEvents __n7ca19a2994e0f667ba5e504e As System.Windows.Forms.Label
    Friend WithEvents __n2ecc640698d4b261e06ed01d As System.Windows.Forms.Label
    Friend WithEvents __nee3747da99ef96634d147b4b As Label
    Friend WithEvents __nce175b867a1e88f9a5799858 As Label
    Friend WithEvents __n39d286a801db89a2f9790778 As Label
    Friend WithEvents __n5afca95c7d5190420fa373fe As Label
    Friend WithEvents __n56b0b5c83946730ecf5ab1ec As GroupBox
    Friend WithEvents TB_CH_SubCommon_TS_Previous_Company As WebControl.WebTextBox
    Friend WithEvents TB_CH_SubCommon_TS_Previous_FirmLLP As WebControl.WebTextBox
    Friend WithEvents TB_CH_SubCommon_TS_Previous_Others_1 As WebControl.WebTextBox
    Friend WithEvents TB_CH_SubCommon_TS_Previous_LimitedLiabilityPartnership As WebControl.WebTextBox
    Friend WithEvents TB_CH_SubCommon_TS_Previous_IndividualHUF As WebControl.WebTextBox
    Friend WithEvents TB_CH_SubCommon_TS_Previous_InCorporatedBody As WebControl.WebTextBox
    Friend WithEvents TB_CH_SubCommon_TS_Previous_ControlledByGovt As WebControl.WebTextBox
    Friend WithEvents TB_CH_SubCommon_TS_Previous_ExpandingPersonCommunity As WebControl.WebTextBox
    Friend WithEvents TB_CH_SubCommon_TS_Previous_Director As WebControl.WebTextBox
    Friend WithEvents TB_CH_SubCommon_TS_Previous_NRIForeignNational As WebControl.WebTextBox
    Friend WithEvents TB_CH_SubCommon_TS_Previous_NRINonRepatriacy As WebControl.WebTextBox
    Friend WithEvents TB_ROC_PromoterNS1_Previous_CPs As WebControl.WebTextBox
    Friend WithEvents TB_ROC_PromoterNS1_Previous_Company As WebControl.WebTextBox
    Friend WithEvents __n42809720add7c9285d851b6b As WebControl.WebTextBox
    Friend WithEvents __n17ad7c180b87fe33a4031ee9 As WebControl.WebTextBox
    Friend WithEvents __n3c71c1a61228bd976f7a3e0f As WebControl.WebTextBox
    Friend WithEvents __n7a4f21b2c6b9c69afb76b227 As WebControl.WebTextBox
    Friend WithEvents __n21086af928fd00908a011094 As WebControl.WebTextBox
    Friend WithEvents __n453c5964ad7110b8e05e51d3 As WebControl.WebTextBox
    Friend WithEvents __n0b2971bb3cda0c3dbef0deb1 As WebControl.WebTextBox
    Friend WithEvents __nb03d131b284ae9559b9c9434 As WebControl.WebTextBox
    Friend WithEvents __n1d2e36c0b4cdd850e7b387b3 As WebControl.WebTextBox
    Friend WithEvents __n8553b42f632bfb7fa1f436ce As WebControl.WebTextBox
    Friend WithEvents __nab2491c3b754d3ba49e93fb0 As WebControl.WebTextBox
    Friend WithEvents __nd8f7d74ec3a8f99d48818dd8 As WebControl.WebTextBox
    Friend WithEvents __ne16f1596201850fd4a63680b As WebControl.WebTextBox
    Friend WithEvents __n57bfd1cb0adda3d94315053f As WebControl.WebTextBox
    Friend WithEvents __n08914aef826f83b4857f8943 As WebControl.WebTextBox
    Friend WithEvents __nde02a9e3b3e97b411fae5869 As WebControl.WebTextBox
    Friend WithEvents __ne049042885f55a69bb497828 As WebControl.WebTextBox
    Friend WithEvents __n7eb70257593da06f682a3ddd As WebControl.WebTextBox
    Friend WithEvents __n376c8353f8b69e84c3a7f00e As WebControl.WebTextBox
    Friend WithEvents __nf36a1756634f1e6665ec124d As WebControl.WebTextBox
    Friend WithEvents __n75a11da44c802486bc6f6564 As WebControl.WebTextBox
    Friend WithEvents __nc745bff5807b8395268c224c As WebControl.WebTextBox
    Friend WithEvents __nc04b5bb1a5b2eb3e9cd48054 As WebControl.WebTextBox
    Friend WithEvents __n29562390b2d654a415390612 As WebControl.WebTextBox
    Friend WithEvents txt_Col1_TotalNoClm As WebControl.WebTextBox
    Friend WithEvents txt_Col1_Total2BP As WebControl.WebTextBox
    Friend WithEvents txt_Col1_Total3BP As WebControl.WebTextBox
    Friend WithEvents txt_Col1_Total4BP As WebControl.WebTextBox
    Friend WithEvents txt_Col1_TotalBP As WebControl.WebTextBox
    Friend WithEvents txt_Col1_Total2CP As WebControl.WebTextBox
    Friend WithEvents txt_Col1_Total3CP As WebControl.WebTextBox
    Friend WithEvents txt_Col1_Total4CP As WebControl.WebTextBox
    Friend WithEvents txt_Col1_TotalCP As WebControl.WebTextBox
    Friend WithEvents txt_Col1_Total2HD As WebControl.WebTextBox
    Friend WithEvents txt_Col1_Total3HD As WebControl.WebTextBox
    Friend WithEvents txt_Col1_Total4HD As WebControl.WebTextBox
    Friend WithEvents txt_Col1_TotalHD As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total1BP As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total1CP As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total1HD As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total2NoClm As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total2CP As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total2HD As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total3NoClm As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total3BP As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total4BP As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total5BP As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total6CP As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total7HD As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total8HD As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total9HD As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total5TotalNoClm As WebControl.WebTextBox
    Friend WithEvents txt_Col2_GrandTotal4 As WebControl.WebTextBox
    Friend WithEvents txt_Col1_GrandTotalNoClm As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total3TotalNoClm As WebControl.WebTextBox
    Friend WithEvents txt_Col2_GrandTotal5 As WebControl.WebTextBox
    Friend WithEvents txt_Col1_GrandTotalBP As WebControl.WebTextBox
    Friend WithEvents txt_Col3_Total1BP As WebControl.WebTextBox
    Friend WithEvents txt_Col2_GrandTotal6 As WebControl.WebTextBox
    Friend WithEvents txt_Col1_GrandTotalCP As WebControl.WebTextBox
    Friend WithEvents txt_Col3_Total2BP As WebControl.WebTextBox
    Friend WithEvents txt_Col2_GrandTotal7 As WebControl.WebTextBox
    Friend WithEvents txt_Col1_GrandTotalHD As WebControl.WebTextBox
    Friend WithEvents txtsajpreprefs As WebControl.WebTextBox
    Friend WithEvents txtsajprevModes As WebControl.WebTextBox
    Friend WithEvents txtsajprevPref As WebControl.WebTextBox
    Friend WithEvents txtsAJ6presub_entitycontrol As WebControl.WebTextBox
    Friend WithEvents txtsAJ6presub_ownedent As WebControl.WebTextBox
    Friend WithEvents txtsAJ6presub_investassociate As WebControl.WebTextBox
    Friend WithEvents txtsAJprevsev As WebControl.WebTextBox
    Friend WithEvents txtsAJprevmin_int As WebControl.WebTextBox
    Friend WithEvents xlSheetCont As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents txt_440209 As WebControl.WebTextBox
    Friend WithEvents txt_grp2_01 As WebControl.WebTextBox
    Friend WithEvents txt_sht_cn_dut_cnt As WebControl.WebTextBox
    Friend WithEvents txt_lng_trm_dpt_cnt As WebControl.WebTextBox
    Friend WithEvents txt_sht_trm_intst_cn_dst_cnt As WebControl.WebTextBox
    Friend WithEvents txt_grp2_12 As WebControl.WebTextBox
    Friend WithEvents txtIndividualgtrthnshares_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtIndividualupthnshares_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtIndividualgtrthnshares_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtIndividualupthnshares_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding13_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding14_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding12_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding13_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding14_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtOtherHolding12_twe As WebControl.WebTextBox
    Friend WithEvents txtOtherHolding13_twe As WebControl.WebTextBox
    Friend WithEvents txtOtherHolding14_twe As WebControl.WebTextBox
    Friend WithEvents txtNoofsharesonwhichsharesarepledged_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtNoofsharesonwhichsharesarepledged_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtReconciliationItem13_CY_twe As WebControl.WebTextBox
    Friend WithEvents Txt_B44 As WebControl.WebTextBox
    Friend WithEvents txt_e46 As WebControl.WebTextBox
    Friend WithEvents cmd_preview As System.Windows.Forms.Button
    Friend WithEvents cmd_form_cl As System.Windows.Forms.Button
    Friend WithEvents gm_sto As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents BGShowForm As System.ComponentModel.BackgroundWorker
    Friend WithEvents txtYear As WebControl.WebTextBox
    Friend WithEvents txtBookID As WebControl.WebTextBox
    Friend WithEvents txtYearBefore As WebControl.WebTextBox
    Friend WithEvents BackDolTxt As WebControl.WebTextBox
    Friend WithEvents txtCell9 As WebControl.WebTextBox
    Friend WithEvents txtChangeInNumberOfShares As WebControl.WebTextBox
    Friend WithEvents txtOthChangeInNumberOfShares As WebControl.WebTextBox
    Friend WithEvents txt_Share_R11_C1 As WebControl.WebTextBox
    Friend WithEvents TB_390 As WebControl.WebTextBox
    Friend WithEvents TB_395 As WebControl.WebTextBox
    Friend WithEvents TB_4324 As WebControl.WebTextBox
    Friend WithEvents TB_4337 As WebControl.WebTextBox
    Friend WithEvents TB_4345 As WebControl.WebTextBox
    Friend WithEvents TB_4347 As WebControl.WebTextBox
    Friend WithEvents TB_4349 As WebControl.WebTextBox
    Friend WithEvents TB_4325 As WebControl.WebTextBox
    Friend WithEvents TB_4331 As WebControl.WebTextBox
    Friend WithEvents TB_4332 As WebControl.WebTextBox
    Friend WithEvents TB_4341 As WebControl.WebTextBox
    Friend WithEvents TB_4342 As WebControl.WebTextBox
    Friend WithEvents TB_4351 As WebControl.WebTextBox
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.__n557c754d26e2667287367a85 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n557c754d26e2667287367a85)
        Me.__n36a9e7f1c95b82ffb99743e0 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n36a9e7f1c95b82ffb99743e0)
        Me.__ne4c4dc8820db4972223043f6 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__ne4c4dc8820db4972223043f6)
        Me.__n0bccb20c1e6954898629a4af = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n0bccb20c1e6954898629a4af)
        Me.__nf028317dba283095d41cf211 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nf028317dba283095d41cf211)
        Me.__n0d8956e2d0bb1d75564b4539 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n0d8956e2d0bb1d75564b4539)
        Me.__n97eafe52c20479ce5d2e4479 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n97eafe52c20479ce5d2e4479)
        Me.__n8d5e7ecfce08e1f05caf21a2 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n8d5e7ecfce08e1f05caf21a2)
        Me.__n2e02f7288d8ba05c1d03e7f5 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n2e02f7288d8ba05c1d03e7f5)
        Me.__nf700d2c90e33a34b079f7004 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nf700d2c90e33a34b079f7004)
        Me.__n9385514d971afeefb74d9e1a = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n9385514d971afeefb74d9e1a)
        Me.__n0dcf836e8c7001d0faf4a4b2 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n0dcf836e8c7001d0faf4a4b2)
        Me.__n6a8c6e8627af70589f2df105 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n6a8c6e8627af70589f2df105)
        Me.__nd4742fc9b7592275e32b20f7 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nd4742fc9b7592275e32b20f7)
        Me.__n0d95dedc99951bc847fe9999 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n0d95dedc99951bc847fe9999)
        Me.__n7cb7c4547cf2653590d7a9ac = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n7cb7c4547cf2653590d7a9ac)
        Me.__na8e774a529ecac8cd402f402 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__na8e774a529ecac8cd402f402)
        Me.__n4c989e7b0bdd8d9c81d6e18d = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n4c989e7b0bdd8d9c81d6e18d)
        Me.__n9bc23741223ce09509d6bc0f = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n9bc23741223ce09509d6bc0f)
        Me.__n43f49fdc2a29a7892a8ecf82 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n43f49fdc2a29a7892a8ecf82)
        Me.__nca6c6588fa01171b20074034 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nca6c6588fa01171b20074034)
        Me.__n27e585329a694b76ebd58676 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n27e585329a694b76ebd58676)
        Me.__nf67213595624d183689a4109 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nf67213595624d183689a4109)
        Me.__n9b0d9ea2b13953454052944b = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n9b0d9ea2b13953454052944b)
        Me.__n218dce40be32f613cff79013 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n218dce40be32f613cff79013)
        Me.__nc42522128b49193de8cd45d8 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nc42522128b49193de8cd45d8)
        Me.__ned84881810218c8698a054fd = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__ned84881810218c8698a054fd)
        Me.__nb94f82274fe77dff278988a9 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nb94f82274fe77dff278988a9)
        Me.__n2f0fd1e89b8de1d57292742e = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n2f0fd1e89b8de1d57292742e)
        Me.__n49958ca2e72a5dc877c0fa9f = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n49958ca2e72a5dc877c0fa9f)
        Me.__n86cf384458ee22739ac999ee = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n86cf384458ee22739ac999ee)
        Me.__nace2f803026668b66bf08686 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nace2f803026668b66bf08686)
        Me.__n662bb6846ad57116d123d130 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n662bb6846ad57116d123d130)
        Me.__nba2aef4e8af127c8f0356848 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nba2aef4e8af127c8f0356848)
        Me.__n67399f7b7b578ddfb367d6e7 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n67399f7b7b578ddfb367d6e7)
        Me.__n131cb2a662cfa434ccfd981f = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n131cb2a662cfa434ccfd981f)
        Me.__n83cc0c779806c41457a9e876 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n83cc0c779806c41457a9e876)
        Me.__n1b660866f12d0bbf96a8dbde = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n1b660866f12d0bbf96a8dbde)
        Me.__n44602a999abbebedf7de0ae1 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n44602a999abbebedf7de0ae1)
        Me.__nca48add3f02da5be26aadd79 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__nca48add3f02da5be26aadd79)
        Me.__n119ff5c74427f49a44cb3fac = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n119ff5c74427f49a44cb3fac)
        Me.__n9a3fbafcc66820020707730a = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.__n9a3fbafcc66820020707730a)
        Me.__nc8375c97ff4de7ffd388c9d4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nc8375c97ff4de7ffd388c9d4)
        Me.__n3ff9292ba5f21031dff50cc2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n3ff9292ba5f21031dff50cc2)
        Me.__nbd3dd7a61e34584edd374ac1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nbd3dd7a61e34584edd374ac1)
        Me.__n332078622e9d44ebffd2e1df = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n332078622e9d44ebffd2e1df)
        Me.__n5ef358b2b0d9ec7733f53e68 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n5ef358b2b0d9ec7733f53e68)
        Me.__n14016934aaeb3931346dc771 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n14016934aaeb3931346dc771)
        Me.__n690ba5b8a42559f61d848e99 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n690ba5b8a42559f61d848e99)
        Me.__n3d73c0c831c942c1996ca667 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n3d73c0c831c942c1996ca667)
        Me.__n19d2caac5b173e21e7f0e6a7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n19d2caac5b173e21e7f0e6a7)
        Me.__n907fc8ee5625eb4ce539e155 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n907fc8ee5625eb4ce539e155)
        Me.__n873003201bf934ec46e1bb3e = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n873003201bf934ec46e1bb3e)
        Me.__nf25a3ecbac0116fdbb747757 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nf25a3ecbac0116fdbb747757)
        Me.__nae592fea7a46588094901044 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nae592fea7a46588094901044)
        Me.__n0cbe2530826620a35c083d1e = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n0cbe2530826620a35c083d1e)
        Me.__n2d37035d29adb13da1bc43a5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n2d37035d29adb13da1bc43a5)
        Me.__nf038decc242e73ab95e6a7bc = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nf038decc242e73ab95e6a7bc)
        Me.__nba3f41a0f9a89d07b7bfb26e = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nba3f41a0f9a89d07b7bfb26e)
        Me.__nb0dc5c381a7c21a3fa9fdc2b = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nb0dc5c381a7c21a3fa9fdc2b)
        Me.__n556fc67dccaa745d4770d698 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n556fc67dccaa745d4770d698)
        Me.__n742ef2bb209e9ea73760a276 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n742ef2bb209e9ea73760a276)
        Me.__ne52a17ac92fe77c8d553d5a4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__ne52a17ac92fe77c8d553d5a4)
        Me.__nffd2b38b328fe2e10d03587f = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nffd2b38b328fe2e10d03587f)
        Me.__na8d5dd63fba471ebcb1f3e8f = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__na8d5dd63fba471ebcb1f3e8f)
        Me.__n421dd6c30feb9149b349ae67 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n421dd6c30feb9149b349ae67)
        Me.__n0ce3940bebf2b22a5d2108ec = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n0ce3940bebf2b22a5d2108ec)
        Me.__nb4cc09a903fa62a167ff8ad0 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nb4cc09a903fa62a167ff8ad0)
        Me.__n9eefa461c6e7babd740914c9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n9eefa461c6e7babd740914c9)
        Me.__n5ea6d85d0fbe5fe428c0ac09 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n5ea6d85d0fbe5fe428c0ac09)
        Me.__nae73cbf5ed35a09a919057d9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nae73cbf5ed35a09a919057d9)
        Me.__n0c5490ca2f6d61c2d410e790 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n0c5490ca2f6d61c2d410e790)
        Me.__nf0f639189843668f480629df = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nf0f639189843668f480629df)
        Me.__nab34c342b3b99152861b162b = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nab34c342b3b99152861b162b)
        Me.__n6d2bae4fd9f6892ec95bdbc8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n6d2bae4fd9f6892ec95bdbc8)
        Me.__n05565904fe65aa6c49626e54 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n05565904fe65aa6c49626e54)
        Me.__naa885d1d2fc9879a4af1d726 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__naa885d1d2fc9879a4af1d726)
        Me.__na7f9045547466ec8dd4ae6db = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__na7f9045547466ec8dd4ae6db)
        Me.__n2aebe12132ddb192f4a5160f = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n2aebe12132ddb192f4a5160f)
        Me.__n14c85afd45ee6028313acea4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n14c85afd45ee6028313acea4)
        Me.__nc3cc23dd4a7202e19f344b6a = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nc3cc23dd4a7202e19f344b6a)
        Me.__n330f727f4b59150983aa6292 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n330f727f4b59150983aa6292)
        Me.__n91f2c23bfd965fd6fbf8c7b3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n91f2c23bfd965fd6fbf8c7b3)
        Me.__n65d0cdc55364cc2d9439ebcf = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n65d0cdc55364cc2d9439ebcf)
        Me.__n2d8a2f07b3508ed650e91220 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n2d8a2f07b3508ed650e91220)
        Me.__n9c85ae29c8bdc4831e0bebe9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n9c85ae29c8bdc4831e0bebe9)
        Me.__nabaf3907d9d8ae0f0abff3e5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nabaf3907d9d8ae0f0abff3e5)
        Me.__n60f36778672960a29dea1793 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n60f36778672960a29dea1793)
        Me.__n92eba72bd612cf1d4846597b = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n92eba72bd612cf1d4846597b)
        Me.__n9429193a40303966886d9f1d = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n9429193a40303966886d9f1d)
        Me.__n7f5465b4bea12e7c94f8ff2e = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n7f5465b4bea12e7c94f8ff2e)
        Me.__na5d1bfc41f7c667e3904d7c6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__na5d1bfc41f7c667e3904d7c6)
        Me.__na7c8b8d447cd4c99415c906a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__na7c8b8d447cd4c99415c906a)
        Me.__n1d862ab0c2c6246bdfa5a7e5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n1d862ab0c2c6246bdfa5a7e5)
        Me.__n97593e9d571686f39790eeee = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n97593e9d571686f39790eeee)
        Me.__ncde0a477c1bd5d1169068fae = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__ncde0a477c1bd5d1169068fae)
        Me.__nbc5959f43bc6e47175374b67 = New System.Windows.Forms.TabPage()
        Me.__n167fa3bd837a7c1db48f1fdd = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n167fa3bd837a7c1db48f1fdd)
        Me.__n67df21b268fabeed13b2f2e4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n67df21b268fabeed13b2f2e4)
        Me.__n2fa1b377bf67309f65e5e7bc = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n2fa1b377bf67309f65e5e7bc)
        Me.__n4a35ad75f928b2364bae7003 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n4a35ad75f928b2364bae7003)
        Me.__n678feb3f747a2d2f550e9442 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n678feb3f747a2d2f550e9442)
        Me.__nfbc5bc32805d29f815000497 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nfbc5bc32805d29f815000497)
        Me.__n9fb9d223021739797a567e44 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n9fb9d223021739797a567e44)
        Me.__nd41ab920863795a707bd1797 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nd41ab920863795a707bd1797)
        Me.__n7991e5727f4e5f4d6d8e679e = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n7991e5727f4e5f4d6d8e679e)
        Me.__n6cd1a1a840a03e7e590161f9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n6cd1a1a840a03e7e590161f9)
        Me.__n6c166939bbd94a6b63f83d11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n6c166939bbd94a6b63f83d11)
        Me.__nd10c8375d0a88efd1bb0fa1a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nd10c8375d0a88efd1bb0fa1a)
        Me.__ncc3b39181a7b3677e834cc35 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__ncc3b39181a7b3677e834cc35)
        Me.__n5ed9f33e4b004682e03bed14 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.__n5ed9f33e4b004682e03bed14)
        Me.__nbe6554d953b60391e44550af = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.__nbe6554d953b60391e44550af)
        Me.__nd388221116240aed3ee378a5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nd388221116240aed3ee378a5)
        Me.__n8cbe9b40a9caad8751f0d148 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n8cbe9b40a9caad8751f0d148)
        Me.__n7ca19a2994e0f667ba5e504e = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n7ca19a2994e0f667ba5e504e)
        Me.__n2ecc640698d4b261e06ed01d = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n2ecc640698d4b261e06ed01d)
        Me.txtHolding1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding1)
        Me.txtHolding2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding2)
        Me.txtHolding3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding3)
        Me.txtHolding4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding4)
        Me.txtHolding5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding5)
        Me.txtHolding6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding6)
        Me.txtHolding7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding7)
        Me.txtHolding8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding8)
        Me.txtHolding9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding9)
        Me.txtHolding10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding10)
        Me.txtHolding11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding11)
        Me.txtHolding12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding12)
        Me.lblHolding1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding1)
        Me.txtHolding13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding13)
        Me.lblHolding2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding2)
        Me.txtHolding14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding14)
        Me.lblHolding3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding3)
        Me.txtHolding15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding15)
        Me.lblHolding4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding4)
        Me.txtHolding16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding16)
        Me.txtHolding17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding17)
        Me.txtHolding18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding18)
        Me.txtHolding19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding19)
        Me.txtHolding20 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding20)
        Me.lblHolding5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding5)
        Me.txtHolding21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding21)
        Me.lblHolding6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding6)
        Me.txtHolding22 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding22)
        Me.txtHolding23 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding23)
        Me.txtHolding24 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding24)
        Me.txtHolding25 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding25)
        Me.txtHolding26 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding26)
        Me.txtHolding27 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding27)
        Me.txtHolding28 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding28)
        Me.txtHolding29 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding29)
        Me.txtHolding30 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding30)
        Me.txtHolding31 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding31)
        Me.txtHolding32 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding32)
        Me.txtHolding33 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding33)
        Me.txtHolding34 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding34)
        Me.lblHolding7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding7)
        Me.lblHolding8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding8)
        Me.lblHolding9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding9)
        Me.lblHolding10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding10)
        Me.lblHolding11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding11)
        Me.lblHolding12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding12)
        Me.lblHolding13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding13)
        Me.lblHolding14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding14)
        Me.lblHolding15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding15)
        Me.lblHolding16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding16)
        Me.lblHolding17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding17)
        Me.lblHolding18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding18)
        Me.lblHolding19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding19)
        Me.lblHolding20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding20)
        Me.lblHolding21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding21)
        Me.lblHolding22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding22)
        Me.txtHolding35 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding35)
        Me.txtHolding36 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding36)
        Me.txtHolding37 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding37)
        Me.txtHolding38 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding38)
        Me.txtHolding39 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding39)
        Me.txtHolding40 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding40)
        Me.txtHolding41 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding41)
        Me.txtHolding42 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtHolding42)
        Me.lblHolding23 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding23)
        Me.lblHolding24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding24)
        Me.lblHolding25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHolding25)
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label136)
        Me.BackgroundWorker1_Copy = New System.ComponentModel.BackgroundWorker()
        Me.txtpassengerNums = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtpassengerNums)
        Me.txtpasValue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtpasValue)
        Me.txtpasAsset = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtpasAsset)
        Me.txtfinaidAsset = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtfinaidAsset)
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label123)
        Me.WebTextBox55 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox55)
        Me.WebTextBox56 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox56)
        Me.WebTextBox96 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox96)
        Me.WebTextBox99 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox99)
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label99)
        Me.WebTextBox102 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox102)
        Me.WebTextBox103 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox103)
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox24)
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label149)
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label147)
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label145)
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label143)
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label141)
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label105)
        Me.WebTextBox108 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox108)
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label130)
        Me.WebTextBox67 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox67)
        Me.WebTextBox68 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox68)
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label131)
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label132)
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label133)
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label134)
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label90)
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label91)
        Me.WebTextBox60 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox60)
        Me.WebTextBox63 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox63)
        Me.WebTextBox65 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox65)
        Me.WebTextBox66 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox66)
        Me.WebTextBox40 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox40)
        Me.WebTextBox41 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox41)
        Me.WebTextBox42 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox42)
        Me.WebTextBox43 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox43)
        Me.WebTextBox44 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox44)
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label92)
        Me.WebTextBox45 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox45)
        Me.WebTextBox46 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox46)
        Me.WebTextBox47 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox47)
        Me.WebTextBox48 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox48)
        Me.WebTextBox49 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox49)
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label93)
        Me.WebTextBox53 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox53)
        Me.WebTextBox52 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox52)
        Me.WebTextBox38 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox38)
        Me.WebTextBox39 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox39)
        Me.WebTextBox57 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox57)
        Me.WebTextBox58 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox58)
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label94)
        Me.WebTextBox59 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox59)
        Me.WebTextBox61 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox61)
        Me.WebTextBox62 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox62)
        Me.WebTextBox64 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox64)
        Me.WebTextBox70 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox70)
        Me.WebTextBox71 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox71)
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label95)
        Me.WebTextBox72 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox72)
        Me.WebTextBox73 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox73)
        Me.WebTextBox82 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox82)
        Me.WebTextBox83 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox83)
        Me.WebTextBox85 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox85)
        Me.WebTextBox86 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox86)
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label97)
        Me.WebTextBox89 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox89)
        Me.WebTextBox91 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox91)
        Me.WebTextBox92 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox92)
        Me.WebTextBox94 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox94)
        Me.txtShareHolding1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding1)
        Me.txtShareHolding2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding2)
        Me.Label336 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label336)
        Me.txtShareHolding3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding3)
        Me.txtShareHolding4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding4)
        Me.txtShareHolding5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding5)
        Me.txtShareHolding6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding6)
        Me.txtShareHolding7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding7)
        Me.txtShareHolding8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding8)
        Me.Label337 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label337)
        Me.txtShareHolding9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding9)
        Me.txtShareHolding10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding10)
        Me.txtShareHolding11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding11)
        Me.txtShareHolding12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding12)
        Me.txtShareHolding13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding13)
        Me.txtShareHolding14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding14)
        Me.txtShareHolding15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding15)
        Me.txtShareHolding16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding16)
        Me.txtShareHolding17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding17)
        Me.txtShareHolding18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding18)
        Me.txtShareHolding19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding19)
        Me.txtShareHolding20 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding20)
        Me.Label338 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label338)
        Me.txtShareHolding21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding21)
        Me.txtShareHolding22 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding22)
        Me.txtShareHolding23 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding23)
        Me.txtShareHolding24 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding24)
        Me.txtShareHolding25 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding25)
        Me.txtShareHolding26 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding26)
        Me.Label339 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label339)
        Me.Label340 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label340)
        Me.Label341 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label341)
        Me.Label26f = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label26f)
        Me.Label342 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label342)
        Me.txtShareHolding27 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding27)
        Me.Label343 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label343)
        Me.Label344 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label344)
        Me.txtShareHolding28 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding28)
        Me.txtShareHolding29 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding29)
        Me.txtShareHolding30 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding30)
        Me.txtShareHolding31 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding31)
        Me.txtShareHolding32 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding32)
        Me.txtShareHolding33 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding33)
        Me.txtShareHolding34 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding34)
        Me.txtShareHolding35 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding35)
        Me.txtShareHolding36 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding36)
        Me.txtShareHolding37 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding37)
        Me.txtShareHolding38 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding38)
        Me.txtShareHolding39 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding39)
        Me.txtShareHolding40 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding40)
        Me.txtShareHolding41 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding41)
        Me.txtShareHolding42 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding42)
        Me.txtShareHolding43 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding43)
        Me.txtShareHolding44 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding44)
        Me.txtShareHolding45 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding45)
        Me.txtShareHolding46 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding46)
        Me.txtShareHolding47 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareHolding47)
        Me.btnShareHolding1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnShareHolding1)
        Me.btnShareHolding2 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnShareHolding2)
        Me.btnShareHolding3 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnShareHolding3)
        Me.txtGroupATotal = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupATotal)
        Me.txtGroupA01 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupA01)
        Me.txtGroupA02 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupA02)
        Me.txtGroupA03 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupA03)
        Me.txtGroupA04 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupA04)
        Me.txtGroupA05 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupA05)
        Me.txtGroupA06 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupA06)
        Me.txtGroupA07 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupA07)
        Me.txtGroupA08 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupA08)
        Me.txtGroupA09 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupA09)
        Me.txtGroupA10 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupA10)
        Me.txtGroupA11 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupA11)
        Me.txtGroupA12 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupA12)
        Me.txtGroupA13 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupA13)
        Me.txtGroupA14 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupA14)
        Me.txtGroupBTotal = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupBTotal)
        Me.txtGroupB01 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupB01)
        Me.txtGroupB02 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupB02)
        Me.txtGroupB03 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupB03)
        Me.txtGroupB04 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupB04)
        Me.txtGroupB05 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupB05)
        Me.txtGroupB06 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupB06)
        Me.txtGroupB07 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupB07)
        Me.txtGroupB08 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupB08)
        Me.txtGroupB09 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupB09)
        Me.txtGroupB10 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupB10)
        Me.txtGroupB11 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupB11)
        Me.txtGroupB12 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupB12)
        Me.txtGroupB13 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupB13)
        Me.txtGroupB14 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtGroupB14)
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button1)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button2)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.TabControl1)
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.WebTextBox1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox1)
        Me.WebTextBox2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox2)
        Me.WebTextBox3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox3)
        Me.WebTextBox4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox4)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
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
        Me.WebTextBox5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox5)
        Me.WebTextBox6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox6)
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
        Me.WebTextBox7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox7)
        Me.WebTextBox8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox8)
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox2)
        Me.WebTextBox9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox9)
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label25)
        Me.WebTextBox10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox10)
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label26)
        Me.WebTextBox11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox11)
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label27)
        Me.WebTextBox12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox12)
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label28)
        Me.WebTextBox13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox13)
        Me.WebTextBox14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox14)
        Me.WebTextBox15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox15)
        Me.WebTextBox16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox16)
        Me.WebTextBox17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox17)
        Me.WebTextBox18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox18)
        Me.WebTextBox19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox19)
        Me.WebTextBox20 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox20)
        Me.WebTextBox21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox21)
        Me.WebTextBox22 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox22)
        Me.WebTextBox23 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox23)
        Me.WebTextBox24 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox24)
        Me.WebTextBox25 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox25)
        Me.WebTextBox26 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox26)
        Me.WebTextBox27 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox27)
        Me.WebTextBox28 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox28)
        Me.WebTextBox29 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox29)
        Me.WebTextBox30 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox30)
        Me.WebTextBox31 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox31)
        Me.WebTextBox32 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox32)
        Me.WebTextBox33 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox33)
        Me.WebTextBox34 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox34)
        Me.WebTextBox35 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox35)
        Me.WebTextBox36 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox36)
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label29)
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label30)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label31)
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label46)
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label45)
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label44)
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label43)
        Me.Txt_Tot_Num_Share_Public = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Tot_Num_Share_Public)
        Me.Txt_Tot_Num_Sharehold_parmoter = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Tot_Num_Sharehold_parmoter)
        Me.Txt_Networth = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Networth)
        Me.Txt_tot_tru = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_tot_tru)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox4)
        Me.lbl_Pub_Non_rsi = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Pub_Non_rsi)
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label89)
        Me.Txt_PERSENTShare_Frog13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog13)
        Me.Txt_NumShare_Frog14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog14)
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label101)
        Me.lbl_Share_Ingd = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Share_Ingd)
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label103)
        Me.lbl_per_forg = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_per_forg)
        Me.lbl_Sare_forg = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Sare_forg)
        Me.lbl_persent_Share_pub = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_persent_Share_pub)
        Me.lbl_Num_Share_pub = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Num_Share_pub)
        Me.lbl_Pub_Indian = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Pub_Indian)
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label109)
        Me.Txt_PersentShare_Ind13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind13)
        Me.Txt_NumShare_Ind12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind12)
        Me.lbl_Share_Individul_HUF = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Share_Individul_HUF)
        Me.lbl_Forg_Indian = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Forg_Indian)
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label49)
        Me.lbl_NetWorth = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NetWorth)
        Me.lbl_Total_trun = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Total_trun)
        Me.Txt_NumShare_Ind11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind11)
        Me.Txt_PERSENTShare_Frog12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog12)
        Me.Txt_PersentShare_Ind11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind11)
        Me.Txt_NumShare_Frog13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog13)
        Me.Txt_NumShare_Ind10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind10)
        Me.Txt_PERSENTShare_Frog11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog11)
        Me.Txt_PersentShare_Ind10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind10)
        Me.Txt_NumShare_Frog12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog12)
        Me.Txt_NumShare_Ind9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind9)
        Me.Txt_PERSENTShare_Frog10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog10)
        Me.Txt_PersentShare_Ind9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind9)
        Me.Txt_NumShare_Frog10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog10)
        Me.Txt_NumShare_Ind8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind8)
        Me.Txt_PERSENTShare_Frog9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog9)
        Me.Txt_PersentShare_Ind8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind8)
        Me.Txt_NumShare_Frog9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog9)
        Me.Txt_PERSENTShare_Frog8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog8)
        Me.Txt_NumShare_Frog8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog8)
        Me.Txt_NumShare_Ind7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind7)
        Me.Txt_PersentShare_Ind7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind7)
        Me.Txt_NumShare_Ind6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind6)
        Me.Txt_PERSENTShare_Frog7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog7)
        Me.Txt_PersentShare_Ind6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind6)
        Me.Txt_NumShare_Frog7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog7)
        Me.Txt_NumShare_Ind5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind5)
        Me.Txt_PERSENTShare_Frog6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog6)
        Me.Txt_PersentShare_Ind5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind5)
        Me.Txt_NumShare_Frog6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog6)
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label40)
        Me.lbl_other = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_other)
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label38)
        Me.lbl_body_cor = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_body_cor)
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label36)
        Me.lbl_Ventuer = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Ventuer)
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label34)
        Me.lbl_Mutal_fund = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Mutal_fund)
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label32)
        Me.lbl_Forgn_Inst = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Forgn_Inst)
        Me.Lbl_Bank = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Lbl_Bank)
        Me.lbl_Insurance_copm = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Insurance_copm)
        Me.Txt_NumShare_Ind4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind4)
        Me.Txt_PERSENTShare_Frog5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog5)
        Me.Txt_PersentShare_Ind4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind4)
        Me.Txt_NumShare_Frog5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog5)
        Me.Txt_NumShare_Ind3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind3)
        Me.Txt_PERSENTShare_Frog4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog4)
        Me.Txt_PersentShare_Ind3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind3)
        Me.Txt_NumShare_Frog4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog4)
        Me.Txt_NumShare_Ind2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind2)
        Me.Txt_PERSENTShare_Frog3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog3)
        Me.Txt_PersentShare_Ind2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind2)
        Me.Txt_NumShare_Frog3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog3)
        Me.lbl_govt_com = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_govt_com)
        Me.lbl_State_govt = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_State_govt)
        Me.lbl_Central_govt = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Central_govt)
        Me.lbl_goverment = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_goverment)
        Me.Txt_PERSENTShare_Frog2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog2)
        Me.Txt_NumShare_Frog2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog2)
        Me.lbl_Foregion = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Foregion)
        Me.lbl_Non_Resident = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Non_Resident)
        Me.Txt_PERSENTShare_Frog1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog1)
        Me.Txt_NumShare_Frog1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog1)
        Me.lbl_Indian = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Indian)
        Me.lbl_Resident_perShare = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Resident_perShare)
        Me.lbl_Resident_Shares = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Resident_Shares)
        Me.lbl_Present = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Present)
        Me.lbl_Num_share = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Num_share)
        Me.Txt_PersentShare_Ind1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind1)
        Me.Txt_NumShare_Ind1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind1)
        Me.lbl_Individual_HUF = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Individual_HUF)
        Me.lbl_TotalUnit = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_TotalUnit)
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lbl_num_par = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_num_par)
        Me.Txt_Ending3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Ending3)
        Me.Txt_desarse3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_desarse3)
        Me.Txt_Incarse3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Incarse3)
        Me.Txt_outStanding3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_outStanding3)
        Me.Txt_Ending2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Ending2)
        Me.Txt_Ending1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Ending1)
        Me.Txt_desarse2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_desarse2)
        Me.Txt_Incarse2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Incarse2)
        Me.Txt_outStanding2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_outStanding2)
        Me.Txt_desarse1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_desarse1)
        Me.Txt_Incarse1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Incarse1)
        Me.Txt_outStanding1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_outStanding1)
        Me.lbl_Debenctur = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Debenctur)
        Me.lbl_ending = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ending)
        Me.lbl_dcesssi = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_dcesssi)
        Me.lbl_Add_during = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Add_during)
        Me.lbl_beging = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_beging)
        Me.lbl_Mem1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Mem1)
        Me.lbl_parmoter = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_parmoter)
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label42)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox3)
        Me.Txt_NumShare_Ind22 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind22)
        Me.Txt_PERSENTShare_Frog24 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog24)
        Me.Txt_PersentShare_Ind23 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind23)
        Me.Txt_NumShare_Frog25 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog25)
        Me.Txt_NumShare_Ind13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind13)
        Me.Txt_NumShare_Ind21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind21)
        Me.Txt_PERSENTShare_Frog15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog15)
        Me.Txt_PERSENTShare_Frog23 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog23)
        Me.Txt_PersentShare_Ind14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind14)
        Me.Txt_PersentShare_Ind22 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind22)
        Me.Txt_NumShare_Frog16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog16)
        Me.Txt_NumShare_Frog24 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog24)
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label70)
        Me.Txt_NumShare_Ind20 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind20)
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label71)
        Me.Txt_PERSENTShare_Frog22 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog22)
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label72)
        Me.Txt_PersentShare_Ind21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind21)
        Me.Pub_Govt = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Pub_Govt)
        Me.Txt_NumShare_Frog23 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog23)
        Me.Txt_PERSENTShare_Frog14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog14)
        Me.Txt_NumShare_Ind19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind19)
        Me.Txt_NumShare_Frog15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog15)
        Me.Txt_PERSENTShare_Frog21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog21)
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label74)
        Me.Txt_PersentShare_Ind20 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind20)
        Me.lbl_Forgian_Nati = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Forgian_Nati)
        Me.Txt_NumShare_Frog22 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog22)
        Me.Txt_PERSENTShare_Frog20 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog20)
        Me.Txt_NumShare_Frog21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog21)
        Me.Txt_NumShare_Ind18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind18)
        Me.Txt_PersentShare_Ind19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind19)
        Me.Txt_NumShare_Ind17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind17)
        Me.Txt_PERSENTShare_Frog19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog19)
        Me.Txt_PersentShare_Ind18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind18)
        Me.Txt_NumShare_Frog20 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog20)
        Me.Txt_NumShare_Ind16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind16)
        Me.Txt_PERSENTShare_Frog18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog18)
        Me.Txt_PersentShare_Ind17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind17)
        Me.Txt_NumShare_Frog19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog19)
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label50)
        Me.lbl_Pub_others = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Pub_others)
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label52)
        Me.lbl_Body_pub_cor = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Body_pub_cor)
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label54)
        Me.lbl_Ventuer_Fund = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Ventuer_Fund)
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label56)
        Me.lbl_Pub_mutal_fund = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Pub_mutal_fund)
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label58)
        Me.lbl_Forgian_Invst = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Forgian_Invst)
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label60)
        Me.lbl_Financial_inst = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Financial_inst)
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label62)
        Me.lbl_Pub_Bank = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Pub_Bank)
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label64)
        Me.lbl_ins_companes = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ins_companes)
        Me.Txt_NumShare_Ind15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind15)
        Me.Txt_PERSENTShare_Frog17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog17)
        Me.Txt_PersentShare_Ind16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind16)
        Me.Txt_NumShare_Frog18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog18)
        Me.Txt_NumShare_Ind14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind14)
        Me.Txt_PERSENTShare_Frog16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog16)
        Me.Txt_PersentShare_Ind15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind15)
        Me.Txt_NumShare_Frog17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog17)
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label66)
        Me.lbl_govt_Copm = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_govt_Copm)
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label68)
        Me.lbl_Pub_State_Govt = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Pub_State_Govt)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Txt_total1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_total1)
        Me.Txt_total4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_total4)
        Me.Txt_total2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_total2)
        Me.Txt_Total3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Total3)
        Me.Txt_total5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_total5)
        Me.Txt_total8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_total8)
        Me.Txt_Total6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Total6)
        Me.Txt_total7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_total7)
        Me.txt_specify_pramotor = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_specify_pramotor)
        Me.txt_specify_public = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_specify_public)
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox5)
        Me.Txt_ExeCh = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ExeCh)
        Me.lbl_ChParmoter = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChParmoter)
        Me.Txt_ShaNonexeCh = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaNonexeCh)
        Me.Txt_NonEndExeCh = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonEndExeCh)
        Me.lbl_NonExecutive2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NonExecutive2)
        Me.lbl_Executive2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Executive2)
        Me.lbl_NonExecutive1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NonExecutive1)
        Me.lbl_Executive1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Executive1)
        Me.lbl_NonExecutive = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NonExecutive)
        Me.lbl_Executive = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Executive)
        Me.Txt_ShaExeCh = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaExeCh)
        Me.Txt_EndExeCh = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_EndExeCh)
        Me.Txt_NonExeCh = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonExeCh)
        Me.Txt_ShaNonexeCh11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaNonexeCh11)
        Me.Txt_NonEndExeCh11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonEndExeCh11)
        Me.Txt_ShaExeCh10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaExeCh10)
        Me.Txt_EndExeCh11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_EndExeCh11)
        Me.Txt_NonExeCh10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonExeCh10)
        Me.Txt_ExeCh10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ExeCh10)
        Me.lbl_ChoverTot = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChoverTot)
        Me.Txt_ShaNonexeCh10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaNonexeCh10)
        Me.Txt_NonEndExeCh10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonEndExeCh10)
        Me.Txt_ShaExeCh9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaExeCh9)
        Me.Txt_EndExeCh10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_EndExeCh10)
        Me.Txt_NonExeCh9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonExeCh9)
        Me.Txt_ExeCh9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ExeCh9)
        Me.lbl_ChtotalNominee = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChtotalNominee)
        Me.Txt_ShaNonexeCh9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaNonexeCh9)
        Me.Txt_NonEndExeCh9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonEndExeCh9)
        Me.Txt_ShaExeCh8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaExeCh8)
        Me.Txt_EndExeCh9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_EndExeCh9)
        Me.Txt_NonExeCh8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonExeCh8)
        Me.Txt_ExeCh8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ExeCh8)
        Me.lbl_ChOthers = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChOthers)
        Me.Txt_ShaNonexeCh8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaNonexeCh8)
        Me.Txt_NonEndExeCh8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonEndExeCh8)
        Me.Txt_ShaExeCh7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaExeCh7)
        Me.Txt_EndExeCh8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_EndExeCh8)
        Me.Txt_NonExeCh7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonExeCh7)
        Me.Txt_ExeCh7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ExeCh7)
        Me.lbl_SmallShareholders = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SmallShareholders)
        Me.Txt_ShaNonexeCh7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaNonexeCh7)
        Me.Txt_NonEndExeCh7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonEndExeCh7)
        Me.Txt_ShaExeCh6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaExeCh6)
        Me.Txt_EndExeCh7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_EndExeCh7)
        Me.Txt_NonExeCh6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonExeCh6)
        Me.Txt_ExeCh6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ExeCh6)
        Me.lbl_ChGoverment = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChGoverment)
        Me.Txt_ShaNonexeCh6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaNonexeCh6)
        Me.Txt_NonEndExeCh6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonEndExeCh6)
        Me.Txt_ShaExeCh45 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaExeCh45)
        Me.Txt_EndExeCh6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_EndExeCh6)
        Me.Txt_NonExeCh5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonExeCh5)
        Me.Txt_ExeCh5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ExeCh5)
        Me.lbl_ChInvesting = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChInvesting)
        Me.Txt_ShaNonexeCh5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaNonexeCh5)
        Me.Txt_NonEndExeCh5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonEndExeCh5)
        Me.Txt_ShaExeCh4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaExeCh4)
        Me.Txt_EndExeCh4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_EndExeCh4)
        Me.Txt_NonExeCh4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonExeCh4)
        Me.Txt_ExeCh4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ExeCh4)
        Me.lbl_banksFls = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_banksFls)
        Me.Txt_ShaNonexeCh4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaNonexeCh4)
        Me.Txt_NonEndExeCh3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonEndExeCh3)
        Me.Txt_ShaExeCh3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaExeCh3)
        Me.Txt_EndExeCh3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_EndExeCh3)
        Me.Txt_NonExeCh3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonExeCh3)
        Me.Txt_ExeCh3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ExeCh3)
        Me.lbl_ChTotalNonParmoter = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChTotalNonParmoter)
        Me.Txt_ShaNonexeCh3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaNonexeCh3)
        Me.Txt_NonEndExeCh2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonEndExeCh2)
        Me.Txt_ShaExeCh2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaExeCh2)
        Me.Txt_EndExeCh2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_EndExeCh2)
        Me.Txt_NonExeCh2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonExeCh2)
        Me.Txt_ExeCh2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ExeCh2)
        Me.lbl_ChIndependent = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChIndependent)
        Me.Txt_ShaNonexeCh2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaNonexeCh2)
        Me.Txt_NonEndExeCh1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonEndExeCh1)
        Me.Txt_ShaExeCh1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ShaExeCh1)
        Me.Txt_EndExeCh1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_EndExeCh1)
        Me.Txt_NonExeCh1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NonExeCh1)
        Me.Txt_ExeCh1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_ExeCh1)
        Me.lbl_ChNonIndependent = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChNonIndependent)
        Me.Lbl_Nomdirector = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Lbl_Nomdirector)
        Me.lbl_ChNonParmoter = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChNonParmoter)
        Me.lbl_TotPP = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_TotPP)
        Me.Txt_PPTot = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PPTot)
        Me.Txt_PERSENTShare_Frog1002 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog1002)
        Me.Txt_NumShare_Frog1001 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog1001)
        Me.Txt_PersentShare_Ind1001 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind1001)
        Me.Txt_PersentShare_Ind1002 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind1002)
        Me.Txt_NumShare_Ind1001 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind1001)
        Me.Txt_NumShare_Ind1002 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind1002)
        Me.Txt_PERSENTShare_Frog7002 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog7002)
        Me.Txt_NumShare_Frog7002 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog7002)
        Me.Txt_PersentShare_Ind7002 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind7002)
        Me.Txt_NumShare_Ind7001 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind7001)
        Me.Txt_PersentShare_Ind13001 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind13001)
        Me.Txt_NumShare_Ind12001 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind12001)
        Me.Txt_PERSENTShare_Frog13001 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog13001)
        Me.Txt_NumShare_Frog14001 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog14001)
        Me.Txt_NumShare_Ind131001 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind131001)
        Me.Txt_PersentShare_Ind141001 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind141001)
        Me.Txt_PERSENTShare_Frog20001 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PERSENTShare_Frog20001)
        Me.Txt_NumShare_Frog21001 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Frog21001)
        Me.Txt_NumShare_Ind18001 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NumShare_Ind18001)
        Me.Txt_PersentShare_Ind19001 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PersentShare_Ind19001)
        Me.btn_privious = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_privious)
        Me.btn_next = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_next)
        Me.btn_PreviousFrm = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_PreviousFrm)
        Me.TB_CH_SubCommon_TS_Previous_Company = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_CH_SubCommon_TS_Previous_Company)
        Me.TB_CH_SubCommon_TS_Previous_FirmLLP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_CH_SubCommon_TS_Previous_FirmLLP)
        Me.TB_CH_SubCommon_TS_Previous_Others_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_CH_SubCommon_TS_Previous_Others_1)
        Me.TB_CH_SubCommon_TS_Previous_LimitedLiabilityPartnership = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_CH_SubCommon_TS_Previous_LimitedLiabilityPartnership)
        Me.TB_CH_SubCommon_TS_Previous_IndividualHUF = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_CH_SubCommon_TS_Previous_IndividualHUF)
        Me.TB_CH_SubCommon_TS_Previous_InCorporatedBody = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_CH_SubCommon_TS_Previous_InCorporatedBody)
        Me.TB_CH_SubCommon_TS_Previous_ControlledByGovt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_CH_SubCommon_TS_Previous_ControlledByGovt)
        Me.TB_CH_SubCommon_TS_Previous_ExpandingPersonCommunity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_CH_SubCommon_TS_Previous_ExpandingPersonCommunity)
        Me.TB_CH_SubCommon_TS_Previous_Director = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_CH_SubCommon_TS_Previous_Director)
        Me.TB_CH_SubCommon_TS_Previous_NRIForeignNational = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_CH_SubCommon_TS_Previous_NRIForeignNational)
        Me.TB_CH_SubCommon_TS_Previous_NRINonRepatriacy = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_CH_SubCommon_TS_Previous_NRINonRepatriacy)
        Me.TB_ROC_PromoterNS1_Previous_CPs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_ROC_PromoterNS1_Previous_CPs)
        Me.TB_ROC_PromoterNS1_Previous_Company = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_ROC_PromoterNS1_Previous_Company)
        Me.__n42809720add7c9285d851b6b = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n42809720add7c9285d851b6b)
        Me.__n17ad7c180b87fe33a4031ee9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n17ad7c180b87fe33a4031ee9)
        Me.__n3c71c1a61228bd976f7a3e0f = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n3c71c1a61228bd976f7a3e0f)
        Me.__n7a4f21b2c6b9c69afb76b227 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n7a4f21b2c6b9c69afb76b227)
        Me.__n21086af928fd00908a011094 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n21086af928fd00908a011094)
        Me.__n453c5964ad7110b8e05e51d3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n453c5964ad7110b8e05e51d3)
        Me.__n0b2971bb3cda0c3dbef0deb1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n0b2971bb3cda0c3dbef0deb1)
        Me.__nb03d131b284ae9559b9c9434 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nb03d131b284ae9559b9c9434)
        Me.__n1d2e36c0b4cdd850e7b387b3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n1d2e36c0b4cdd850e7b387b3)
        Me.__n8553b42f632bfb7fa1f436ce = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n8553b42f632bfb7fa1f436ce)
        Me.__nab2491c3b754d3ba49e93fb0 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nab2491c3b754d3ba49e93fb0)
        Me.__nd8f7d74ec3a8f99d48818dd8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nd8f7d74ec3a8f99d48818dd8)
        Me.__ne16f1596201850fd4a63680b = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__ne16f1596201850fd4a63680b)
        Me.__n57bfd1cb0adda3d94315053f = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n57bfd1cb0adda3d94315053f)
        Me.__n08914aef826f83b4857f8943 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n08914aef826f83b4857f8943)
        Me.__nde02a9e3b3e97b411fae5869 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nde02a9e3b3e97b411fae5869)
        Me.__ne049042885f55a69bb497828 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__ne049042885f55a69bb497828)
        Me.__n7eb70257593da06f682a3ddd = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n7eb70257593da06f682a3ddd)
        Me.__n376c8353f8b69e84c3a7f00e = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n376c8353f8b69e84c3a7f00e)
        Me.__nf36a1756634f1e6665ec124d = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nf36a1756634f1e6665ec124d)
        Me.__n75a11da44c802486bc6f6564 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n75a11da44c802486bc6f6564)
        Me.__nc745bff5807b8395268c224c = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nc745bff5807b8395268c224c)
        Me.__nc04b5bb1a5b2eb3e9cd48054 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nc04b5bb1a5b2eb3e9cd48054)
        Me.__n29562390b2d654a415390612 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n29562390b2d654a415390612)
        Me.txt_Col1_TotalNoClm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_TotalNoClm)
        Me.txt_Col1_Total2BP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_Total2BP)
        Me.txt_Col1_Total3BP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_Total3BP)
        Me.txt_Col1_Total4BP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_Total4BP)
        Me.txt_Col1_TotalBP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_TotalBP)
        Me.txt_Col1_Total2CP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_Total2CP)
        Me.txt_Col1_Total3CP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_Total3CP)
        Me.txt_Col1_Total4CP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_Total4CP)
        Me.txt_Col1_TotalCP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_TotalCP)
        Me.txt_Col1_Total2HD = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_Total2HD)
        Me.txt_Col1_Total3HD = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_Total3HD)
        Me.txt_Col1_Total4HD = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_Total4HD)
        Me.txt_Col1_TotalHD = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_TotalHD)
        Me.txt_Col2_Total1BP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total1BP)
        Me.txt_Col2_Total1CP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total1CP)
        Me.txt_Col2_Total1HD = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total1HD)
        Me.txt_Col2_Total2NoClm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total2NoClm)
        Me.txt_Col2_Total2CP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total2CP)
        Me.txt_Col2_Total2HD = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total2HD)
        Me.txt_Col2_Total3NoClm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total3NoClm)
        Me.txt_Col2_Total3BP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total3BP)
        Me.txt_Col2_Total4BP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total4BP)
        Me.txt_Col2_Total5BP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total5BP)
        Me.txt_Col2_Total6CP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total6CP)
        Me.txt_Col2_Total7HD = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total7HD)
        Me.txt_Col2_Total8HD = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total8HD)
        Me.txt_Col2_Total9HD = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total9HD)
        Me.txt_Col2_Total5TotalNoClm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total5TotalNoClm)
        Me.txt_Col2_GrandTotal4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_GrandTotal4)
        Me.txt_Col1_GrandTotalNoClm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_GrandTotalNoClm)
        Me.txt_Col2_Total3TotalNoClm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total3TotalNoClm)
        Me.txt_Col2_GrandTotal5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_GrandTotal5)
        Me.txt_Col1_GrandTotalBP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_GrandTotalBP)
        Me.txt_Col3_Total1BP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col3_Total1BP)
        Me.txt_Col2_GrandTotal6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_GrandTotal6)
        Me.txt_Col1_GrandTotalCP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_GrandTotalCP)
        Me.txt_Col3_Total2BP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col3_Total2BP)
        Me.txt_Col2_GrandTotal7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_GrandTotal7)
        Me.txt_Col1_GrandTotalHD = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_GrandTotalHD)
        Me.txtsajpreprefs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtsajpreprefs)
        Me.txtsajprevModes = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtsajprevModes)
        Me.txtsajprevPref = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtsajprevPref)
        Me.txtsAJ6presub_entitycontrol = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtsAJ6presub_entitycontrol)
        Me.txtsAJ6presub_ownedent = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtsAJ6presub_ownedent)
        Me.txtsAJ6presub_investassociate = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtsAJ6presub_investassociate)
        Me.txtsAJprevsev = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtsAJprevsev)
        Me.txtsAJprevmin_int = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtsAJprevmin_int)
        Me.xlSheetCont = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.xlSheetCont)
        Me.txt_440209 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440209)
        Me.txt_grp2_01 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_grp2_01)
        Me.txt_sht_cn_dut_cnt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_sht_cn_dut_cnt)
        Me.txt_lng_trm_dpt_cnt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_lng_trm_dpt_cnt)
        Me.txt_sht_trm_intst_cn_dst_cnt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_sht_trm_intst_cn_dst_cnt)
        Me.txt_grp2_12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_grp2_12)
        Me.txtIndividualgtrthnshares_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtIndividualgtrthnshares_CY_twe)
        Me.txtIndividualupthnshares_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtIndividualupthnshares_CY_twe)
        Me.txtIndividualgtrthnshares_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtIndividualgtrthnshares_PY_twe)
        Me.txtIndividualupthnshares_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtIndividualupthnshares_PY_twe)
        Me.txtPromoterHolding13_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding13_PY_twe)
        Me.txtPromoterHolding14_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding14_PY_twe)
        Me.txtPromoterHolding12_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding12_CY_twe)
        Me.txtPromoterHolding13_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding13_CY_twe)
        Me.txtPromoterHolding14_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding14_CY_twe)
        Me.txtOtherHolding12_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherHolding12_twe)
        Me.txtOtherHolding13_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherHolding13_twe)
        Me.txtOtherHolding14_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherHolding14_twe)
        Me.txtNoofsharesonwhichsharesarepledged_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNoofsharesonwhichsharesarepledged_CY_twe)
        Me.txtNoofsharesonwhichsharesarepledged_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNoofsharesonwhichsharesarepledged_PY_twe)
        Me.txtReconciliationItem13_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtReconciliationItem13_CY_twe)
        Me.Txt_B44 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B44)
        Me.txt_e46 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e46)
        Me.cmd_preview = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmd_preview)
        Me.cmd_form_cl = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmd_form_cl)
        Me.gm_sto = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.gm_sto)
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnRefresh)
        Me.BGShowForm = New System.ComponentModel.BackgroundWorker()
        Me.txtYear = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtYear)
        Me.txtBookID = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBookID)
        Me.txtYearBefore = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtYearBefore)
        Me.BackDolTxt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.BackDolTxt)
        Me.txtCell9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCell9)
        Me.txtChangeInNumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtChangeInNumberOfShares)
        Me.txtOthChangeInNumberOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOthChangeInNumberOfShares)
        Me.txt_Share_R11_C1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Share_R11_C1)
        Me.TB_390 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_390)
        Me.TB_395 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_395)
        Me.TB_4324 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_4324)
        Me.TB_4337 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_4337)
        Me.TB_4345 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_4345)
        Me.TB_4347 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_4347)
        Me.TB_4349 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_4349)
        Me.TB_4325 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_4325)
        Me.TB_4331 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_4331)
        Me.TB_4332 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_4332)
        Me.TB_4341 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_4341)
        Me.TB_4342 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_4342)
        Me.TB_4351 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_4351)
        Me.__nee3747da99ef96634d147b4b = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nee3747da99ef96634d147b4b)
        Me.__nce175b867a1e88f9a5799858 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nce175b867a1e88f9a5799858)
        Me.__n39d286a801db89a2f9790778 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n39d286a801db89a2f9790778)
        Me.__n5afca95c7d5190420fa373fe = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n5afca95c7d5190420fa373fe)
        Me.__n56b0b5c83946730ecf5ab1ec = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.__n56b0b5c83946730ecf5ab1ec)
        Me.WebSpreadsheet1 = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.WebSpreadsheet1)
        Me.Tot_NoOfShare_Sub = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.Tot_NoOfShare_Sub)
        Me.NoOfShare_Sub1 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.NoOfShare_Sub1)
        Me.NoOfShare_Sub6 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.NoOfShare_Sub6)
        Me.NoOfShare_Sub11 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.NoOfShare_Sub11)
        Me.NoOfShare_Sub16 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.NoOfShare_Sub16)
        Me.NoOfShare_Sub21 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.NoOfShare_Sub21)
        Me.NoOfShare_Sub26 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.NoOfShare_Sub26)
        Me.NoOfShare_Sub31 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.NoOfShare_Sub31)
        Me.NoOfShare_Sub36 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.NoOfShare_Sub36)
        Me.NoOfShare_Sub2 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.NoOfShare_Sub2)
        Me.NoOfShare_Sub7 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.NoOfShare_Sub7)
        Me.NoOfShare_Sub12 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.NoOfShare_Sub12)
        Me.NoOfShare_Sub17 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.NoOfShare_Sub17)
        Me.NoOfShare_Sub22 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.NoOfShare_Sub22)
        Me.NoOfShare_Sub27 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.NoOfShare_Sub27)
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Btn_Cancel)
        Me.txtOtherHolding03_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherHolding03_twe)
        Me.txtOtherHolding04_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherHolding04_twe)
        Me.txtOtherHolding05_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherHolding05_twe)
        Me.txtOtherHolding06_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherHolding06_twe)
        Me.txtOtherHolding07_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherHolding07_twe)
        Me.txtOtherHolding08_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherHolding08_twe)
        Me.txtOtherHolding09_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherHolding09_twe)
        Me.txtOtherHolding10_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherHolding10_twe)
        Me.txtOtherHolding11_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherHolding11_twe)
        Me.txtOtherHolding01_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherHolding01_twe)
        Me.txtOtherHolding02_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherHolding02_twe)
        Me.txtOtherHoldingTotal = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherHoldingTotal)
        Me.txtAssociatesofpromotershareheld_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAssociatesofpromotershareheld_CY_twe)
        Me.txtOthererelativesofpromotershareheld_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOthererelativesofpromotershareheld_CY_twe)
        Me.txtAnyotherinterestingroup_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAnyotherinterestingroup_CY_twe)
        Me.txtOthersamegroup_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOthersamegroup_CY_twe)
        Me.txtCentralGovt_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCentralGovt_CY_twe)
        Me.txtStateGovt_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtStateGovt_CY_twe)
        Me.txtBankFinancialInst_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBankFinancialInst_CY_twe)
        Me.txtInsuranceCompanies_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtInsuranceCompanies_CY_twe)
        Me.txtForeignInstitutional_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtForeignInstitutional_CY_twe)
        Me.txtForeignstockexchanges_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtForeignstockexchanges_CY_twe)
        Me.txtDirectorRelative_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDirectorRelative_CY_twe)
        Me.txtSubsidiariesofpromotershareheld_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSubsidiariesofpromotershareheld_CY_twe)
        Me.txtNoofsharestakenallothershareholders_CY = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNoofsharestakenallothershareholders_CY)
        Me.txtReconciliationItem02_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtReconciliationItem02_CY_twe)
        Me.txtReconciliationItem03_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtReconciliationItem03_CY_twe)
        Me.txtReconciliationItem04_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtReconciliationItem04_CY_twe)
        Me.txtReconciliationItem05_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtReconciliationItem05_CY_twe)
        Me.txtReconciliationItem06_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtReconciliationItem06_CY_twe)
        Me.txtReconciliationItem07_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtReconciliationItem07_CY_twe)
        Me.txtReconciliationItem08_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtReconciliationItem08_CY_twe)
        Me.txtReconciliationItem09_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtReconciliationItem09_CY_twe)
        Me.txtReconciliationItem10_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtReconciliationItem10_CY_twe)
        Me.txtReconciliationItem11_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtReconciliationItem11_CY_twe)
        Me.txtReconciliationItem12_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtReconciliationItem12_CY_twe)
        Me.txtReconciliationItem14_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtReconciliationItem14_CY_twe)
        Me.txtReconciliationItem01_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtReconciliationItem01_CY_twe)
        Me.txtReconciliationofnumberofsharesatbeginningandatthe_CY = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtReconciliationofnumberofsharesatbeginningandatthe_CY)
        Me.txtAssociatesofpromotershareheld_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAssociatesofpromotershareheld_PY_twe)
        Me.txtOthererelativesofpromotershareheld_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOthererelativesofpromotershareheld_PY_twe)
        Me.txtAnyotherinterestingroup_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAnyotherinterestingroup_PY_twe)
        Me.txtOthersamegroup_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOthersamegroup_PY_twe)
        Me.txtCentralGovt_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCentralGovt_PY_twe)
        Me.txtStateGovt_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtStateGovt_PY_twe)
        Me.txtBankFinancialInst_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBankFinancialInst_PY_twe)
        Me.txtInsuranceCompanies_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtInsuranceCompanies_PY_twe)
        Me.txtForeignInstitutional_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtForeignInstitutional_PY_twe)
        Me.txtForeignstockexchanges_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtForeignstockexchanges_PY_twe)
        Me.txtDirectorRelative_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDirectorRelative_PY_twe)
        Me.txtSubsidiariesofpromotershareheld_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSubsidiariesofpromotershareheld_PY_twe)
        Me.txtNoofsharestakenallothershareholders_PY = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNoofsharestakenallothershareholders_PY)
        Me.txtPromoterHolding03_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding03_PY_twe)
        Me.txtPromoterHolding04_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding04_PY_twe)
        Me.txtPromoterHolding05_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding05_PY_twe)
        Me.txtPromoterHolding06_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding06_PY_twe)
        Me.txtPromoterHolding07_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding07_PY_twe)
        Me.txtPromoterHolding08_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding08_PY_twe)
        Me.txtPromoterHolding09_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding09_PY_twe)
        Me.txtPromoterHolding10_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding10_PY_twe)
        Me.txtPromoterHolding11_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding11_PY_twe)
        Me.txtPromoterHolding12_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding12_PY_twe)
        Me.txtPromoterHolding01_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding01_PY_twe)
        Me.txtNoofsharesheldbypromoters_PY = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNoofsharesheldbypromoters_PY)
        Me.txtPromoterHolding02_PY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding02_PY_twe)
        Me.txtPromoterHolding03_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding03_CY_twe)
        Me.txtPromoterHolding04_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding04_CY_twe)
        Me.txtPromoterHolding05_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding05_CY_twe)
        Me.txtPromoterHolding06_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding06_CY_twe)
        Me.txtPromoterHolding07_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding07_CY_twe)
        Me.txtPromoterHolding08_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding08_CY_twe)
        Me.txtPromoterHolding09_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding09_CY_twe)
        Me.txtPromoterHolding10_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding10_CY_twe)
        Me.txtPromoterHolding11_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding11_CY_twe)
        Me.txtPromoterHolding01_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding01_CY_twe)
        Me.txtNoofsharesheldbypromoters_CY = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNoofsharesheldbypromoters_CY)
        Me.txtPromoterHolding02_CY_twe = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPromoterHolding02_CY_twe)
        ' The row and column labels of the shareholding pattern: their Tags make the keys (TagId) its boxes are saved under (gup).
        Me.GupTitleMarkedDolTxt = New WebControl.WebTextBox() With {.Tag = "TitleMarkedDolTxt"}
        Me.Controls.Add(Me.GupTitleMarkedDolTxt)
        Me.GupTotalSharesOther1Txt = New WebControl.WebTextBox() With {.Tag = "TotalSharesOther1Txt"}
        Me.Controls.Add(Me.GupTotalSharesOther1Txt)
        Me.GupTitleBackDolMarTxt = New WebControl.WebTextBox() With {.Tag = "TitleBackDolMarTxt"}
        Me.Controls.Add(Me.GupTitleBackDolMarTxt)
        Me.GupTitleTotalClsDate3Txt = New WebControl.WebTextBox() With {.Tag = "TitleTotalClsDate3Txt"}
        Me.Controls.Add(Me.GupTitleTotalClsDate3Txt)
        Me.GupTitleTotalClsDate1Txt = New WebControl.WebTextBox() With {.Tag = "TitleTotalClsDate1Txt"}
        Me.Controls.Add(Me.GupTitleTotalClsDate1Txt)
        Me.GupTitleTotalClsDate2Txt = New WebControl.WebTextBox() With {.Tag = "TitleTotalClsDate2Txt"}
        Me.Controls.Add(Me.GupTitleTotalClsDate2Txt)
        Me.GupTitleSharesListedHC1Txt = New WebControl.WebTextBox() With {.Tag = "TitleSharesListedHC1Txt"}
        Me.Controls.Add(Me.GupTitleSharesListedHC1Txt)
        Me.GupTitleAbsDolDateCount1Txt = New WebControl.WebTextBox() With {.Tag = "TitleAbsDolDateCount1Txt"}
        Me.Controls.Add(Me.GupTitleAbsDolDateCount1Txt)
        Me.GupTitle2a = New WebControl.WebTextBox() With {.Tag = "Title2a"}
        Me.Controls.Add(Me.GupTitle2a)
        Me.GupTitleNoOfHoldingsDollTxt = New WebControl.WebTextBox() With {.Tag = "TitleNoOfHoldingsDollTxt"}
        Me.Controls.Add(Me.GupTitleNoOfHoldingsDollTxt)
        Me.GupTotalSharesOther2Txt = New WebControl.WebTextBox() With {.Tag = "TotalSharesOther2Txt"}
        Me.Controls.Add(Me.GupTotalSharesOther2Txt)
        Me.GupTitle4 = New WebControl.WebTextBox() With {.Tag = "Title4"}
        Me.Controls.Add(Me.GupTitle4)
        Me.GupTitle1 = New WebControl.WebTextBox() With {.Tag = "Title1"}
        Me.Controls.Add(Me.GupTitle1)
        Me.GupTitleDivTxt = New WebControl.WebTextBox() With {.Tag = "TitleDivTxt"}
        Me.Controls.Add(Me.GupTitleDivTxt)
        Me.GupTitleDolTxt = New WebControl.WebTextBox() With {.Tag = "TitleDolTxt"}
        Me.Controls.Add(Me.GupTitleDolTxt)
        Me.GupTitleBackDolTxt = New WebControl.WebTextBox() With {.Tag = "TitleBackDolTxt"}
        Me.Controls.Add(Me.GupTitleBackDolTxt)
        Me.GupTitlePercTxt = New WebControl.WebTextBox() With {.Tag = "TitlePercTxt"}
        Me.Controls.Add(Me.GupTitlePercTxt)
        Me.GupTitleAbsDolDateCount2Txt = New WebControl.WebTextBox() With {.Tag = "TitleAbsDolDateCount2Txt"}
        Me.Controls.Add(Me.GupTitleAbsDolDateCount2Txt)
        Me.GupTitleB01Txt = New WebControl.WebTextBox() With {.Tag = "TitleB01Txt"}
        Me.Controls.Add(Me.GupTitleB01Txt)
        Me.GupHeader1Txt = New WebControl.WebTextBox() With {.Tag = "Header1Txt"}
        Me.Controls.Add(Me.GupHeader1Txt)
        Me.GupHeader2Txt = New WebControl.WebTextBox() With {.Tag = "Header2Txt"}
        Me.Controls.Add(Me.GupHeader2Txt)
        Me.GupHeader3Txt = New WebControl.WebTextBox() With {.Tag = "Header3Txt"}
        Me.Controls.Add(Me.GupHeader3Txt)
        Me.GupTotalSharesB1Txt = New WebControl.WebTextBox() With {.Tag = "TotalSharesB1Txt"}
        Me.Controls.Add(Me.GupTotalSharesB1Txt)
        Me.GupTitleB02Txt = New WebControl.WebTextBox() With {.Tag = "TitleB02Txt"}
        Me.Controls.Add(Me.GupTitleB02Txt)
        Me.GupTitleB03Txt = New WebControl.WebTextBox() With {.Tag = "TitleB03Txt"}
        Me.Controls.Add(Me.GupTitleB03Txt)
        Me.GupTitleB04Txt = New WebControl.WebTextBox() With {.Tag = "TitleB04Txt"}
        Me.Controls.Add(Me.GupTitleB04Txt)
        Me.GupTitleB05Txt = New WebControl.WebTextBox() With {.Tag = "TitleB05Txt"}
        Me.Controls.Add(Me.GupTitleB05Txt)
        Me.GupTitleB06Txt = New WebControl.WebTextBox() With {.Tag = "TitleB06Txt"}
        Me.Controls.Add(Me.GupTitleB06Txt)
        Me.GupTitleB07Txt = New WebControl.WebTextBox() With {.Tag = "TitleB07Txt"}
        Me.Controls.Add(Me.GupTitleB07Txt)
        Me.GupTitleB08Txt = New WebControl.WebTextBox() With {.Tag = "TitleB08Txt"}
        Me.Controls.Add(Me.GupTitleB08Txt)
        Me.GupTitleB09Txt = New WebControl.WebTextBox() With {.Tag = "TitleB09Txt"}
        Me.Controls.Add(Me.GupTitleB09Txt)
        Me.GupTitleB10Txt = New WebControl.WebTextBox() With {.Tag = "TitleB10Txt"}
        Me.Controls.Add(Me.GupTitleB10Txt)
        Me.GupTitleB11Txt = New WebControl.WebTextBox() With {.Tag = "TitleB11Txt"}
        Me.Controls.Add(Me.GupTitleB11Txt)
        Me.GupTitleB12Txt = New WebControl.WebTextBox() With {.Tag = "TitleB12Txt"}
        Me.Controls.Add(Me.GupTitleB12Txt)
        Me.GupTitleB13Txt = New WebControl.WebTextBox() With {.Tag = "TitleB13Txt"}
        Me.Controls.Add(Me.GupTitleB13Txt)
        Me.GupTitleB14Txt = New WebControl.WebTextBox() With {.Tag = "TitleB14Txt"}
        Me.Controls.Add(Me.GupTitleB14Txt)
        Me.GupTitleB15Txt = New WebControl.WebTextBox() With {.Tag = "TitleB15Txt"}
        Me.Controls.Add(Me.GupTitleB15Txt)
        Me.GupTotalSharesB2Txt = New WebControl.WebTextBox() With {.Tag = "TotalSharesB2Txt"}
        Me.Controls.Add(Me.GupTotalSharesB2Txt)
        Me.GupFromTxt = New WebControl.WebTextBox() With {.Tag = "FromTxt"}
        Me.Controls.Add(Me.GupFromTxt)
        Me.GupTotalSharesB3Txt = New WebControl.WebTextBox() With {.Tag = "TotalSharesB3Txt"}
        Me.Controls.Add(Me.GupTotalSharesB3Txt)
        Me.GupToTxt = New WebControl.WebTextBox() With {.Tag = "ToTxt"}
        Me.Controls.Add(Me.GupToTxt)
        Me.GupTitleB16Txt = New WebControl.WebTextBox() With {.Tag = "TitleB16Txt"}
        Me.Controls.Add(Me.GupTitleB16Txt)
        Me.GupTotalSharesB4Txt = New WebControl.WebTextBox() With {.Tag = "TotalSharesB4Txt"}
        Me.Controls.Add(Me.GupTotalSharesB4Txt)
        Me.GupTitleC1Txt = New WebControl.WebTextBox() With {.Tag = "TitleC1Txt"}
        Me.Controls.Add(Me.GupTitleC1Txt)
        Me.GupTotalSharesC1Txt = New WebControl.WebTextBox() With {.Tag = "TotalSharesC1Txt"}
        Me.Controls.Add(Me.GupTotalSharesC1Txt)
        Me.GupTitleC2Txt = New WebControl.WebTextBox() With {.Tag = "TitleC2Txt"}
        Me.Controls.Add(Me.GupTitleC2Txt)
        Me.GupTitleC3Txt = New WebControl.WebTextBox() With {.Tag = "TitleC3Txt"}
        Me.Controls.Add(Me.GupTitleC3Txt)
        Me.GupTotalSharesC2Txt = New WebControl.WebTextBox() With {.Tag = "TotalSharesC2Txt"}
        Me.Controls.Add(Me.GupTotalSharesC2Txt)
        Me.GupTotalSharesC3Txt = New WebControl.WebTextBox() With {.Tag = "TotalSharesC3Txt"}
        Me.Controls.Add(Me.GupTotalSharesC3Txt)
        Me.GupTitleD1Txt = New WebControl.WebTextBox() With {.Tag = "TitleD1Txt"}
        Me.Controls.Add(Me.GupTitleD1Txt)
        Me.GupColumnD01Txt = New WebControl.WebTextBox() With {.Tag = "ColumnD01Txt"}
        Me.Controls.Add(Me.GupColumnD01Txt)
        Me.GupColumnD02Txt = New WebControl.WebTextBox() With {.Tag = "ColumnD02Txt"}
        Me.Controls.Add(Me.GupColumnD02Txt)
        Me.GupColumnD03Txt = New WebControl.WebTextBox() With {.Tag = "ColumnD03Txt"}
        Me.Controls.Add(Me.GupColumnD03Txt)
        Me.GupColumnD04Txt = New WebControl.WebTextBox() With {.Tag = "ColumnD04Txt"}
        Me.Controls.Add(Me.GupColumnD04Txt)
        Me.GupColumnD05Txt = New WebControl.WebTextBox() With {.Tag = "ColumnD05Txt"}
        Me.Controls.Add(Me.GupColumnD05Txt)
        Me.GupColumnD06Txt = New WebControl.WebTextBox() With {.Tag = "ColumnD06Txt"}
        Me.Controls.Add(Me.GupColumnD06Txt)
        Me.GupColumnD07Txt = New WebControl.WebTextBox() With {.Tag = "ColumnD07Txt"}
        Me.Controls.Add(Me.GupColumnD07Txt)
        Me.GupTotalListedHkTxt = New WebControl.WebTextBox() With {.Tag = "TotalListedHkTxt"}
        Me.Controls.Add(Me.GupTotalListedHkTxt)
        Me.GupColumnD08Txt = New WebControl.WebTextBox() With {.Tag = "ColumnD08Txt"}
        Me.Controls.Add(Me.GupColumnD08Txt)
        Me.GupColumnD09Txt = New WebControl.WebTextBox() With {.Tag = "ColumnD09Txt"}
        Me.Controls.Add(Me.GupColumnD09Txt)
        Me.GupColumnD10Txt = New WebControl.WebTextBox() With {.Tag = "ColumnD10Txt"}
        Me.Controls.Add(Me.GupColumnD10Txt)
        Me.GupColumnD11Txt = New WebControl.WebTextBox() With {.Tag = "ColumnD11Txt"}
        Me.Controls.Add(Me.GupColumnD11Txt)
        Me.GupTitleD2Txt = New WebControl.WebTextBox() With {.Tag = "TitleD2Txt"}
        Me.Controls.Add(Me.GupTitleD2Txt)
        Me.GupTitleD3Txt = New WebControl.WebTextBox() With {.Tag = "TitleD3Txt"}
        Me.Controls.Add(Me.GupTitleD3Txt)
        Me.GupTitleD4Txt = New WebControl.WebTextBox() With {.Tag = "TitleD4Txt"}
        Me.Controls.Add(Me.GupTitleD4Txt)
        Me.GupTitleD5Txt = New WebControl.WebTextBox() With {.Tag = "TitleD5Txt"}
        Me.Controls.Add(Me.GupTitleD5Txt)
        Me.GupTitleD6Txt = New WebControl.WebTextBox() With {.Tag = "TitleD6Txt"}
        Me.Controls.Add(Me.GupTitleD6Txt)
        Me.GupTotalSharesHkTxt = New WebControl.WebTextBox() With {.Tag = "TotalSharesHkTxt"}
        Me.Controls.Add(Me.GupTotalSharesHkTxt)
        Me.lbl_ShareRow09 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow09)
        Me.lbl_ShareCol4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareCol4)
        Me.lbl_ShareRow11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow11)
        Me.lbl_ShareRow13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow13)
        Me.lbl_ShareRow12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow12)
        Me.lbl_ShareRow14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow14)
        Me.lbl_ShareRow17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow17)
        Me.lbl_ShareRow15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow15)
        Me.lbl_Info1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Info1)
        Me.lbl_Info2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Info2)
        Me.lbl_Info3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Info3)
        Me.lbl_ShareCol5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareCol5)
        Me.lbl_ShareRow18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow18)
        Me.lbl_ShareRow19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow19)
        Me.lbl_ShareRow20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow20)
        Me.lbl_ShareRow21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow21)
        Me.lbl_ShareRow22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow22)
        Me.lbl_ShareRow23 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow23)
        Me.lbl_ShareRow24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow24)
        Me.lbl_ShareRow25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow25)
        Me.lbl_ShareRow26 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow26)
        Me.lbl_ShareRow27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow27)
        Me.lbl_ShareRow28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow28)
        Me.lbl_ShareRow29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow29)
        Me.lbl_ShareRow30 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow30)
        Me.lbl_ShareRow31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow31)
        Me.lbl_ShareCol6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareCol6)
        Me.lbl_ShareCol7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareCol7)
        Me.lbl_ShareRow32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow32)
        Me.lbl_ShareCol8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareCol8)
        Me.txt_CY_Director_Male_Name = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CY_Director_Male_Name)
        Me.lbl_HoldRow1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_HoldRow1)
        Me.lbl_HoldCol1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_HoldCol1)
        Me.lbl_HoldRow2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_HoldRow2)
        Me.lbl_HoldRow3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_HoldRow3)
        Me.lbl_HoldCol2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_HoldCol2)
        Me.txt_PY_Director_Female = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PY_Director_Female)
        Me.lbl_HoldCol3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_HoldCol3)
        Me.lbl_HoldCol4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_HoldCol4)
        Me.lbl_ChangeRow1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChangeRow1)
        Me.lbl_ChangeCol01 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChangeCol01)
        Me.lbl_ChangeCol02 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChangeCol02)
        Me.lbl_ChangeCol03 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChangeCol03)
        Me.lbl_ChangeCol04 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChangeCol04)
        Me.lbl_ChangeCol05 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChangeCol05)
        Me.lbl_ChangeCol06 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChangeCol06)
        Me.lbl_ChangeCol07 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChangeCol07)
        Me.lbl_ChangeCol08 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChangeCol08)
        Me.lbl_ChangeCol09 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChangeCol09)
        Me.lbl_ChangeCol10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChangeCol10)
        Me.lbl_ChangeCol11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChangeCol11)
        Me.lbl_ChangeRow2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChangeRow2)
        Me.lbl_ChangeRow3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChangeRow3)
        Me.lbl_ChangeRow4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChangeRow4)
        Me.txt_CY_Common_Stock_Nominal_Value = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CY_Common_Stock_Nominal_Value)
        Me.txt_On_Demand_Form = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_On_Demand_Form)
        Me.lbl_ChangeRow5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChangeRow5)
        Me.txt_OCL_Business_Name = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_OCL_Business_Name)
        Me.lbl_ChangeRow6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChangeRow6)
        Me.txt_PY_Common_Stock_Nominal_Value = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PY_Common_Stock_Nominal_Value)
        Me.lbl_ShareRow04 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow04)
        Me.lbl_ShareRow05 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow05)
        Me.lbl_ShareRow06 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow06)
        Me.lbl_ShareRow07 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow07)
        Me.lbl_ShareRow08 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow08)
        Me.lbl_ShareRow10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow10)
        Me.lbl_ShareCol2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareCol2)
        Me.lbl_ShareCol3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareCol3)
        Me.lbl_ShareRow16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareRow16)
        Me.TB_ROC_PromoterNS1_Previous_FirmLLP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_ROC_PromoterNS1_Previous_FirmLLP)
        Me.TB_ROC_PromoterNS1_Previous_Others1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_ROC_PromoterNS1_Previous_Others1)
        Me.TB_ROC_PromoterNS1_Previous_Subsidiary = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_ROC_PromoterNS1_Previous_Subsidiary)
        Me.TB_ROC_PromoterNS1_Previous_LLP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_ROC_PromoterNS1_Previous_LLP)
        Me.TB_ROC_PromoterNS1_Previous_IndividualHUF = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_ROC_PromoterNS1_Previous_IndividualHUF)
        Me.TB_ROC_PromoterNS1_Previous_InCorpBody = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_ROC_PromoterNS1_Previous_InCorpBody)
        Me.TB_ROC_PromoterNS1_Previous_UnderUniv = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_ROC_PromoterNS1_Previous_UnderUniv)
        Me.TB_ROC_PromoterNS1_Previous_Directors = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_ROC_PromoterNS1_Previous_Directors)
        Me.TB_ROC_PromoterNS1_Previous_ExpPeronCom = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_ROC_PromoterNS1_Previous_ExpPeronCom)
        Me.TB_ROC_PromoterNS1_Previous_NRIForeign = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_ROC_PromoterNS1_Previous_NRIForeign)
        Me.TB_ROC_PromoterNS1_Previous_NRINonRepat = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_ROC_PromoterNS1_Previous_NRINonRepat)
        Me.TB_ROC_PromoterNS1_Previous_BVPs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_ROC_PromoterNS1_Previous_BVPs)
        Me.TB_ROC_PromoterNS1_Previous_Total = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_ROC_PromoterNS1_Previous_Total)
        Me.TB_CH_SubCommon_TS_Previous_Promoters = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_CH_SubCommon_TS_Previous_Promoters)
        Me.TB_CH_Privilege_TotalShareholder_Previous_Subsidiary = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_CH_Privilege_TotalShareholder_Previous_Subsidiary)
        Me.TB_CH_Privilege_TotalShareholder_Previous_Others = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_CH_Privilege_TotalShareholder_Previous_Others)
        Me.TB_CH_SubCommon_TS_Previous_Total = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_CH_SubCommon_TS_Previous_Total)
        Me.__na12871fee210fb8619291eae = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__na12871fee210fb8619291eae)
        Me.__n7a45afc107896daa762b4939 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n7a45afc107896daa762b4939)
        Me.__na784a056866de4b77e188393 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__na784a056866de4b77e188393)
        Me.__n6bd92ceb13f2f8646af0b964 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n6bd92ceb13f2f8646af0b964)
        Me.__nfd43c46a32827174ded67c66 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nfd43c46a32827174ded67c66)
        Me.__nd6eb61185349af5834ca3f40 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nd6eb61185349af5834ca3f40)
        Me.__ne3e334b9572c1ffaa6f92aee = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__ne3e334b9572c1ffaa6f92aee)
        Me.__n01570302732b5458e82bf2b3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n01570302732b5458e82bf2b3)
        Me.__nebf16fe7c400f116de46b932 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nebf16fe7c400f116de46b932)
        Me.__nbe626255b985e345f5d5e023 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nbe626255b985e345f5d5e023)
        Me.__n94b6d7efebcc0a9b91c8b7d4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n94b6d7efebcc0a9b91c8b7d4)
        Me.__n71e44ad13a62c1ea8c843189 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n71e44ad13a62c1ea8c843189)
        Me.__n864eaceabbeec03b16ec5ee4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n864eaceabbeec03b16ec5ee4)
        Me.__n59de9659aa68ef0274f5b310 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n59de9659aa68ef0274f5b310)
        Me.__n373f49926f195fbfd091394b = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n373f49926f195fbfd091394b)
        Me.__n1e2eadba7fb98449151906ce = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n1e2eadba7fb98449151906ce)
        Me.__n3e60aa79a49adc360cb6fd1b = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n3e60aa79a49adc360cb6fd1b)
        Me.__n128989930f03905ed4506023 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n128989930f03905ed4506023)
        Me.__n6f8fa5feb9d88713c8bae7c3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n6f8fa5feb9d88713c8bae7c3)
        Me.__n6d7b54f0ec7443b5090dc85a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n6d7b54f0ec7443b5090dc85a)
        Me.__nd7b7af63870551553faf46d2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nd7b7af63870551553faf46d2)
        Me.__nd8f68e8a6cc3911d489ff301 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nd8f68e8a6cc3911d489ff301)
        Me.__n0473cd25797cf73bdd04c61a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n0473cd25797cf73bdd04c61a)
        Me.__n817a8eb3e78d86de4f46ae08 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n817a8eb3e78d86de4f46ae08)
        Me.__n216aad30ea7f64d1050f8268 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n216aad30ea7f64d1050f8268)
        Me.__ne0c06eba2f471b2fd8b6b4c8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__ne0c06eba2f471b2fd8b6b4c8)
        Me.__nd5ed949ae07bd0a886af07b6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nd5ed949ae07bd0a886af07b6)
        Me.__n4fa6a745891da8c465f62189 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n4fa6a745891da8c465f62189)
        Me.__ne8822f532ae9349b2b5743c4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__ne8822f532ae9349b2b5743c4)
        Me.__n51b05cecae8a29507731d305 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n51b05cecae8a29507731d305)
        Me.__n34a6d9e79e0e668b4d0283fa = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n34a6d9e79e0e668b4d0283fa)
        Me.__nea46a36dd6711d4b9757a4a3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nea46a36dd6711d4b9757a4a3)
        Me.__nc1d6126f82e0c9693fa673c4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nc1d6126f82e0c9693fa673c4)
        Me.__n73907589101a7e8ab83178e7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n73907589101a7e8ab83178e7)
        Me.__nb80d00ff2021d295c1d7ac48 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nb80d00ff2021d295c1d7ac48)
        Me.__nc2af9027bdd4ca217729bb92 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nc2af9027bdd4ca217729bb92)
        Me.__nf14d0b72b8bd9edd441c881b = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nf14d0b72b8bd9edd441c881b)
        Me.__n7d773ae93d86b415303e01dd = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n7d773ae93d86b415303e01dd)
        Me.__n31609426297325bdb28c86ab = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n31609426297325bdb28c86ab)
        Me.__n170f7f9197ab92fa15a0a1ab = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n170f7f9197ab92fa15a0a1ab)
        Me.__ne492ba2583428d98c712a540 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__ne492ba2583428d98c712a540)
        Me.__nc34a0b4e6f1297c63e046fcd = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nc34a0b4e6f1297c63e046fcd)
        Me.__n372e4987009545e435e6f1e8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n372e4987009545e435e6f1e8)
        Me.__n13e645db6ab5483ac7a1529f = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n13e645db6ab5483ac7a1529f)
        Me.__n323b730f87b4e7cc0948351a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n323b730f87b4e7cc0948351a)
        Me.txt_Col2_Total1NoClm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total1NoClm)
        Me.txt_Col2_GrandTotal1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_GrandTotal1)
        Me.txt_Col2_Total2BP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total2BP)
        Me.txt_Col2_GrandTotal2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_GrandTotal2)
        Me.txt_Col2_Total4NoClm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total4NoClm)
        Me.txt_Col2_Total5NoClm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total5NoClm)
        Me.txt_Col2_Total6BP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total6BP)
        Me.txt_Col2_Total7CP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total7CP)
        Me.txt_Col2_Total8CP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total8CP)
        Me.txt_Col2_GrandTotal8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_GrandTotal8)
        Me.txt_Col2_Total9CP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_Total9CP)
        Me.txt_Col2_GrandTotal9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_GrandTotal9)
        Me.txt_Col2_GrandTotal5HD = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_GrandTotal5HD)
        Me.txt_Col1_Total3NoClm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_Total3NoClm)
        Me.txt_Col1_Total4NoClm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_Total4NoClm)
        Me.txt_Col1_Total1NoClm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_Total1NoClm)
        Me.txt_Col1_Total2NoClm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_Total2NoClm)
        Me.txt_Col2_GrandTotal3Total = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col2_GrandTotal3Total)
        Me.txt_Col3_GrandTotal1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col3_GrandTotal1)
        Me.txt_Col3_GrandTotal2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col3_GrandTotal2)
        Me.txt_Col1_Total1BP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_Total1BP)
        Me.txt_Col1_Total1CP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_Total1CP)
        Me.txt_Col1_Total1HD = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Col1_Total1HD)
        Me.tabAdditionalItems = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.tabAdditionalItems)
        Me.txtsajprevtot = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtsajprevtot)
        Me.txtsAJ6S_tot = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtsAJ6S_tot)
        Me.txtsAJpresa6_tot = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtsAJpresa6_tot)
        Me.txt_441258 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441258)
        Me.txt_440203 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440203)
        Me.txt_441259 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441259)
        Me.txt_440205 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440205)
        Me.txt_441260 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441260)
        Me.txt_440207 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440207)
        Me.txt_441261 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441261)
        Me.txt_441262 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441262)
        Me.txt_440211 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440211)
        Me.txt_441263 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441263)
        Me.txt_440213 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440213)
        Me.txt_441264 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441264)
        Me.txt_440215 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440215)
        Me.txt_441265 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441265)
        Me.txt_440217 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440217)
        Me.txt_441266 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441266)
        Me.txt_440219 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440219)
        Me.txt_441267 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441267)
        Me.txt_440221 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440221)
        Me.txt_441268 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441268)
        Me.txt_440223 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440223)
        Me.txt_441269 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441269)
        Me.txt_440225 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440225)
        Me.txt_441270 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441270)
        Me.txt_440227 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440227)
        Me.txt_441271 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441271)
        Me.txt_440229 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440229)
        Me.txt_441272 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441272)
        Me.txt_440231 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440231)
        Me.txt_441273 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441273)
        Me.txt_440233 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440233)
        Me.txt_441274 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441274)
        Me.txt_440235 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440235)
        Me.txt_441275 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441275)
        Me.txt_440237 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440237)
        Me.txt_441276 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441276)
        Me.txt_441239 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441239)
        Me.txt_441244 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441244)
        Me.txt_441249 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441249)
        Me.txt_441250 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441250)
        Me.txt_441251 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441251)
        Me.txt_441252 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441252)
        Me.txt_441253 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441253)
        Me.txt_441254 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441254)
        Me.txt_441255 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441255)
        Me.txt_441256 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441256)
        Me.txt_441257 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_441257)
        Me.txt_440183 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440183)
        Me.txt_440185 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440185)
        Me.txt_440187 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440187)
        Me.txt_440189 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440189)
        Me.txt_440191 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440191)
        Me.txt_440193 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440193)
        Me.txt_440195 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440195)
        Me.txt_440197 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440197)
        Me.txt_440199 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440199)
        Me.txt_440201 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_440201)
        Me.txt_sht_trm_intst_cn_dst_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_sht_trm_intst_cn_dst_hly)
        Me.txt_sht_trm_intst_cn_dst_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_sht_trm_intst_cn_dst_hly_pst)
        Me.txt_el_np_2_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_el_np_2_hly)
        Me.txt_el_np_2_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_el_np_2_hly_pst)
        Me.txt_dst_lt_lt_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_dst_lt_lt_hly)
        Me.txt_dst_lt_lt_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_dst_lt_lt_hly_pst)
        Me.txt_dst_ltv_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_dst_ltv_hly)
        Me.txt_dst_ltv_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_dst_ltv_hly_pst)
        Me.txt_cn_nn_cut_hld_bnng_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_cn_nn_cut_hld_bnng_hly)
        Me.txt_cn_nn_cut_hld_bnng_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_cn_nn_cut_hld_bnng_hly_pst)
        Me.txt_hdg_dvt_fi = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_hdg_dvt_fi)
        Me.txt_hdg_dvt_fi_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_hdg_dvt_fi_pst)
        Me.txt_asst_hd_nn_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_asst_hd_nn_hly)
        Me.txt_asst_hd_nn_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_asst_hd_nn_hly_pst)
        Me.txt_othr_nn_cr_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_othr_nn_cr_hly)
        Me.txt_othr_nn_cr_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_othr_nn_cr_hly_pst)
        Me.txt_ntl_shrn_nvt_cr_dbt_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ntl_shrn_nvt_cr_dbt_hly)
        Me.txt_ntl_shrn_nvt_cr_dbt_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ntl_shrn_nvt_cr_dbt_hly_pst)
        Me.txt_ntd_ltd_rpy_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ntd_ltd_rpy_hly)
        Me.txt_ntd_ltd_rpy_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ntd_ltd_rpy_hly_pst)
        Me.txt_nt_np_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_nt_np_hly)
        Me.txt_nt_np_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_nt_np_hly_pst)
        Me.txt_mrrt_of_ltw_lv_emst_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_mrrt_of_ltw_lv_emst_hly)
        Me.txt_mrrt_of_ltw_lv_emst_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_mrrt_of_ltw_lv_emst_hly_pst)
        Me.txt_incm_td_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_incm_td_hly)
        Me.txt_incm_td_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_incm_td_hly_pst)
        Me.txt_dfd_pn_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_dfd_pn_hly)
        Me.txt_dfd_pn_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_dfd_pn_hly_pst)
        Me.txt_cn_tst_emst_hyr_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_cn_tst_emst_hyr_hly)
        Me.txt_cn_tst_emst_hyr_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_cn_tst_emst_hyr_hly_pst)
        Me.txt_sht_frst_cn_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_sht_frst_cn_hly_pst)
        Me.txt_sht_scnd_cn_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_sht_scnd_cn_hly_pst)
        Me.txt_sht_thrd_cn_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_sht_thrd_cn_hly_pst)
        Me.txt_othr_sht_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_othr_sht_hly_pst)
        Me.txt_othr_sht_bdy_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_othr_sht_bdy_hly_pst)
        Me.txt_te_pcr_grp_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_te_pcr_grp_hly_pst)
        Me.txt_ass_cn_hld_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ass_cn_hld_hly_pst)
        Me.txt_cn_tst_dpt_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_cn_tst_dpt_hly_pst)
        Me.txt_cn_ast_mnl_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_cn_ast_mnl_hly_pst)
        Me.txt_othr_cn_mnl_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_othr_cn_mnl_hly_pst)
        Me.txt_cn_fch_bnk_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_cn_fch_bnk_hly_pst)
        Me.txt_sht_cn_dut_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_sht_cn_dut_hly_pst)
        Me.txt_lng_trm_dpt_hly_pst = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_lng_trm_dpt_hly_pst)
        Me.txt_frst_cn_cnt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_frst_cn_cnt)
        Me.txt_scnd_cn_cnt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_scnd_cn_cnt)
        Me.txt_thrd_cn_cnt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_thrd_cn_cnt)
        Me.txt_tht_sm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_tht_sm)
        Me.txt_ass_cn_hld_cnt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ass_cn_hld_cnt)
        Me.txt_othr_sht_cnt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_othr_sht_cnt)
        Me.txt_othr_sht_bdy_cnt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_othr_sht_bdy_cnt)
        Me.txt_te_pcr_grp_cnt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_te_pcr_grp_cnt)
        Me.txt_cn_fch_bnk_cnt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_cn_fch_bnk_cnt)
        Me.txt_cn_tst_dpt_cnt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_cn_tst_dpt_cnt)
        Me.txt_cn_ast_mnl_cnt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_cn_ast_mnl_cnt)
        Me.txt_othr_cn_mnl_cnt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_othr_cn_mnl_cnt)
        Me.txt_lyr_lev_ik = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_lyr_lev_ik)
        Me.txt_lyr_lev_bsc_jyl = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_lyr_lev_bsc_jyl)
        Me.txt_grp2_02 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_grp2_02)
        Me.txt_grp2_03 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_grp2_03)
        Me.txt_grp2_sm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_grp2_sm)
        Me.txt_grp2_07 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_grp2_07)
        Me.txt_grp2_04 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_grp2_04)
        Me.txt_grp2_05 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_grp2_05)
        Me.txt_grp2_06 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_grp2_06)
        Me.txt_grp2_11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_grp2_11)
        Me.txt_grp2_08 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_grp2_08)
        Me.txt_grp2_09 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_grp2_09)
        Me.txt_grp2_10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_grp2_10)
        Me.txt_grp2_13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_grp2_13)
        Me.txt_grp2_14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_grp2_14)
        Me.txt_sht_frst_cn_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_sht_frst_cn_hly)
        Me.txt_sht_scnd_cn_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_sht_scnd_cn_hly)
        Me.txt_sht_thrd_cn_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_sht_thrd_cn_hly)
        Me.txt_othr_sht_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_othr_sht_hly)
        Me.txt_othr_sht_bdy_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_othr_sht_bdy_hly)
        Me.txt_te_pcr_grp_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_te_pcr_grp_hly)
        Me.txt_ass_cn_hld_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ass_cn_hld_hly)
        Me.txt_cn_tst_dpt_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_cn_tst_dpt_hly)
        Me.txt_cn_ast_mnl_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_cn_ast_mnl_hly)
        Me.txt_othr_cn_mnl_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_othr_cn_mnl_hly)
        Me.txt_cn_fch_bnk_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_cn_fch_bnk_hly)
        Me.txt_sht_cn_dut_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_sht_cn_dut_hly)
        Me.txt_lng_trm_dpt_hly = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_lng_trm_dpt_hly)
        Me.Txt_B22 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B22)
        Me.Txt_B23 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B23)
        Me.Txt_B24 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B24)
        Me.Txt_B25 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B25)
        Me.Txt_B26 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B26)
        Me.Txt_B27 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B27)
        Me.Txt_B18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B18)
        Me.Txt_B19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B19)
        Me.Txt_B20 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B20)
        Me.Txt_B21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B21)
        Me.Txt_B114 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B114)
        Me.Txt_B46 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B46)
        Me.Txt_B28 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B28)
        Me.Txt_B47 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B47)
        Me.Txt_B48 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B48)
        Me.Txt_B32 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B32)
        Me.Txt_B49 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B49)
        Me.Txt_B29 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B29)
        Me.Txt_B30 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B30)
        Me.Txt_B31 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B31)
        Me.Txt_B45 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B45)
        Me.Txt_B54 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B54)
        Me.Txt_B50 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B50)
        Me.Txt_B55 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B55)
        Me.Txt_B56 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B56)
        Me.Txt_B57 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B57)
        Me.Txt_B58 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B58)
        Me.Txt_B59 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B59)
        Me.Txt_B60 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B60)
        Me.Txt_B61 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B61)
        Me.Txt_B63 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B63)
        Me.Txt_B64 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B64)
        Me.Txt_B51 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B51)
        Me.Txt_B52 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B52)
        Me.Txt_B53 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B53)
        Me.Txt_B62 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B62)
        Me.Txt_B70 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B70)
        Me.Txt_B65 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B65)
        Me.Txt_B71 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B71)
        Me.Txt_B72 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B72)
        Me.Txt_B81 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B81)
        Me.Txt_B83 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B83)
        Me.Txt_B66 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B66)
        Me.Txt_B67 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B67)
        Me.Txt_B68 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B68)
        Me.Txt_B69 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B69)
        Me.Txt_B89 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B89)
        Me.Txt_B84 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B84)
        Me.Txt_B90 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B90)
        Me.Txt_B73 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B73)
        Me.Txt_B74 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B74)
        Me.Txt_B75 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B75)
        Me.Txt_B99 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B99)
        Me.Txt_109 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_109)
        Me.Txt_110 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_110)
        Me.Txt_B76 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B76)
        Me.Txt_B77 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B77)
        Me.Txt_B78 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B78)
        Me.Txt_B85 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B85)
        Me.Txt_B86 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B86)
        Me.Txt_B87 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B87)
        Me.Txt_B88 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B88)
        Me.Txt_B91 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B91)
        Me.Txt_B79 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B79)
        Me.Txt_B92 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B92)
        Me.Txt_B117 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B117)
        Me.Txt_B93 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B93)
        Me.Txt_B94 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B94)
        Me.Txt_B115 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B115)
        Me.Txt_B116 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B116)
        Me.Txt_B95 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B95)
        Me.Txt_B96 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B96)
        Me.Txt_B97 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B97)
        Me.Txt_B98 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B98)
        Me.Txt_B80 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B80)
        Me.Txt_B100 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B100)
        Me.Txt_B101 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B101)
        Me.Txt_B102 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B102)
        Me.Txt_B103 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B103)
        Me.Txt_B104 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B104)
        Me.Txt_B105 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B105)
        Me.Txt_B106 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B106)
        Me.Txt_B111 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B111)
        Me.Txt_B112 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B112)
        Me.Txt_B113 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B113)
        Me.Txt_B107 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B107)
        Me.Txt_B108 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_B108)
        Me.txt_e22 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e22)
        Me.txt_e23 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e23)
        Me.txt_e24 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e24)
        Me.txt_e25 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e25)
        Me.txt_e26 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e26)
        Me.txt_e27 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e27)
        Me.txt_e18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e18)
        Me.txt_e19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e19)
        Me.txt_e20 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e20)
        Me.txt_e21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e21)
        Me.txt_e47 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e47)
        Me.txt_e28 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e28)
        Me.txt_e29 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e29)
        Me.txt_e30 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e30)
        Me.txt_e31 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e31)
        Me.txt_e45 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e45)
        Me.txt_e89 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e89)
        Me.txt_e88 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e88)
        Me.txt_e32 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e32)
        Me.txt_e49 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e49)
        Me.txt_e33 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e33)
        Me.txt_e50 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e50)
        Me.txt_e53 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_e53)
        Me.wbOKeng = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.wbOKeng)
        Me.txtRowKey14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey14)
        Me.txtColKey4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey4)
        Me.txtRowKey15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey15)
        Me.txtRowKey16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey16)
        Me.txtRowKey19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey19)
        Me.txtRowKey17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey17)
        Me.txtRowKey20 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey20)
        Me.txtRowKey21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey21)
        Me.txtRowKey22 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey22)
        Me.txtColKey5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey5)
        Me.txtRowKey23 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey23)
        Me.txtRowKey24 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey24)
        Me.txtRowKey25 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey25)
        Me.txtRowKey26 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey26)
        Me.txtRowKey27 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey27)
        Me.txtRowKey28 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey28)
        Me.txtRowKey29 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey29)
        Me.txtRowKey30 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey30)
        Me.txtRowKey31 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey31)
        Me.txtRowKey32 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey32)
        Me.txtRowKey33 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey33)
        Me.txtRowKey34 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey34)
        Me.txtRowKey35 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey35)
        Me.txtRowKey36 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey36)
        Me.txtColKey6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey6)
        Me.txtColKey7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey7)
        Me.txtRowKey37 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey37)
        Me.txtColKey8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey8)
        Me.txtRowKey38 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey38)
        Me.txtColKey9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey9)
        Me.txtRowKey39 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey39)
        Me.txtRowKey40 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey40)
        Me.txtColKey10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey10)
        Me.txtColKey11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey11)
        Me.txtColKey12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey12)
        Me.txtRowKey41 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey41)
        Me.txtColKey13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey13)
        Me.txtColKey14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey14)
        Me.txtColKey15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey15)
        Me.txtRowKey1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey1)
        Me.txtColKey16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey16)
        Me.txtColKey17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey17)
        Me.txtColKey18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey18)
        Me.txtColKey19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey19)
        Me.txtColKey20 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey20)
        Me.txtColKey21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey21)
        Me.txtColKey22 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey22)
        Me.txtColKey23 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey23)
        Me.txtRowKey2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey2)
        Me.txtRowKey42 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey42)
        Me.txtRowKey43 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey43)
        Me.txtRowKey44 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey44)
        Me.txtRowKey45 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey45)
        Me.txtRowKey46 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey46)
        Me.txtRowKey3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey3)
        Me.txtColKey1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey1)
        Me.txtRowKey4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey4)
        Me.txtRowKey5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey5)
        Me.txtRowKey6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey6)
        Me.txtRowKey7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey7)
        Me.txtRowKey8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey8)
        Me.txtRowKey9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey9)
        Me.txtRowKey10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey10)
        Me.txtRowKey11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey11)
        Me.txtRowKey12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey12)
        Me.txtRowKey13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey13)
        Me.txtColKey2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey2)
        Me.txtColKey3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtColKey3)
        Me.txtRowKey18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRowKey18)
        Me.TB_4352 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_4352)
        Me.TB_4353 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_4353)
        Me.TB_4354 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_4354)
        Me.TB_4276 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_4276)
        Me.TB_445 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_445)
        Me.TB_410 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_410)
        Me.TB_415 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_415)
        Me.TB_400 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_400)
        Me.TB_405 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_405)
        Me.TB_420 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_420)
        Me.TB_4101 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_4101)
        Me.TB_425 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_425)
        Me.TB_4102 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_4102)
        Me.TB_430 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_430)
        Me.TB_435 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_435)
        Me.TB_440 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_440)
        Me.TB_449 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TB_449)
        PlaceSharePattern()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents txtOtherHolding03_twe As WebControl.WebTextBox
    Friend WithEvents txtOtherHolding04_twe As WebControl.WebTextBox
    Friend WithEvents txtOtherHolding05_twe As WebControl.WebTextBox
    Friend WithEvents txtOtherHolding06_twe As WebControl.WebTextBox
    Friend WithEvents txtOtherHolding07_twe As WebControl.WebTextBox
    Friend WithEvents txtOtherHolding08_twe As WebControl.WebTextBox
    Friend WithEvents txtOtherHolding09_twe As WebControl.WebTextBox
    Friend WithEvents txtOtherHolding10_twe As WebControl.WebTextBox
    Friend WithEvents txtOtherHolding11_twe As WebControl.WebTextBox
    Friend WithEvents txtOtherHolding01_twe As WebControl.WebTextBox
    Friend WithEvents txtOtherHolding02_twe As WebControl.WebTextBox
    Friend WithEvents txtOtherHoldingTotal As WebControl.WebTextBox
    Friend WithEvents txtAssociatesofpromotershareheld_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtOthererelativesofpromotershareheld_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtAnyotherinterestingroup_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtOthersamegroup_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtCentralGovt_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtStateGovt_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtBankFinancialInst_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtInsuranceCompanies_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtForeignInstitutional_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtForeignstockexchanges_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtDirectorRelative_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtSubsidiariesofpromotershareheld_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtNoofsharestakenallothershareholders_CY As WebControl.WebTextBox
    Friend WithEvents txtReconciliationItem02_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtReconciliationItem03_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtReconciliationItem04_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtReconciliationItem05_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtReconciliationItem06_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtReconciliationItem07_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtReconciliationItem08_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtReconciliationItem09_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtReconciliationItem10_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtReconciliationItem11_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtReconciliationItem12_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtReconciliationItem14_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtReconciliationItem01_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtReconciliationofnumberofsharesatbeginningandatthe_CY As WebControl.WebTextBox
    Friend WithEvents txtAssociatesofpromotershareheld_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtOthererelativesofpromotershareheld_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtAnyotherinterestingroup_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtOthersamegroup_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtCentralGovt_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtStateGovt_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtBankFinancialInst_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtInsuranceCompanies_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtForeignInstitutional_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtForeignstockexchanges_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtDirectorRelative_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtSubsidiariesofpromotershareheld_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtNoofsharestakenallothershareholders_PY As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding03_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding04_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding05_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding06_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding07_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding08_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding09_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding10_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding11_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding12_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding01_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtNoofsharesheldbypromoters_PY As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding02_PY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding03_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding04_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding05_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding06_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding07_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding08_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding09_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding10_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding11_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding01_CY_twe As WebControl.WebTextBox
    Friend WithEvents txtNoofsharesheldbypromoters_CY As WebControl.WebTextBox
    Friend WithEvents txtPromoterHolding02_CY_twe As WebControl.WebTextBox
    Friend WithEvents GupTitleMarkedDolTxt As WebControl.WebTextBox
    Friend WithEvents GupTotalSharesOther1Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleBackDolMarTxt As WebControl.WebTextBox
    Friend WithEvents GupTitleTotalClsDate3Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleTotalClsDate1Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleTotalClsDate2Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleSharesListedHC1Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleAbsDolDateCount1Txt As WebControl.WebTextBox
    Friend WithEvents GupTitle2a As WebControl.WebTextBox
    Friend WithEvents GupTitleNoOfHoldingsDollTxt As WebControl.WebTextBox
    Friend WithEvents GupTotalSharesOther2Txt As WebControl.WebTextBox
    Friend WithEvents GupTitle4 As WebControl.WebTextBox
    Friend WithEvents GupTitle1 As WebControl.WebTextBox
    Friend WithEvents GupTitleDivTxt As WebControl.WebTextBox
    Friend WithEvents GupTitleDolTxt As WebControl.WebTextBox
    Friend WithEvents GupTitleBackDolTxt As WebControl.WebTextBox
    Friend WithEvents GupTitlePercTxt As WebControl.WebTextBox
    Friend WithEvents GupTitleAbsDolDateCount2Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleB01Txt As WebControl.WebTextBox
    Friend WithEvents GupHeader1Txt As WebControl.WebTextBox
    Friend WithEvents GupHeader2Txt As WebControl.WebTextBox
    Friend WithEvents GupHeader3Txt As WebControl.WebTextBox
    Friend WithEvents GupTotalSharesB1Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleB02Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleB03Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleB04Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleB05Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleB06Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleB07Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleB08Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleB09Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleB10Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleB11Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleB12Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleB13Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleB14Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleB15Txt As WebControl.WebTextBox
    Friend WithEvents GupTotalSharesB2Txt As WebControl.WebTextBox
    Friend WithEvents GupFromTxt As WebControl.WebTextBox
    Friend WithEvents GupTotalSharesB3Txt As WebControl.WebTextBox
    Friend WithEvents GupToTxt As WebControl.WebTextBox
    Friend WithEvents GupTitleB16Txt As WebControl.WebTextBox
    Friend WithEvents GupTotalSharesB4Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleC1Txt As WebControl.WebTextBox
    Friend WithEvents GupTotalSharesC1Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleC2Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleC3Txt As WebControl.WebTextBox
    Friend WithEvents GupTotalSharesC2Txt As WebControl.WebTextBox
    Friend WithEvents GupTotalSharesC3Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleD1Txt As WebControl.WebTextBox
    Friend WithEvents GupColumnD01Txt As WebControl.WebTextBox
    Friend WithEvents GupColumnD02Txt As WebControl.WebTextBox
    Friend WithEvents GupColumnD03Txt As WebControl.WebTextBox
    Friend WithEvents GupColumnD04Txt As WebControl.WebTextBox
    Friend WithEvents GupColumnD05Txt As WebControl.WebTextBox
    Friend WithEvents GupColumnD06Txt As WebControl.WebTextBox
    Friend WithEvents GupColumnD07Txt As WebControl.WebTextBox
    Friend WithEvents GupTotalListedHkTxt As WebControl.WebTextBox
    Friend WithEvents GupColumnD08Txt As WebControl.WebTextBox
    Friend WithEvents GupColumnD09Txt As WebControl.WebTextBox
    Friend WithEvents GupColumnD10Txt As WebControl.WebTextBox
    Friend WithEvents GupColumnD11Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleD2Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleD3Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleD4Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleD5Txt As WebControl.WebTextBox
    Friend WithEvents GupTitleD6Txt As WebControl.WebTextBox
    Friend WithEvents GupTotalSharesHkTxt As WebControl.WebTextBox
    Friend WithEvents lbl_ShareRow09 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareCol4 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow11 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow13 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow12 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow14 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow17 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow15 As System.Windows.Forms.Label
    Friend WithEvents lbl_Info1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Info2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Info3 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareCol5 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow18 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow19 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow20 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow21 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow22 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow23 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow24 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow25 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow26 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow27 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow28 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow29 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow30 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow31 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareCol6 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareCol7 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow32 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareCol8 As System.Windows.Forms.Label
    Friend WithEvents txt_CY_Director_Male_Name As WebControl.WebTextBox
    Friend WithEvents lbl_HoldRow1 As System.Windows.Forms.Label
    Friend WithEvents lbl_HoldCol1 As System.Windows.Forms.Label
    Friend WithEvents lbl_HoldRow2 As System.Windows.Forms.Label
    Friend WithEvents lbl_HoldRow3 As System.Windows.Forms.Label
    Friend WithEvents lbl_HoldCol2 As System.Windows.Forms.Label
    Friend WithEvents txt_PY_Director_Female As WebControl.WebTextBox
    Friend WithEvents lbl_HoldCol3 As System.Windows.Forms.Label
    Friend WithEvents lbl_HoldCol4 As System.Windows.Forms.Label
    Friend WithEvents lbl_ChangeRow1 As System.Windows.Forms.Label
    Friend WithEvents lbl_ChangeCol01 As System.Windows.Forms.Label
    Friend WithEvents lbl_ChangeCol02 As System.Windows.Forms.Label
    Friend WithEvents lbl_ChangeCol03 As System.Windows.Forms.Label
    Friend WithEvents lbl_ChangeCol04 As System.Windows.Forms.Label
    Friend WithEvents lbl_ChangeCol05 As System.Windows.Forms.Label
    Friend WithEvents lbl_ChangeCol06 As System.Windows.Forms.Label
    Friend WithEvents lbl_ChangeCol07 As System.Windows.Forms.Label
    Friend WithEvents lbl_ChangeCol08 As System.Windows.Forms.Label
    Friend WithEvents lbl_ChangeCol09 As System.Windows.Forms.Label
    Friend WithEvents lbl_ChangeCol10 As System.Windows.Forms.Label
    Friend WithEvents lbl_ChangeCol11 As System.Windows.Forms.Label
    Friend WithEvents lbl_ChangeRow2 As System.Windows.Forms.Label
    Friend WithEvents lbl_ChangeRow3 As System.Windows.Forms.Label
    Friend WithEvents lbl_ChangeRow4 As System.Windows.Forms.Label
    Friend WithEvents txt_CY_Common_Stock_Nominal_Value As WebControl.WebTextBox
    Friend WithEvents txt_On_Demand_Form As WebControl.WebTextBox
    Friend WithEvents lbl_ChangeRow5 As System.Windows.Forms.Label
    Friend WithEvents txt_OCL_Business_Name As WebControl.WebTextBox
    Friend WithEvents lbl_ChangeRow6 As System.Windows.Forms.Label
    Friend WithEvents txt_PY_Common_Stock_Nominal_Value As WebControl.WebTextBox
    Friend WithEvents lbl_ShareRow04 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow05 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow06 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow07 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow08 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow10 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareCol2 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareCol3 As System.Windows.Forms.Label
    Friend WithEvents lbl_ShareRow16 As System.Windows.Forms.Label
    Friend WithEvents TB_ROC_PromoterNS1_Previous_FirmLLP As WebControl.WebTextBox
    Friend WithEvents TB_ROC_PromoterNS1_Previous_Others1 As WebControl.WebTextBox
    Friend WithEvents TB_ROC_PromoterNS1_Previous_Subsidiary As WebControl.WebTextBox
    Friend WithEvents TB_ROC_PromoterNS1_Previous_LLP As WebControl.WebTextBox
    Friend WithEvents TB_ROC_PromoterNS1_Previous_IndividualHUF As WebControl.WebTextBox
    Friend WithEvents TB_ROC_PromoterNS1_Previous_InCorpBody As WebControl.WebTextBox
    Friend WithEvents TB_ROC_PromoterNS1_Previous_UnderUniv As WebControl.WebTextBox
    Friend WithEvents TB_ROC_PromoterNS1_Previous_Directors As WebControl.WebTextBox
    Friend WithEvents TB_ROC_PromoterNS1_Previous_ExpPeronCom As WebControl.WebTextBox
    Friend WithEvents TB_ROC_PromoterNS1_Previous_NRIForeign As WebControl.WebTextBox
    Friend WithEvents TB_ROC_PromoterNS1_Previous_NRINonRepat As WebControl.WebTextBox
    Friend WithEvents TB_ROC_PromoterNS1_Previous_BVPs As WebControl.WebTextBox
    Friend WithEvents TB_ROC_PromoterNS1_Previous_Total As WebControl.WebTextBox
    Friend WithEvents TB_CH_SubCommon_TS_Previous_Promoters As WebControl.WebTextBox
    Friend WithEvents TB_CH_Privilege_TotalShareholder_Previous_Subsidiary As WebControl.WebTextBox
    Friend WithEvents TB_CH_Privilege_TotalShareholder_Previous_Others As WebControl.WebTextBox
    Friend WithEvents TB_CH_SubCommon_TS_Previous_Total As WebControl.WebTextBox
    Friend WithEvents __na12871fee210fb8619291eae As WebControl.WebTextBox
    Friend WithEvents __n7a45afc107896daa762b4939 As WebControl.WebTextBox
    Friend WithEvents __na784a056866de4b77e188393 As WebControl.WebTextBox
    Friend WithEvents __n6bd92ceb13f2f8646af0b964 As WebControl.WebTextBox
    Friend WithEvents __nfd43c46a32827174ded67c66 As WebControl.WebTextBox
    Friend WithEvents __nd6eb61185349af5834ca3f40 As WebControl.WebTextBox
    Friend WithEvents __ne3e334b9572c1ffaa6f92aee As WebControl.WebTextBox
    Friend WithEvents __n01570302732b5458e82bf2b3 As WebControl.WebTextBox
    Friend WithEvents __nebf16fe7c400f116de46b932 As WebControl.WebTextBox
    Friend WithEvents __nbe626255b985e345f5d5e023 As WebControl.WebTextBox
    Friend WithEvents __n94b6d7efebcc0a9b91c8b7d4 As WebControl.WebTextBox
    Friend WithEvents __n71e44ad13a62c1ea8c843189 As WebControl.WebTextBox
    Friend WithEvents __n864eaceabbeec03b16ec5ee4 As WebControl.WebTextBox
    Friend WithEvents __n59de9659aa68ef0274f5b310 As WebControl.WebTextBox
    Friend WithEvents __n373f49926f195fbfd091394b As WebControl.WebTextBox
    Friend WithEvents __n1e2eadba7fb98449151906ce As WebControl.WebTextBox
    Friend WithEvents __n3e60aa79a49adc360cb6fd1b As WebControl.WebTextBox
    Friend WithEvents __n128989930f03905ed4506023 As WebControl.WebTextBox
    Friend WithEvents __n6f8fa5feb9d88713c8bae7c3 As WebControl.WebTextBox
    Friend WithEvents __n6d7b54f0ec7443b5090dc85a As WebControl.WebTextBox
    Friend WithEvents __nd7b7af63870551553faf46d2 As WebControl.WebTextBox
    Friend WithEvents __nd8f68e8a6cc3911d489ff301 As WebControl.WebTextBox
    Friend WithEvents __n0473cd25797cf73bdd04c61a As WebControl.WebTextBox
    Friend WithEvents __n817a8eb3e78d86de4f46ae08 As WebControl.WebTextBox
    Friend WithEvents __n216aad30ea7f64d1050f8268 As WebControl.WebTextBox
    Friend WithEvents __ne0c06eba2f471b2fd8b6b4c8 As WebControl.WebTextBox
    Friend WithEvents __nd5ed949ae07bd0a886af07b6 As WebControl.WebTextBox
    Friend WithEvents __n4fa6a745891da8c465f62189 As WebControl.WebTextBox
    Friend WithEvents __ne8822f532ae9349b2b5743c4 As WebControl.WebTextBox
    Friend WithEvents __n51b05cecae8a29507731d305 As WebControl.WebTextBox
    Friend WithEvents __n34a6d9e79e0e668b4d0283fa As WebControl.WebTextBox
    Friend WithEvents __nea46a36dd6711d4b9757a4a3 As WebControl.WebTextBox
    Friend WithEvents __nc1d6126f82e0c9693fa673c4 As WebControl.WebTextBox
    Friend WithEvents __n73907589101a7e8ab83178e7 As WebControl.WebTextBox
    Friend WithEvents __nb80d00ff2021d295c1d7ac48 As WebControl.WebTextBox
    Friend WithEvents __nc2af9027bdd4ca217729bb92 As WebControl.WebTextBox
    Friend WithEvents __nf14d0b72b8bd9edd441c881b As WebControl.WebTextBox
    Friend WithEvents __n7d773ae93d86b415303e01dd As WebControl.WebTextBox
    Friend WithEvents __n31609426297325bdb28c86ab As WebControl.WebTextBox
    Friend WithEvents __n170f7f9197ab92fa15a0a1ab As WebControl.WebTextBox
    Friend WithEvents __ne492ba2583428d98c712a540 As WebControl.WebTextBox
    Friend WithEvents __nc34a0b4e6f1297c63e046fcd As WebControl.WebTextBox
    Friend WithEvents __n372e4987009545e435e6f1e8 As WebControl.WebTextBox
    Friend WithEvents __n13e645db6ab5483ac7a1529f As WebControl.WebTextBox
    Friend WithEvents __n323b730f87b4e7cc0948351a As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total1NoClm As WebControl.WebTextBox
    Friend WithEvents txt_Col2_GrandTotal1 As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total2BP As WebControl.WebTextBox
    Friend WithEvents txt_Col2_GrandTotal2 As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total4NoClm As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total5NoClm As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total6BP As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total7CP As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total8CP As WebControl.WebTextBox
    Friend WithEvents txt_Col2_GrandTotal8 As WebControl.WebTextBox
    Friend WithEvents txt_Col2_Total9CP As WebControl.WebTextBox
    Friend WithEvents txt_Col2_GrandTotal9 As WebControl.WebTextBox
    Friend WithEvents txt_Col2_GrandTotal5HD As WebControl.WebTextBox
    Friend WithEvents txt_Col1_Total3NoClm As WebControl.WebTextBox
    Friend WithEvents txt_Col1_Total4NoClm As WebControl.WebTextBox
    Friend WithEvents txt_Col1_Total1NoClm As WebControl.WebTextBox
    Friend WithEvents txt_Col1_Total2NoClm As WebControl.WebTextBox
    Friend WithEvents txt_Col2_GrandTotal3Total As WebControl.WebTextBox
    Friend WithEvents txt_Col3_GrandTotal1 As WebControl.WebTextBox
    Friend WithEvents txt_Col3_GrandTotal2 As WebControl.WebTextBox
    Friend WithEvents txt_Col1_Total1BP As WebControl.WebTextBox
    Friend WithEvents txt_Col1_Total1CP As WebControl.WebTextBox
    Friend WithEvents txt_Col1_Total1HD As WebControl.WebTextBox
    Friend WithEvents tabAdditionalItems As System.Windows.Forms.TabControl
    Friend WithEvents txtsajprevtot As WebControl.WebTextBox
    Friend WithEvents txtsAJ6S_tot As WebControl.WebTextBox
    Friend WithEvents txtsAJpresa6_tot As WebControl.WebTextBox
    Friend WithEvents txt_441258 As WebControl.WebTextBox
    Friend WithEvents txt_440203 As WebControl.WebTextBox
    Friend WithEvents txt_441259 As WebControl.WebTextBox
    Friend WithEvents txt_440205 As WebControl.WebTextBox
    Friend WithEvents txt_441260 As WebControl.WebTextBox
    Friend WithEvents txt_440207 As WebControl.WebTextBox
    Friend WithEvents txt_441261 As WebControl.WebTextBox
    Friend WithEvents txt_441262 As WebControl.WebTextBox
    Friend WithEvents txt_440211 As WebControl.WebTextBox
    Friend WithEvents txt_441263 As WebControl.WebTextBox
    Friend WithEvents txt_440213 As WebControl.WebTextBox
    Friend WithEvents txt_441264 As WebControl.WebTextBox
    Friend WithEvents txt_440215 As WebControl.WebTextBox
    Friend WithEvents txt_441265 As WebControl.WebTextBox
    Friend WithEvents txt_440217 As WebControl.WebTextBox
    Friend WithEvents txt_441266 As WebControl.WebTextBox
    Friend WithEvents txt_440219 As WebControl.WebTextBox
    Friend WithEvents txt_441267 As WebControl.WebTextBox
    Friend WithEvents txt_440221 As WebControl.WebTextBox
    Friend WithEvents txt_441268 As WebControl.WebTextBox
    Friend WithEvents txt_440223 As WebControl.WebTextBox
    Friend WithEvents txt_441269 As WebControl.WebTextBox
    Friend WithEvents txt_440225 As WebControl.WebTextBox
    Friend WithEvents txt_441270 As WebControl.WebTextBox
    Friend WithEvents txt_440227 As WebControl.WebTextBox
    Friend WithEvents txt_441271 As WebControl.WebTextBox
    Friend WithEvents txt_440229 As WebControl.WebTextBox
    Friend WithEvents txt_441272 As WebControl.WebTextBox
    Friend WithEvents txt_440231 As WebControl.WebTextBox
    Friend WithEvents txt_441273 As WebControl.WebTextBox
    Friend WithEvents txt_440233 As WebControl.WebTextBox
    Friend WithEvents txt_441274 As WebControl.WebTextBox
    Friend WithEvents txt_440235 As WebControl.WebTextBox
    Friend WithEvents txt_441275 As WebControl.WebTextBox
    Friend WithEvents txt_440237 As WebControl.WebTextBox
    Friend WithEvents txt_441276 As WebControl.WebTextBox
    Friend WithEvents txt_441239 As WebControl.WebTextBox
    Friend WithEvents txt_441244 As WebControl.WebTextBox
    Friend WithEvents txt_441249 As WebControl.WebTextBox
    Friend WithEvents txt_441250 As WebControl.WebTextBox
    Friend WithEvents txt_441251 As WebControl.WebTextBox
    Friend WithEvents txt_441252 As WebControl.WebTextBox
    Friend WithEvents txt_441253 As WebControl.WebTextBox
    Friend WithEvents txt_441254 As WebControl.WebTextBox
    Friend WithEvents txt_441255 As WebControl.WebTextBox
    Friend WithEvents txt_441256 As WebControl.WebTextBox
    Friend WithEvents txt_441257 As WebControl.WebTextBox
    Friend WithEvents txt_440183 As WebControl.WebTextBox
    Friend WithEvents txt_440185 As WebControl.WebTextBox
    Friend WithEvents txt_440187 As WebControl.WebTextBox
    Friend WithEvents txt_440189 As WebControl.WebTextBox
    Friend WithEvents txt_440191 As WebControl.WebTextBox
    Friend WithEvents txt_440193 As WebControl.WebTextBox
    Friend WithEvents txt_440195 As WebControl.WebTextBox
    Friend WithEvents txt_440197 As WebControl.WebTextBox
    Friend WithEvents txt_440199 As WebControl.WebTextBox
    Friend WithEvents txt_440201 As WebControl.WebTextBox
    Friend WithEvents txt_sht_trm_intst_cn_dst_hly As WebControl.WebTextBox
    Friend WithEvents txt_sht_trm_intst_cn_dst_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_el_np_2_hly As WebControl.WebTextBox
    Friend WithEvents txt_el_np_2_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_dst_lt_lt_hly As WebControl.WebTextBox
    Friend WithEvents txt_dst_lt_lt_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_dst_ltv_hly As WebControl.WebTextBox
    Friend WithEvents txt_dst_ltv_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_cn_nn_cut_hld_bnng_hly As WebControl.WebTextBox
    Friend WithEvents txt_cn_nn_cut_hld_bnng_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_hdg_dvt_fi As WebControl.WebTextBox
    Friend WithEvents txt_hdg_dvt_fi_pst As WebControl.WebTextBox
    Friend WithEvents txt_asst_hd_nn_hly As WebControl.WebTextBox
    Friend WithEvents txt_asst_hd_nn_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_othr_nn_cr_hly As WebControl.WebTextBox
    Friend WithEvents txt_othr_nn_cr_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_ntl_shrn_nvt_cr_dbt_hly As WebControl.WebTextBox
    Friend WithEvents txt_ntl_shrn_nvt_cr_dbt_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_ntd_ltd_rpy_hly As WebControl.WebTextBox
    Friend WithEvents txt_ntd_ltd_rpy_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_nt_np_hly As WebControl.WebTextBox
    Friend WithEvents txt_nt_np_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_mrrt_of_ltw_lv_emst_hly As WebControl.WebTextBox
    Friend WithEvents txt_mrrt_of_ltw_lv_emst_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_incm_td_hly As WebControl.WebTextBox
    Friend WithEvents txt_incm_td_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_dfd_pn_hly As WebControl.WebTextBox
    Friend WithEvents txt_dfd_pn_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_cn_tst_emst_hyr_hly As WebControl.WebTextBox
    Friend WithEvents txt_cn_tst_emst_hyr_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_sht_frst_cn_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_sht_scnd_cn_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_sht_thrd_cn_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_othr_sht_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_othr_sht_bdy_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_te_pcr_grp_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_ass_cn_hld_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_cn_tst_dpt_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_cn_ast_mnl_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_othr_cn_mnl_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_cn_fch_bnk_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_sht_cn_dut_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_lng_trm_dpt_hly_pst As WebControl.WebTextBox
    Friend WithEvents txt_frst_cn_cnt As WebControl.WebTextBox
    Friend WithEvents txt_scnd_cn_cnt As WebControl.WebTextBox
    Friend WithEvents txt_thrd_cn_cnt As WebControl.WebTextBox
    Friend WithEvents txt_tht_sm As WebControl.WebTextBox
    Friend WithEvents txt_ass_cn_hld_cnt As WebControl.WebTextBox
    Friend WithEvents txt_othr_sht_cnt As WebControl.WebTextBox
    Friend WithEvents txt_othr_sht_bdy_cnt As WebControl.WebTextBox
    Friend WithEvents txt_te_pcr_grp_cnt As WebControl.WebTextBox
    Friend WithEvents txt_cn_fch_bnk_cnt As WebControl.WebTextBox
    Friend WithEvents txt_cn_tst_dpt_cnt As WebControl.WebTextBox
    Friend WithEvents txt_cn_ast_mnl_cnt As WebControl.WebTextBox
    Friend WithEvents txt_othr_cn_mnl_cnt As WebControl.WebTextBox
    Friend WithEvents txt_lyr_lev_ik As WebControl.WebTextBox
    Friend WithEvents txt_lyr_lev_bsc_jyl As WebControl.WebTextBox
    Friend WithEvents txt_grp2_02 As WebControl.WebTextBox
    Friend WithEvents txt_grp2_03 As WebControl.WebTextBox
    Friend WithEvents txt_grp2_sm As WebControl.WebTextBox
    Friend WithEvents txt_grp2_07 As WebControl.WebTextBox
    Friend WithEvents txt_grp2_04 As WebControl.WebTextBox
    Friend WithEvents txt_grp2_05 As WebControl.WebTextBox
    Friend WithEvents txt_grp2_06 As WebControl.WebTextBox
    Friend WithEvents txt_grp2_11 As WebControl.WebTextBox
    Friend WithEvents txt_grp2_08 As WebControl.WebTextBox
    Friend WithEvents txt_grp2_09 As WebControl.WebTextBox
    Friend WithEvents txt_grp2_10 As WebControl.WebTextBox
    Friend WithEvents txt_grp2_13 As WebControl.WebTextBox
    Friend WithEvents txt_grp2_14 As WebControl.WebTextBox
    Friend WithEvents txt_sht_frst_cn_hly As WebControl.WebTextBox
    Friend WithEvents txt_sht_scnd_cn_hly As WebControl.WebTextBox
    Friend WithEvents txt_sht_thrd_cn_hly As WebControl.WebTextBox
    Friend WithEvents txt_othr_sht_hly As WebControl.WebTextBox
    Friend WithEvents txt_othr_sht_bdy_hly As WebControl.WebTextBox
    Friend WithEvents txt_te_pcr_grp_hly As WebControl.WebTextBox
    Friend WithEvents txt_ass_cn_hld_hly As WebControl.WebTextBox
    Friend WithEvents txt_cn_tst_dpt_hly As WebControl.WebTextBox
    Friend WithEvents txt_cn_ast_mnl_hly As WebControl.WebTextBox
    Friend WithEvents txt_othr_cn_mnl_hly As WebControl.WebTextBox
    Friend WithEvents txt_cn_fch_bnk_hly As WebControl.WebTextBox
    Friend WithEvents txt_sht_cn_dut_hly As WebControl.WebTextBox
    Friend WithEvents txt_lng_trm_dpt_hly As WebControl.WebTextBox
    Friend WithEvents Txt_B22 As WebControl.WebTextBox
    Friend WithEvents Txt_B23 As WebControl.WebTextBox
    Friend WithEvents Txt_B24 As WebControl.WebTextBox
    Friend WithEvents Txt_B25 As WebControl.WebTextBox
    Friend WithEvents Txt_B26 As WebControl.WebTextBox
    Friend WithEvents Txt_B27 As WebControl.WebTextBox
    Friend WithEvents Txt_B18 As WebControl.WebTextBox
    Friend WithEvents Txt_B19 As WebControl.WebTextBox
    Friend WithEvents Txt_B20 As WebControl.WebTextBox
    Friend WithEvents Txt_B21 As WebControl.WebTextBox
    Friend WithEvents Txt_B114 As WebControl.WebTextBox
    Friend WithEvents Txt_B46 As WebControl.WebTextBox
    Friend WithEvents Txt_B28 As WebControl.WebTextBox
    Friend WithEvents Txt_B47 As WebControl.WebTextBox
    Friend WithEvents Txt_B48 As WebControl.WebTextBox
    Friend WithEvents Txt_B32 As WebControl.WebTextBox
    Friend WithEvents Txt_B49 As WebControl.WebTextBox
    Friend WithEvents Txt_B29 As WebControl.WebTextBox
    Friend WithEvents Txt_B30 As WebControl.WebTextBox
    Friend WithEvents Txt_B31 As WebControl.WebTextBox
    Friend WithEvents Txt_B45 As WebControl.WebTextBox
    Friend WithEvents Txt_B54 As WebControl.WebTextBox
    Friend WithEvents Txt_B50 As WebControl.WebTextBox
    Friend WithEvents Txt_B55 As WebControl.WebTextBox
    Friend WithEvents Txt_B56 As WebControl.WebTextBox
    Friend WithEvents Txt_B57 As WebControl.WebTextBox
    Friend WithEvents Txt_B58 As WebControl.WebTextBox
    Friend WithEvents Txt_B59 As WebControl.WebTextBox
    Friend WithEvents Txt_B60 As WebControl.WebTextBox
    Friend WithEvents Txt_B61 As WebControl.WebTextBox
    Friend WithEvents Txt_B63 As WebControl.WebTextBox
    Friend WithEvents Txt_B64 As WebControl.WebTextBox
    Friend WithEvents Txt_B51 As WebControl.WebTextBox
    Friend WithEvents Txt_B52 As WebControl.WebTextBox
    Friend WithEvents Txt_B53 As WebControl.WebTextBox
    Friend WithEvents Txt_B62 As WebControl.WebTextBox
    Friend WithEvents Txt_B70 As WebControl.WebTextBox
    Friend WithEvents Txt_B65 As WebControl.WebTextBox
    Friend WithEvents Txt_B71 As WebControl.WebTextBox
    Friend WithEvents Txt_B72 As WebControl.WebTextBox
    Friend WithEvents Txt_B81 As WebControl.WebTextBox
    Friend WithEvents Txt_B83 As WebControl.WebTextBox
    Friend WithEvents Txt_B66 As WebControl.WebTextBox
    Friend WithEvents Txt_B67 As WebControl.WebTextBox
    Friend WithEvents Txt_B68 As WebControl.WebTextBox
    Friend WithEvents Txt_B69 As WebControl.WebTextBox
    Friend WithEvents Txt_B89 As WebControl.WebTextBox
    Friend WithEvents Txt_B84 As WebControl.WebTextBox
    Friend WithEvents Txt_B90 As WebControl.WebTextBox
    Friend WithEvents Txt_B73 As WebControl.WebTextBox
    Friend WithEvents Txt_B74 As WebControl.WebTextBox
    Friend WithEvents Txt_B75 As WebControl.WebTextBox
    Friend WithEvents Txt_B99 As WebControl.WebTextBox
    Friend WithEvents Txt_109 As WebControl.WebTextBox
    Friend WithEvents Txt_110 As WebControl.WebTextBox
    Friend WithEvents Txt_B76 As WebControl.WebTextBox
    Friend WithEvents Txt_B77 As WebControl.WebTextBox
    Friend WithEvents Txt_B78 As WebControl.WebTextBox
    Friend WithEvents Txt_B85 As WebControl.WebTextBox
    Friend WithEvents Txt_B86 As WebControl.WebTextBox
    Friend WithEvents Txt_B87 As WebControl.WebTextBox
    Friend WithEvents Txt_B88 As WebControl.WebTextBox
    Friend WithEvents Txt_B91 As WebControl.WebTextBox
    Friend WithEvents Txt_B79 As WebControl.WebTextBox
    Friend WithEvents Txt_B92 As WebControl.WebTextBox
    Friend WithEvents Txt_B117 As WebControl.WebTextBox
    Friend WithEvents Txt_B93 As WebControl.WebTextBox
    Friend WithEvents Txt_B94 As WebControl.WebTextBox
    Friend WithEvents Txt_B115 As WebControl.WebTextBox
    Friend WithEvents Txt_B116 As WebControl.WebTextBox
    Friend WithEvents Txt_B95 As WebControl.WebTextBox
    Friend WithEvents Txt_B96 As WebControl.WebTextBox
    Friend WithEvents Txt_B97 As WebControl.WebTextBox
    Friend WithEvents Txt_B98 As WebControl.WebTextBox
    Friend WithEvents Txt_B80 As WebControl.WebTextBox
    Friend WithEvents Txt_B100 As WebControl.WebTextBox
    Friend WithEvents Txt_B101 As WebControl.WebTextBox
    Friend WithEvents Txt_B102 As WebControl.WebTextBox
    Friend WithEvents Txt_B103 As WebControl.WebTextBox
    Friend WithEvents Txt_B104 As WebControl.WebTextBox
    Friend WithEvents Txt_B105 As WebControl.WebTextBox
    Friend WithEvents Txt_B106 As WebControl.WebTextBox
    Friend WithEvents Txt_B111 As WebControl.WebTextBox
    Friend WithEvents Txt_B112 As WebControl.WebTextBox
    Friend WithEvents Txt_B113 As WebControl.WebTextBox
    Friend WithEvents Txt_B107 As WebControl.WebTextBox
    Friend WithEvents Txt_B108 As WebControl.WebTextBox
    Friend WithEvents txt_e22 As WebControl.WebTextBox
    Friend WithEvents txt_e23 As WebControl.WebTextBox
    Friend WithEvents txt_e24 As WebControl.WebTextBox
    Friend WithEvents txt_e25 As WebControl.WebTextBox
    Friend WithEvents txt_e26 As WebControl.WebTextBox
    Friend WithEvents txt_e27 As WebControl.WebTextBox
    Friend WithEvents txt_e18 As WebControl.WebTextBox
    Friend WithEvents txt_e19 As WebControl.WebTextBox
    Friend WithEvents txt_e20 As WebControl.WebTextBox
    Friend WithEvents txt_e21 As WebControl.WebTextBox
    Friend WithEvents txt_e47 As WebControl.WebTextBox
    Friend WithEvents txt_e28 As WebControl.WebTextBox
    Friend WithEvents txt_e29 As WebControl.WebTextBox
    Friend WithEvents txt_e30 As WebControl.WebTextBox
    Friend WithEvents txt_e31 As WebControl.WebTextBox
    Friend WithEvents txt_e45 As WebControl.WebTextBox
    Friend WithEvents txt_e89 As WebControl.WebTextBox
    Friend WithEvents txt_e88 As WebControl.WebTextBox
    Friend WithEvents txt_e32 As WebControl.WebTextBox
    Friend WithEvents txt_e49 As WebControl.WebTextBox
    Friend WithEvents txt_e33 As WebControl.WebTextBox
    Friend WithEvents txt_e50 As WebControl.WebTextBox
    Friend WithEvents txt_e53 As WebControl.WebTextBox
    Friend WithEvents wbOKeng As AxOWC11.AxSpreadsheet
    Friend WithEvents txtRowKey14 As WebControl.WebTextBox
    Friend WithEvents txtColKey4 As WebControl.WebTextBox
    Friend WithEvents txtRowKey15 As WebControl.WebTextBox
    Friend WithEvents txtRowKey16 As WebControl.WebTextBox
    Friend WithEvents txtRowKey19 As WebControl.WebTextBox
    Friend WithEvents txtRowKey17 As WebControl.WebTextBox
    Friend WithEvents txtRowKey20 As WebControl.WebTextBox
    Friend WithEvents txtRowKey21 As WebControl.WebTextBox
    Friend WithEvents txtRowKey22 As WebControl.WebTextBox
    Friend WithEvents txtColKey5 As WebControl.WebTextBox
    Friend WithEvents txtRowKey23 As WebControl.WebTextBox
    Friend WithEvents txtRowKey24 As WebControl.WebTextBox
    Friend WithEvents txtRowKey25 As WebControl.WebTextBox
    Friend WithEvents txtRowKey26 As WebControl.WebTextBox
    Friend WithEvents txtRowKey27 As WebControl.WebTextBox
    Friend WithEvents txtRowKey28 As WebControl.WebTextBox
    Friend WithEvents txtRowKey29 As WebControl.WebTextBox
    Friend WithEvents txtRowKey30 As WebControl.WebTextBox
    Friend WithEvents txtRowKey31 As WebControl.WebTextBox
    Friend WithEvents txtRowKey32 As WebControl.WebTextBox
    Friend WithEvents txtRowKey33 As WebControl.WebTextBox
    Friend WithEvents txtRowKey34 As WebControl.WebTextBox
    Friend WithEvents txtRowKey35 As WebControl.WebTextBox
    Friend WithEvents txtRowKey36 As WebControl.WebTextBox
    Friend WithEvents txtColKey6 As WebControl.WebTextBox
    Friend WithEvents txtColKey7 As WebControl.WebTextBox
    Friend WithEvents txtRowKey37 As WebControl.WebTextBox
    Friend WithEvents txtColKey8 As WebControl.WebTextBox
    Friend WithEvents txtRowKey38 As WebControl.WebTextBox
    Friend WithEvents txtColKey9 As WebControl.WebTextBox
    Friend WithEvents txtRowKey39 As WebControl.WebTextBox
    Friend WithEvents txtRowKey40 As WebControl.WebTextBox
    Friend WithEvents txtColKey10 As WebControl.WebTextBox
    Friend WithEvents txtColKey11 As WebControl.WebTextBox
    Friend WithEvents txtColKey12 As WebControl.WebTextBox
    Friend WithEvents txtRowKey41 As WebControl.WebTextBox
    Friend WithEvents txtColKey13 As WebControl.WebTextBox
    Friend WithEvents txtColKey14 As WebControl.WebTextBox
    Friend WithEvents txtColKey15 As WebControl.WebTextBox
    Friend WithEvents txtRowKey1 As WebControl.WebTextBox
    Friend WithEvents txtColKey16 As WebControl.WebTextBox
    Friend WithEvents txtColKey17 As WebControl.WebTextBox
    Friend WithEvents txtColKey18 As WebControl.WebTextBox
    Friend WithEvents txtColKey19 As WebControl.WebTextBox
    Friend WithEvents txtColKey20 As WebControl.WebTextBox
    Friend WithEvents txtColKey21 As WebControl.WebTextBox
    Friend WithEvents txtColKey22 As WebControl.WebTextBox
    Friend WithEvents txtColKey23 As WebControl.WebTextBox
    Friend WithEvents txtRowKey2 As WebControl.WebTextBox
    Friend WithEvents txtRowKey42 As WebControl.WebTextBox
    Friend WithEvents txtRowKey43 As WebControl.WebTextBox
    Friend WithEvents txtRowKey44 As WebControl.WebTextBox
    Friend WithEvents txtRowKey45 As WebControl.WebTextBox
    Friend WithEvents txtRowKey46 As WebControl.WebTextBox
    Friend WithEvents txtRowKey3 As WebControl.WebTextBox
    Friend WithEvents txtColKey1 As WebControl.WebTextBox
    Friend WithEvents txtRowKey4 As WebControl.WebTextBox
    Friend WithEvents txtRowKey5 As WebControl.WebTextBox
    Friend WithEvents txtRowKey6 As WebControl.WebTextBox
    Friend WithEvents txtRowKey7 As WebControl.WebTextBox
    Friend WithEvents txtRowKey8 As WebControl.WebTextBox
    Friend WithEvents txtRowKey9 As WebControl.WebTextBox
    Friend WithEvents txtRowKey10 As WebControl.WebTextBox
    Friend WithEvents txtRowKey11 As WebControl.WebTextBox
    Friend WithEvents txtRowKey12 As WebControl.WebTextBox
    Friend WithEvents txtRowKey13 As WebControl.WebTextBox
    Friend WithEvents txtColKey2 As WebControl.WebTextBox
    Friend WithEvents txtColKey3 As WebControl.WebTextBox
    Friend WithEvents txtRowKey18 As WebControl.WebTextBox
    Friend WithEvents TB_4352 As WebControl.WebTextBox
    Friend WithEvents TB_4353 As WebControl.WebTextBox
    Friend WithEvents TB_4354 As WebControl.WebTextBox
    Friend WithEvents TB_4276 As WebControl.WebTextBox
    Friend WithEvents TB_445 As WebControl.WebTextBox
    Friend WithEvents TB_410 As WebControl.WebTextBox
    Friend WithEvents TB_415 As WebControl.WebTextBox
    Friend WithEvents TB_400 As WebControl.WebTextBox
    Friend WithEvents TB_405 As WebControl.WebTextBox
    Friend WithEvents TB_420 As WebControl.WebTextBox
    Friend WithEvents TB_4101 As WebControl.WebTextBox
    Friend WithEvents TB_425 As WebControl.WebTextBox
    Friend WithEvents TB_4102 As WebControl.WebTextBox
    Friend WithEvents TB_430 As WebControl.WebTextBox
    Friend WithEvents TB_435 As WebControl.WebTextBox
    Friend WithEvents TB_440 As WebControl.WebTextBox
    Friend WithEvents TB_449 As WebControl.WebTextBox
End Class
