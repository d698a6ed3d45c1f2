Partial Class frm_FinancialParameNew
    Inherits System.Windows.Forms.Form

    Friend WithEvents __nab34c342b3b99152861b162b As WebControl.WebTextBox
    Friend WithEvents __n6d2bae4fd9f6892ec95bdbc8 As System.Windows.Forms.Label
    Friend WithEvents __n05565904fe65aa6c49626e54 As System.Windows.Forms.Label
    Friend WithEvents __naa885d1d2fc9879a4af1d726 As System.Windows.Forms.Label
    Friend WithEvents __na7f9045547466ec8dd4ae6db As System.Windows.Forms.Label
    Friend WithEvents __n2aebe12132ddb192f4a5160f As System.Windows.Forms.Label
    Friend WithEvents __n14c85afd45ee6028313acea4 As System.Windows.Forms.Label
    Friend WithEvents __nc3cc23dd4a7202e19f344b6a As System.Windows.Forms.Label
    Friend WithEvents __n330f727f4b59150983aa6292 As System.Windows.Forms.Label
    Friend WithEvents __n91f2c23bfd965fd6fbf8c7b3 As System.Windows.Forms.Label
    Friend WithEvents __n65d0cdc55364cc2d9439ebcf As System.Windows.Forms.Label
    Friend WithEvents __n2d8a2f07b3508ed650e91220 As System.Windows.Forms.Label
    Friend WithEvents __n9c85ae29c8bdc4831e0bebe9 As System.Windows.Forms.Label
    Friend WithEvents __nabaf3907d9d8ae0f0abff3e5 As System.Windows.Forms.Label
    Friend WithEvents __n60f36778672960a29dea1793 As System.Windows.Forms.Label
    Friend WithEvents __n92eba72bd612cf1d4846597b As System.Windows.Forms.Label
    Friend WithEvents __n9429193a40303966886d9f1d As System.Windows.Forms.Label
    Friend WithEvents __n7f5465b4bea12e7c94f8ff2e As System.Windows.Forms.Label
    Friend WithEvents __na5d1bfc41f7c667e3904d7c6 As System.Windows.Forms.Label
    Friend WithEvents __na7c8b8d447cd4c99415c906a As System.Windows.Forms.Label
    Friend WithEvents __n1d862ab0c2c6246bdfa5a7e5 As System.Windows.Forms.Label
    Friend WithEvents __n97593e9d571686f39790eeee As System.Windows.Forms.Label
    Friend WithEvents __ncde0a477c1bd5d1169068fae As System.Windows.Forms.Label
    Friend WithEvents __nbc5959f43bc6e47175374b67 As System.Windows.Forms.Label
    Friend WithEvents __n167fa3bd837a7c1db48f1fdd As System.Windows.Forms.Label
    Friend WithEvents __n67df21b268fabeed13b2f2e4 As System.Windows.Forms.Label
    Friend WithEvents __n2fa1b377bf67309f65e5e7bc As System.Windows.Forms.Label
    Friend WithEvents __n4a35ad75f928b2364bae7003 As System.Windows.Forms.Label
    Friend WithEvents __n678feb3f747a2d2f550e9442 As System.Windows.Forms.Label
    Friend WithEvents __nfbc5bc32805d29f815000497 As System.Windows.Forms.Label
    Friend WithEvents __n9fb9d223021739797a567e44 As System.Windows.Forms.Label
    Friend WithEvents __nd41ab920863795a707bd1797 As System.Windows.Forms.Label
    Friend WithEvents __n7991e5727f4e5f4d6d8e679e As System.Windows.Forms.Label
    Friend WithEvents __n6cd1a1a840a03e7e590161f9 As System.Windows.Forms.Label
    Friend WithEvents __n6c166939bbd94a6b63f83d11 As System.Windows.Forms.Label
    Friend WithEvents __nd10c8375d0a88efd1bb0fa1a As System.Windows.Forms.Label
    Friend WithEvents __ncc3b39181a7b3677e834cc35 As System.Windows.Forms.Label
    Friend WithEvents __n5ed9f33e4b004682e03bed14 As System.Windows.Forms.Label
    Friend WithEvents __nbe6554d953b60391e44550af As System.Windows.Forms.Label
    Friend WithEvents __nd388221116240aed3ee378a5 As System.Windows.Forms.Label
    Friend WithEvents __n8cbe9b40a9caad8751f0d148 As System.Windows.Forms.Label
    Friend WithEvents __n7ca19a2994e0f667ba5e504e As System.Windows.Forms.Label
    Friend WithEvents __n2ecc640698d4b261e06ed01d As System.Windows.Forms.Label
    Friend WithEvents __nee3747da99ef96634d147b4b As System.Windows.Forms.Label
    Friend WithEvents __nce175b867a1e88f9a5799858 As System.Windows.Forms.Label
    Friend WithEvents __n39d286a801db89a2f9790778 As System.Windows.Forms.Label
    Friend WithEvents __n5afca95c7d5190420fa373fe As System.Windows.Forms.Label
    Friend WithEvents __n56b0b5c83946730ecf5ab1ec As System.Windows.Forms.Label
    Friend WithEvents __n1d2e36c0b4cdd850e7b387b3 As System.Windows.Forms.Label
    Friend WithEvents __nca48add3f02da5be26aadd79 As System.Windows.Forms.Label
    Friend WithEvents __n0dcf836e8c7001d0faf4a4b2 As System.Windows.Forms.Label
    Friend WithEvents __ned84881810218c8698a054fd As System.Windows.Forms.Label
    Friend WithEvents __nfd43c46a32827174ded67c66 As System.Windows.Forms.Label
    Friend WithEvents __nb03d131b284ae9559b9c9434 As System.Windows.Forms.Label
    Friend WithEvents __n86cf384458ee22739ac999ee As System.Windows.Forms.Label
    Friend WithEvents __n44602a999abbebedf7de0ae1 As System.Windows.Forms.Label
    Friend WithEvents __ne4c4dc8820db4972223043f6 As System.Windows.Forms.Label
    Friend WithEvents __n9385514d971afeefb74d9e1a As System.Windows.Forms.Label
    Friend WithEvents __n4c989e7b0bdd8d9c81d6e18d As System.Windows.Forms.Label
    Friend WithEvents __nc42522128b49193de8cd45d8 As System.Windows.Forms.Label
    Friend WithEvents __n53bd9133146631a2a2a89188 As System.Windows.Forms.Label
    Friend WithEvents __n0b2971bb3cda0c3dbef0deb1 As System.Windows.Forms.Label
    Friend WithEvents __n047da525b8931691a621d885 As System.Windows.Forms.Label
    Friend WithEvents __n1b660866f12d0bbf96a8dbde As System.Windows.Forms.Label
    Friend WithEvents __n7306c1520838bd3b312946c6 As System.Windows.Forms.Label
    Friend WithEvents __nf700d2c90e33a34b079f7004 As System.Windows.Forms.Label
    Friend WithEvents __n47f844a39ac23142445523cb As System.Windows.Forms.Label
    Friend WithEvents __n218dce40be32f613cff79013 As System.Windows.Forms.Label
    Friend WithEvents __n49958ca2e72a5dc877c0fa9f As System.Windows.Forms.Label
    Friend WithEvents __n453c5964ad7110b8e05e51d3 As System.Windows.Forms.Label
    Friend WithEvents __na8e774a529ecac8cd402f402 As System.Windows.Forms.Label
    Friend WithEvents __n83cc0c779806c41457a9e876 As System.Windows.Forms.Label
    Friend WithEvents __ncf13d96a83a46484f881f389 As System.Windows.Forms.Label
    Friend WithEvents __n2e02f7288d8ba05c1d03e7f5 As System.Windows.Forms.Label
    Friend WithEvents __n37bb3b15f28a17babc239305 As System.Windows.Forms.Label
    Friend WithEvents __n9b0d9ea2b13953454052944b As System.Windows.Forms.Label
    Friend WithEvents __n131cb2a662cfa434ccfd981f As System.Windows.Forms.Label
    Friend WithEvents __nf67213595624d183689a4109 As System.Windows.Forms.Label
    Friend WithEvents __n21086af928fd00908a011094 As System.Windows.Forms.Label
    Friend WithEvents __n8d5e7ecfce08e1f05caf21a2 As System.Windows.Forms.Label
    Friend WithEvents __n7a4f21b2c6b9c69afb76b227 As System.Windows.Forms.Label
    Friend WithEvents __n67399f7b7b578ddfb367d6e7 As System.Windows.Forms.Label
    Friend WithEvents __n97eafe52c20479ce5d2e4479 As System.Windows.Forms.Label
    Friend WithEvents __n27e585329a694b76ebd58676 As System.Windows.Forms.Label
    Friend WithEvents __n3c71c1a61228bd976f7a3e0f As System.Windows.Forms.Label
    Friend WithEvents __nba2aef4e8af127c8f0356848 As System.Windows.Forms.Label
    Friend WithEvents __n0d8956e2d0bb1d75564b4539 As System.Windows.Forms.Label
    Friend WithEvents __nca6c6588fa01171b20074034 As System.ComponentModel.BackgroundWorker
    Friend WithEvents __nce43ee4403938454977cd110 As System.Windows.Forms.Label
    Friend WithEvents __n48986d85f8c0a0601ef7c44a As System.Windows.Forms.Label
    Friend WithEvents __naf6e7a8f6997348343d9e0e7 As System.Windows.Forms.Label
    Friend WithEvents __na37473f76d4814e67eb34285 As System.Windows.Forms.Label
    Friend WithEvents __n4e399d0536e9eb556ea05e7c As System.Windows.Forms.Label
    Friend WithEvents __nc7b99f1c681eaad2096f54c0 As System.Windows.Forms.Label
    Friend WithEvents __nc3aefc14ee1131201d705d4d As System.Windows.Forms.Label
    Friend WithEvents __ncbc2e44043c8b5adad4fc1a9 As System.Windows.Forms.Label
    Friend WithEvents __n3b1b07a15d2ef91320f5ba77 As System.Windows.Forms.Button
    Friend WithEvents __n52b8ce9529783f5de541b487 As System.Windows.Forms.Label
    Friend WithEvents __n3e6b344042971bc7334681df As System.Windows.Forms.Label
    Friend WithEvents __n3e8bc906d747a3ebcfcef434 As WebControl.WebTextBox
    Friend WithEvents __n52ea4c3bb569c1f05997042a As System.Windows.Forms.Label
    Friend WithEvents __n320e5e302b7c4c1bca978524 As System.Windows.Forms.Button
    Friend WithEvents __nf54b6bd467e5893e66a69e5e As System.Windows.Forms.Button
    Friend WithEvents __nd68f7bf845d67f3870c38017 As System.Windows.Forms.Label
    Friend WithEvents ok_button As System.Windows.Forms.Button
    Friend WithEvents bgw_FinancialParameterNew As System.ComponentModel.BackgroundWorker
    Friend WithEvents bt_next As System.Windows.Forms.Button
    Friend WithEvents rb_con_issue_biz As System.Windows.Forms.RadioButton
    Friend WithEvents bt_refresh As System.Windows.Forms.Button
    Friend WithEvents bt_back As System.Windows.Forms.Button
    Friend WithEvents btn_Show As System.Windows.Forms.Button
    Friend WithEvents btn_check As System.Windows.Forms.Button
    Friend WithEvents rd_lastyear_F As System.Windows.Forms.CheckBox
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.__nab34c342b3b99152861b162b = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nab34c342b3b99152861b162b)
        Me.__n6d2bae4fd9f6892ec95bdbc8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n6d2bae4fd9f6892ec95bdbc8)
        Me.__n05565904fe65aa6c49626e54 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n05565904fe65aa6c49626e54)
        Me.__naa885d1d2fc9879a4af1d726 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__naa885d1d2fc9879a4af1d726)
        Me.__na7f9045547466ec8dd4ae6db = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__na7f9045547466ec8dd4ae6db)
        Me.__n2aebe12132ddb192f4a5160f = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n2aebe12132ddb192f4a5160f)
        Me.__n14c85afd45ee6028313acea4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n14c85afd45ee6028313acea4)
        Me.__nc3cc23dd4a7202e19f344b6a = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nc3cc23dd4a7202e19f344b6a)
        Me.__n330f727f4b59150983aa6292 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n330f727f4b59150983aa6292)
        Me.__n91f2c23bfd965fd6fbf8c7b3 = New System.Windows.Forms.Label()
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
        Me.__na7c8b8d447cd4c99415c906a = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__na7c8b8d447cd4c99415c906a)
        Me.__n1d862ab0c2c6246bdfa5a7e5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n1d862ab0c2c6246bdfa5a7e5)
        Me.__n97593e9d571686f39790eeee = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n97593e9d571686f39790eeee)
        Me.__ncde0a477c1bd5d1169068fae = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__ncde0a477c1bd5d1169068fae)
        Me.__nbc5959f43bc6e47175374b67 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nbc5959f43bc6e47175374b67)
        Me.__n167fa3bd837a7c1db48f1fdd = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n167fa3bd837a7c1db48f1fdd)
        Me.__n67df21b268fabeed13b2f2e4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n67df21b268fabeed13b2f2e4)
        Me.__n2fa1b377bf67309f65e5e7bc = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n2fa1b377bf67309f65e5e7bc)
        Me.__n4a35ad75f928b2364bae7003 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n4a35ad75f928b2364bae7003)
        Me.__n678feb3f747a2d2f550e9442 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n678feb3f747a2d2f550e9442)
        Me.__nfbc5bc32805d29f815000497 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nfbc5bc32805d29f815000497)
        Me.__n9fb9d223021739797a567e44 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n9fb9d223021739797a567e44)
        Me.__nd41ab920863795a707bd1797 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nd41ab920863795a707bd1797)
        Me.__n7991e5727f4e5f4d6d8e679e = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n7991e5727f4e5f4d6d8e679e)
        Me.__n6cd1a1a840a03e7e590161f9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n6cd1a1a840a03e7e590161f9)
        Me.__n6c166939bbd94a6b63f83d11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n6c166939bbd94a6b63f83d11)
        Me.__nd10c8375d0a88efd1bb0fa1a = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nd10c8375d0a88efd1bb0fa1a)
        Me.__ncc3b39181a7b3677e834cc35 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__ncc3b39181a7b3677e834cc35)
        Me.__n5ed9f33e4b004682e03bed14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n5ed9f33e4b004682e03bed14)
        Me.__nbe6554d953b60391e44550af = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nbe6554d953b60391e44550af)
        Me.__nd388221116240aed3ee378a5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nd388221116240aed3ee378a5)
        Me.__n8cbe9b40a9caad8751f0d148 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n8cbe9b40a9caad8751f0d148)
        Me.__n7ca19a2994e0f667ba5e504e = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n7ca19a2994e0f667ba5e504e)
        Me.__n2ecc640698d4b261e06ed01d = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n2ecc640698d4b261e06ed01d)
        Me.__nee3747da99ef96634d147b4b = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nee3747da99ef96634d147b4b)
        Me.__nce175b867a1e88f9a5799858 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nce175b867a1e88f9a5799858)
        Me.__n39d286a801db89a2f9790778 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n39d286a801db89a2f9790778)
        Me.__n5afca95c7d5190420fa373fe = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n5afca95c7d5190420fa373fe)
        Me.__n56b0b5c83946730ecf5ab1ec = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n56b0b5c83946730ecf5ab1ec)
        Me.__n1d2e36c0b4cdd850e7b387b3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n1d2e36c0b4cdd850e7b387b3)
        Me.__nca48add3f02da5be26aadd79 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nca48add3f02da5be26aadd79)
        Me.__n0dcf836e8c7001d0faf4a4b2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n0dcf836e8c7001d0faf4a4b2)
        Me.__ned84881810218c8698a054fd = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__ned84881810218c8698a054fd)
        Me.__nfd43c46a32827174ded67c66 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nfd43c46a32827174ded67c66)
        Me.__nb03d131b284ae9559b9c9434 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nb03d131b284ae9559b9c9434)
        Me.__n86cf384458ee22739ac999ee = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n86cf384458ee22739ac999ee)
        Me.__n44602a999abbebedf7de0ae1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n44602a999abbebedf7de0ae1)
        Me.__ne4c4dc8820db4972223043f6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__ne4c4dc8820db4972223043f6)
        Me.__n9385514d971afeefb74d9e1a = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n9385514d971afeefb74d9e1a)
        Me.__n4c989e7b0bdd8d9c81d6e18d = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n4c989e7b0bdd8d9c81d6e18d)
        Me.__nc42522128b49193de8cd45d8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nc42522128b49193de8cd45d8)
        Me.__n53bd9133146631a2a2a89188 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n53bd9133146631a2a2a89188)
        Me.__n0b2971bb3cda0c3dbef0deb1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n0b2971bb3cda0c3dbef0deb1)
        Me.__n047da525b8931691a621d885 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n047da525b8931691a621d885)
        Me.__n1b660866f12d0bbf96a8dbde = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n1b660866f12d0bbf96a8dbde)
        Me.__n7306c1520838bd3b312946c6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n7306c1520838bd3b312946c6)
        Me.__nf700d2c90e33a34b079f7004 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nf700d2c90e33a34b079f7004)
        Me.__n47f844a39ac23142445523cb = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n47f844a39ac23142445523cb)
        Me.__n218dce40be32f613cff79013 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n218dce40be32f613cff79013)
        Me.__n49958ca2e72a5dc877c0fa9f = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n49958ca2e72a5dc877c0fa9f)
        Me.__n453c5964ad7110b8e05e51d3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n453c5964ad7110b8e05e51d3)
        Me.__na8e774a529ecac8cd402f402 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__na8e774a529ecac8cd402f402)
        Me.__n83cc0c779806c41457a9e876 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n83cc0c779806c41457a9e876)
        Me.__ncf13d96a83a46484f881f389 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__ncf13d96a83a46484f881f389)
        Me.__n2e02f7288d8ba05c1d03e7f5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n2e02f7288d8ba05c1d03e7f5)
        Me.__n37bb3b15f28a17babc239305 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n37bb3b15f28a17babc239305)
        Me.__n9b0d9ea2b13953454052944b = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n9b0d9ea2b13953454052944b)
        Me.__n131cb2a662cfa434ccfd981f = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n131cb2a662cfa434ccfd981f)
        Me.__nf67213595624d183689a4109 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nf67213595624d183689a4109)
        Me.__n21086af928fd00908a011094 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n21086af928fd00908a011094)
        Me.__n8d5e7ecfce08e1f05caf21a2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n8d5e7ecfce08e1f05caf21a2)
        Me.__n7a4f21b2c6b9c69afb76b227 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n7a4f21b2c6b9c69afb76b227)
        Me.__n67399f7b7b578ddfb367d6e7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n67399f7b7b578ddfb367d6e7)
        Me.__n97eafe52c20479ce5d2e4479 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n97eafe52c20479ce5d2e4479)
        Me.__n27e585329a694b76ebd58676 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n27e585329a694b76ebd58676)
        Me.__n3c71c1a61228bd976f7a3e0f = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n3c71c1a61228bd976f7a3e0f)
        Me.__nba2aef4e8af127c8f0356848 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nba2aef4e8af127c8f0356848)
        Me.__n0d8956e2d0bb1d75564b4539 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n0d8956e2d0bb1d75564b4539)
        Me.__nca6c6588fa01171b20074034 = New System.ComponentModel.BackgroundWorker()
        Me.__nce43ee4403938454977cd110 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nce43ee4403938454977cd110)
        Me.__n48986d85f8c0a0601ef7c44a = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n48986d85f8c0a0601ef7c44a)
        Me.__naf6e7a8f6997348343d9e0e7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__naf6e7a8f6997348343d9e0e7)
        Me.__na37473f76d4814e67eb34285 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__na37473f76d4814e67eb34285)
        Me.__n4e399d0536e9eb556ea05e7c = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n4e399d0536e9eb556ea05e7c)
        Me.__nc7b99f1c681eaad2096f54c0 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nc7b99f1c681eaad2096f54c0)
        Me.__nc3aefc14ee1131201d705d4d = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nc3aefc14ee1131201d705d4d)
        Me.__ncbc2e44043c8b5adad4fc1a9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__ncbc2e44043c8b5adad4fc1a9)
        Me.__n3b1b07a15d2ef91320f5ba77 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n3b1b07a15d2ef91320f5ba77)
        Me.__n52b8ce9529783f5de541b487 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n52b8ce9529783f5de541b487)
        Me.__n3e6b344042971bc7334681df = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n3e6b344042971bc7334681df)
        Me.__n3e8bc906d747a3ebcfcef434 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n3e8bc906d747a3ebcfcef434)
        Me.__n52ea4c3bb569c1f05997042a = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n52ea4c3bb569c1f05997042a)
        Me.__n320e5e302b7c4c1bca978524 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n320e5e302b7c4c1bca978524)
        Me.__nf54b6bd467e5893e66a69e5e = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__nf54b6bd467e5893e66a69e5e)
        Me.__nd68f7bf845d67f3870c38017 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nd68f7bf845d67f3870c38017)
        Me.GradientPanel12 = New UIComponents.GradientPanel()
        Me.GradientPanel3 = New UIComponents.GradientPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.TabControl1)
        Me.tabFirst = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label69)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button1)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button2)
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox15)
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label80)
        Me.txt_BLG = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_BLG)
        Me.txt_CDXBRL = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CDXBRL)
        Me.txt_DJE = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DJE)
        Me.txt_DPN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DPN)
        Me.txt_DRT = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DRT)
        Me.txt_DVB = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DVB)
        Me.txt_HA = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_HA)
        Me.txt_HAS = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_HAS)
        Me.txt_BP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_BP)
        Me.txt_BP12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_BP12)
        Me.txt_CACT = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CACT)
        Me.txt_CCDF = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CCDF)
        Me.txt_CCDRE = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CCDRE)
        Me.txt_CD = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CD)
        Me.txt_CEL = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CEL)
        Me.txt_CF = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CF)
        Me.txt_CO = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CO)
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label98)
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label97)
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label96)
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label95)
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label94)
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label93)
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label92)
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label83)
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label82)
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label81)
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label79)
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label76)
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label75)
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label74)
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label73)
        Me.txt_HASH = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_HASH)
        Me.txt_HF = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_HF)
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label89)
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox13)
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label67)
        Me.txt_CCessE = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CCessE)
        Me.txt_IVIP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_IVIP)
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label121)
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label120)
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label119)
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label118)
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label117)
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label116)
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label115)
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label108)
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label107)
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label106)
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label105)
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label104)
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label103)
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label102)
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label101)
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label100)
        Me.txt_SWDMA = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SWDMA)
        Me.txt_SIDB = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SIDB)
        Me.txt_RTE = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_RTE)
        Me.txt_RTYE = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_RTYE)
        Me.txt_Param1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Param1)
        Me.txt_Param2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Param2)
        Me.txt_Param3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Param3)
        Me.txt_Param4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Param4)
        Me.txt_Param5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Param5)
        Me.txt_Param6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Param6)
        Me.txt_Param7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Param7)
        Me.txt_Param8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Param8)
        Me.txt_Param9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Param9)
        Me.txt_Param10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Param10)
        Me.txt_Param11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Param11)
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox17)
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label149)
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label145)
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label156)
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label140)
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label147)
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label134)
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label137)
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label142)
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label151)
        Me.txt_CDLM_In = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CDLM_In)
        Me.txt_CDLM_Out = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CDLM_Out)
        Me.txt_Output3_In = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Output3_In)
        Me.txt_Output2_In = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Output2_In)
        Me.txt_Output1_In = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Output1_In)
        Me.txt_ESTO_Out = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ESTO_Out)
        Me.txt_ESTO_In = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ESTO_In)
        Me.txt_ESTI_Out = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ESTI_Out)
        Me.txt_ESTI_In = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ESTI_In)
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox20)
        Me.rdb_DeleteNo = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rdb_DeleteNo)
        Me.rdb_DeleteYes = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rdb_DeleteYes)
        Me.txt_Delet = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Delet)
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label157)
        Me.lbl_unchangerd = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_unchangerd)
        Me.Txt_unchanged = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_unchanged)
        Me.ok_button = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.ok_button)
        Me.bgw_FinancialParameterNew = New System.ComponentModel.BackgroundWorker()
        Me.bt_next = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.bt_next)
        Me.rb_con_issue_biz = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_con_issue_biz)
        Me.bt_refresh = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.bt_refresh)
        Me.bt_back = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.bt_back)
        Me.btn_Show = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Show)
        Me.btn_check = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_check)
        Me.rd_lastyear_F = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.rd_lastyear_F)
        Me.btn_close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_close)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.btn_confirm = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_confirm)
        Me.rb_not_con_issue_biz = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_not_con_issue_biz)
        Me.ptotalassets_End = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ptotalassets_End)
        Me.tabcon_fparameter = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.tabcon_fparameter)
        Me.ptotalliabilities_End = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ptotalliabilities_End)
        Me.p_orig_sum_liabilities_End = New WebControl.WebTextBox()
        Me.Controls.Add(Me.p_orig_sum_liabilities_End)
        Me.reg23aaa_con_issue_biz = New WebControl.WebTextBox()
        Me.Controls.Add(Me.reg23aaa_con_issue_biz)
        Me.lbl_bs01 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs01)
        Me.lbl_bs02 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs02)
        Me.lbl_bs03 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs03)
        Me.lbl_bs04 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs04)
        Me.lbl_bs05 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs05)
        Me.lbl_bs06 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs06)
        Me.lbl_bs07 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs07)
        Me.lbl_bs08 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs08)
        Me.lbl_bs09 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs09)
        Me.lbl_bs10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs10)
        Me.lbl_bs11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs11)
        Me.lbl_bs12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs12)
        Me.lbl_bs13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs13)
        Me.lbl_bs14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs14)
        Me.lbl_bs15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs15)
        Me.lbl_bs16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs16)
        Me.lbl_bs17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs17)
        Me.lbl_bs18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs18)
        Me.lbl_bs19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs19)
        Me.lbl_bs20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs20)
        Me.lbl_bs21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs21)
        Me.lbl_bs22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs22)
        Me.lbl_bs23 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs23)
        Me.lbl_bs24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs24)
        Me.lbl_bs25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs25)
        Me.lbl_bs26 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs26)
        Me.lbl_bs27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs27)
        Me.lbl_bs28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs28)
        Me.lbl_bs29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs29)
        Me.lbl_bs30 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs30)
        Me.lbl_bs31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs31)
        Me.lbl_bs32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs32)
        Me.lbl_bs33 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs33)
        Me.lbl_bs34 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs34)
        Me.lbl_bs35 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs35)
        Me.lbl_bs36 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs36)
        Me.lbl_bs37 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs37)
        Me.lbl_bs38 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs38)
        Me.lbl_bs39 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs39)
        Me.lbl_bs40 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs40)
        Me.lbl_bs41 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs41)
        Me.lbl_con_issue_biz_remarks = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_con_issue_biz_remarks)
        Me.lbl_con_issue_biz = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_con_issue_biz)
        Me.lbl_bs42 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs42)
        Me.lbl_bs43 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs43)
        Me.lbl_totalassets = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_totalassets)
        Me.lbl_totalliabilities = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_totalliabilities)
        Me.lbl_orig_sum_liabilities = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_orig_sum_liabilities)
        Me.lbl_bs44 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs44)
        Me.lbl_bs45 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bs45)
        Me.rdo_resnew_A = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_resnew_A)
        Me.rdo_resnew_D = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_resnew_D)
        Me.rdo_resnew_B = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_resnew_B)
        Me.rdo_resnew_C = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_resnew_C)
        Me.rd_lastyear_c = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.rd_lastyear_c)
        Me.rd_lastyear_G = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.rd_lastyear_G)
        Me.rd_lastyear_D = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.rd_lastyear_D)
        Me.rd_lastyear_E = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.rd_lastyear_E)
        Me.rdo_afem5 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_afem5)
        Me.rdo_afir5 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_afir5)
        Me.rdo_afem = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_afem)
        Me.rdo_afir = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_afir)
        Me.rdo_afire = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_afire)
        Me.rdo_afirc = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_afirc)
        Me.rdo_afirsh = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_afirsh)
        Me.rdo_RUIwith = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_RUIwith)
        Me.rdo_RUIfwith = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_RUIfwith)
        Me.rdo_RUUwithT = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_RUUwithT)
        Me.rdo_RUUfwithT = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_RUUfwithT)
        Me.rdo_RUIpayin = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_RUIpayin)
        Me.rdo_RUIfpayin = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_RUIfpayin)
        Me.rdo_RUUpayinT = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_RUUpayinT)
        Me.rdo_RUUfpayinT = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_RUUfpayinT)
        Me.rdo_RUIpaite = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_RUIpaite)
        Me.rdo_RUIfpaite = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_RUIfpaite)
        Me.rdo_RUUpaiteT = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_RUUpaiteT)
        Me.rdo_RUUfpaiteT = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_RUUfpaiteT)
        Me.rdo_R105ot = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_R105ot)
        Me.rdo_Rfcurpayt = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_Rfcurpayt)
        Me.rdo_R106nt = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_R106nt)
        Me.rdo_paychopv = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_paychopv)
        Me.rdo_paychopf = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_paychopf)
        Me.rdo_paychopt = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_paychopt)
        Me.rdo_proceedchov = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_proceedchov)
        Me.rdo_proceechopf = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_proceechopf)
        Me.rdo_proceechopt = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_proceechopt)
        Me.rdo_getinover = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_getinover)
        Me.rdo_getinofoer = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_getinofoer)
        Me.rdo_getinoev = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_getinoev)
        Me.rdo_paintollov = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_paintollov)
        Me.rdo_paintollof = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_paintollof)
        Me.rdo_Reclisttermloanf = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_Reclisttermloanf)
        Me.rdolastreclisttermloan = New WebControl.WebTextBox()
        Me.Controls.Add(Me.rdolastreclisttermloan)
        Me.rdo_paintollot = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_paintollot)
        Me.rdo_paydividenv = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_paydividenv)
        Me.rdo_paydividenf = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_paydividenf)
        Me.rdo_paydividenett = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_paydividenett)
        Me.rdo_noncontrolinter = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_noncontrolinter)
        Me.rdo_noncontrolinf = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_noncontrolinf)
        PlaceSavedFields()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents btn_confirm As System.Windows.Forms.Button
    Friend WithEvents rb_not_con_issue_biz As System.Windows.Forms.RadioButton
    Friend WithEvents ptotalassets_End As WebControl.WebTextBox
    Friend WithEvents tabcon_fparameter As System.Windows.Forms.TabControl
    Friend WithEvents ptotalliabilities_End As WebControl.WebTextBox
    Friend WithEvents p_orig_sum_liabilities_End As WebControl.WebTextBox
    Friend WithEvents reg23aaa_con_issue_biz As WebControl.WebTextBox
    Friend WithEvents lbl_bs01 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs02 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs03 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs04 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs05 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs06 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs07 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs08 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs09 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs10 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs11 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs12 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs13 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs14 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs15 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs16 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs17 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs18 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs19 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs20 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs21 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs22 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs23 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs24 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs25 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs26 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs27 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs28 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs29 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs30 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs31 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs32 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs33 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs34 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs35 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs36 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs37 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs38 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs39 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs40 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs41 As System.Windows.Forms.Label
    Friend WithEvents lbl_con_issue_biz_remarks As System.Windows.Forms.Label
    Friend WithEvents lbl_con_issue_biz As System.Windows.Forms.Label
    Friend WithEvents lbl_bs42 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs43 As System.Windows.Forms.Label
    Friend WithEvents lbl_totalassets As System.Windows.Forms.Label
    Friend WithEvents lbl_totalliabilities As System.Windows.Forms.Label
    Friend WithEvents lbl_orig_sum_liabilities As System.Windows.Forms.Label
    Friend WithEvents lbl_bs44 As System.Windows.Forms.Label
    Friend WithEvents lbl_bs45 As System.Windows.Forms.Label
    Friend WithEvents rdo_resnew_A As WebControl.WebRadioButton
    Friend WithEvents rdo_resnew_D As WebControl.WebRadioButton
    Friend WithEvents rdo_resnew_B As WebControl.WebRadioButton
    Friend WithEvents rdo_resnew_C As WebControl.WebRadioButton
    Friend WithEvents rd_lastyear_c As System.Windows.Forms.CheckBox
    Friend WithEvents rd_lastyear_G As System.Windows.Forms.CheckBox
    Friend WithEvents rd_lastyear_D As System.Windows.Forms.CheckBox
    Friend WithEvents rd_lastyear_E As System.Windows.Forms.CheckBox
    Friend WithEvents rdo_afem5 As WebControl.WebRadioButton
    Friend WithEvents rdo_afir5 As WebControl.WebRadioButton
    Friend WithEvents rdo_afem As WebControl.WebRadioButton
    Friend WithEvents rdo_afir As WebControl.WebRadioButton
    Friend WithEvents rdo_afire As WebControl.WebRadioButton
    Friend WithEvents rdo_afirc As WebControl.WebRadioButton
    Friend WithEvents rdo_afirsh As WebControl.WebRadioButton
    Friend WithEvents rdo_RUIwith As WebControl.WebRadioButton
    Friend WithEvents rdo_RUIfwith As WebControl.WebRadioButton
    Friend WithEvents rdo_RUUwithT As WebControl.WebRadioButton
    Friend WithEvents rdo_RUUfwithT As WebControl.WebRadioButton
    Friend WithEvents rdo_RUIpayin As WebControl.WebRadioButton
    Friend WithEvents rdo_RUIfpayin As WebControl.WebRadioButton
    Friend WithEvents rdo_RUUpayinT As WebControl.WebRadioButton
    Friend WithEvents rdo_RUUfpayinT As WebControl.WebRadioButton
    Friend WithEvents rdo_RUIpaite As WebControl.WebRadioButton
    Friend WithEvents rdo_RUIfpaite As WebControl.WebRadioButton
    Friend WithEvents rdo_RUUpaiteT As WebControl.WebRadioButton
    Friend WithEvents rdo_RUUfpaiteT As WebControl.WebRadioButton
    Friend WithEvents rdo_R105ot As WebControl.WebRadioButton
    Friend WithEvents rdo_Rfcurpayt As WebControl.WebRadioButton
    Friend WithEvents rdo_R106nt As WebControl.WebRadioButton
    Friend WithEvents rdo_paychopv As WebControl.WebRadioButton
    Friend WithEvents rdo_paychopf As WebControl.WebRadioButton
    Friend WithEvents rdo_paychopt As WebControl.WebRadioButton
    Friend WithEvents rdo_proceedchov As WebControl.WebRadioButton
    Friend WithEvents rdo_proceechopf As WebControl.WebRadioButton
    Friend WithEvents rdo_proceechopt As WebControl.WebRadioButton
    Friend WithEvents rdo_getinover As WebControl.WebRadioButton
    Friend WithEvents rdo_getinofoer As WebControl.WebRadioButton
    Friend WithEvents rdo_getinoev As WebControl.WebRadioButton
    Friend WithEvents rdo_paintollov As WebControl.WebRadioButton
    Friend WithEvents rdo_paintollof As WebControl.WebRadioButton
    Friend WithEvents rdo_Reclisttermloanf As WebControl.WebRadioButton
    Friend WithEvents rdolastreclisttermloan As WebControl.WebTextBox
    Friend WithEvents rdo_paintollot As WebControl.WebRadioButton
    Friend WithEvents rdo_paydividenv As WebControl.WebRadioButton
    Friend WithEvents rdo_paydividenf As WebControl.WebRadioButton
    Friend WithEvents rdo_paydividenett As WebControl.WebRadioButton
    Friend WithEvents rdo_noncontrolinter As WebControl.WebRadioButton
    Friend WithEvents rdo_noncontrolinf As WebControl.WebRadioButton
End Class
