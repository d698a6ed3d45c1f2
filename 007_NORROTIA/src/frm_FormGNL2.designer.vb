Partial Class frm_FormGNL2
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim CBalloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim CBalloonToolTip3 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_FormGNL2))
        Me.__n4bf5122f344554c53bde2ebb = New UIComponents.GradientPanel()
        Me.__nb4cc09a903fa62a167ff8ad0 = New System.Windows.Forms.Button()
        Me.__n421dd6c30feb9149b349ae67 = New System.Windows.Forms.Label()
        Me.__n58f7b0780592032e4d8602a3 = New System.Windows.Forms.Button()
        Me.__n2b4c342f5433ebe591a1da77 = New System.Windows.Forms.Label()
        Me.__nbeead77994cf573341ec17b5 = New System.Windows.Forms.Label()
        Me.__ndbc1b4c900ffe48d575b5da5 = New System.Windows.Forms.TabControl()
        Me.__n084fed08b978af4d7d196a74 = New System.Windows.Forms.TabPage()
        Me.__n01ba4719c80b6fe911b091a7 = New System.Windows.Forms.GroupBox()
        Me.__nad406961a6518e07ac4e4003 = New WebControl.WebTextBox()
        Me.__ne8546cc76760ca144478fd5a = New System.Windows.Forms.Label()
        Me.__n988af319139bfea146ca2abd = New System.Windows.Forms.Label()
        Me.__nd2b626dae0c97499d0cc2bdc = New System.Windows.Forms.DateTimePicker()
        Me.__n76041893ded822cad95e7825 = New System.Windows.Forms.DateTimePicker()
        Me.__nd26b715881de3752c4e857a1 = New WebControl.WebTextBox()
        Me.__n5c6037e17112ad2502ced33a = New System.Windows.Forms.Label()
        Me.__necabcf9456f655b8133caeb0 = New System.Windows.Forms.Label()
        Me.__na8b1b4fe0930de4baff9b552 = New System.Windows.Forms.Label()
        Me.__n75046585de3d1d05fdf793a3 = New System.Windows.Forms.Label()
        Me.__n57a811f1ed181bb2fd2786c1 = New System.Windows.Forms.Label()
        Me.__ndf5a59a3fc11519aaa5e9566 = New System.Windows.Forms.Label()
        Me.__n4e354948009000152409650b = New System.Windows.Forms.Label()
        Me.__ndffc5883aeb580c84ea339b2 = New WebControl.WebTextBox()
        Me.__nbd4fc42a21f1f860a1030e6e = New System.Windows.Forms.Label()
        Me.__n1f18d650d205d71d934c3646 = New System.Windows.Forms.Label()
        Me.__n77adfc95029e73b173f60e55 = New System.Windows.Forms.Label()
        Me.__nef6cbd2161eaea7943ce8693 = New System.Windows.Forms.GroupBox()
        Me.__n9652595f37edd08c51dfa265 = New WebControl.WebRadioButton()
        Me.__nffe679bb831c95b67dc17819 = New WebControl.WebRadioButton()
        Me.__n36a9e7f1c95b82ffb99743e0 = New WebControl.WebRadioButton()
        Me.__na12871fee210fb8619291eae = New WebControl.WebRadioButton()
        Me.__n50cff72c8e550546d661ec23 = New WebControl.WebRadioButton()
        Me.__nd4ea3fc5537ce615543ea44f = New WebControl.WebRadioButton()
        Me.__nb7586d310e5efb1b7d10a917 = New WebControl.WebRadioButton()
        Me.__n7c2f2290b282a9630f38a244 = New WebControl.WebRadioButton()
        Me.__nf94d7226f46fe9ddfec9f135 = New WebControl.WebRadioButton()
        Me.__n70e34c863b2cd26829ca7eaf = New WebControl.WebRadioButton()
        Me.__n7a53cc5deb60512f3dacacc7 = New WebControl.WebRadioButton()
        Me.__nf9535535516e208e35e9c0e7 = New WebControl.WebRadioButton()
        Me.__n9d1e0e2d9459d06523ad13e2 = New WebControl.WebRadioButton()
        Me.__n4d7b3ef7300acf70c892d832 = New WebControl.WebRadioButton()
        Me.__ndc0e9c3658a1a3ed1ec94274 = New WebControl.WebRadioButton()
        Me.__nc555eab45d08845ae9f10d45 = New WebControl.WebRadioButton()
        Me.__n4a64a107f0cb32536e5bce6c = New WebControl.WebRadioButton()
        Me.__nf299791cddd3d6664f667084 = New System.Windows.Forms.Label()
        Me.__nab897fbdedfa502b2d839b6a = New System.Windows.Forms.Label()
        Me.__ne52d9c508c502347344d8c07 = New System.Windows.Forms.TabPage()
        Me.__ne7cf46a078fed4fafd0b5e3a = New System.Windows.Forms.GroupBox()
        Me.__ne707bb0255363ce4af4d59c8 = New System.Windows.Forms.GroupBox()
        Me.__nf5ced90fd1be73a76a863237 = New System.Windows.Forms.Label()
        Me.__nc8375c97ff4de7ffd388c9d4 = New System.Windows.Forms.Label()
        Me.__n3ff9292ba5f21031dff50cc2 = New System.Windows.Forms.Label()
        Me.__nbd3dd7a61e34584edd374ac1 = New System.Windows.Forms.Label()
        Me.__n332078622e9d44ebffd2e1df = New System.Windows.Forms.Label()
        Me.__n5ef358b2b0d9ec7733f53e68 = New System.Windows.Forms.Label()
        Me.__n14016934aaeb3931346dc771 = New System.Windows.Forms.Label()
        Me.__n690ba5b8a42559f61d848e99 = New WebControl.WebCombo()
        Me.__n3d73c0c831c942c1996ca667 = New System.Windows.Forms.Label()
        Me.__n19d2caac5b173e21e7f0e6a7 = New System.Windows.Forms.DateTimePicker()
        Me.__n907fc8ee5625eb4ce539e155 = New System.Windows.Forms.Label()
        Me.__n873003201bf934ec46e1bb3e = New WebControl.WebTextBox()
        Me.__nf25a3ecbac0116fdbb747757 = New System.Windows.Forms.Label()
        Me.__nae592fea7a46588094901044 = New System.Windows.Forms.DateTimePicker()
        Me.__n0cbe2530826620a35c083d1e = New System.Windows.Forms.Label()
        Me.__n2d37035d29adb13da1bc43a5 = New WebControl.WebTextBox()
        Me.__nf038decc242e73ab95e6a7bc = New System.Windows.Forms.Label()
        Me.__nba3f41a0f9a89d07b7bfb26e = New System.Windows.Forms.Label()
        Me.__nb0dc5c381a7c21a3fa9fdc2b = New System.Windows.Forms.Label()
        Me.__n556fc67dccaa745d4770d698 = New System.Windows.Forms.Label()
        Me.__n742ef2bb209e9ea73760a276 = New System.Windows.Forms.DateTimePicker()
        Me.__ne52a17ac92fe77c8d553d5a4 = New System.Windows.Forms.Label()
        Me.__nffd2b38b328fe2e10d03587f = New WebControl.WebCombo()
        Me.__na8d5dd63fba471ebcb1f3e8f = New System.Windows.Forms.Label()
        Me.__n2d88972e9536ba54deed37db = New System.Windows.Forms.DateTimePicker()
        Me.__nee9040f65c341855e070ff43 = New System.Windows.Forms.DateTimePicker()
        Me.__n8655173af1ec080de2dae0c6 = New System.Windows.Forms.DateTimePicker()
        Me.__n62c5e5f8411632eb7f39af42 = New System.Windows.Forms.Label()
        Me.__n88a570240d07fd1ed883b7b9 = New System.Windows.Forms.Label()
        Me.__n067dba1d4cb3765f24fcd163 = New System.Windows.Forms.Label()
        Me.__n434437dd2e551013d4d24b6c = New System.Windows.Forms.Label()
        Me.__n8d7f7d4d96368539325e532f = New System.Windows.Forms.Label()
        Me.__nbd6e29718aa3b7dd0d1df56c = New System.Windows.Forms.Label()
        Me.__na352b1a99ea9f8e7a2db9014 = New System.Windows.Forms.DateTimePicker()
        Me.__n730cf5cef8fe9097fe1f450c = New System.Windows.Forms.Label()
        Me.__nddc33e37775dda87f02e504e = New System.Windows.Forms.Label()
        Me.__n951a5261ad98036aba4de65a = New System.Windows.Forms.Label()
        Me.__n4a095b18e3bbcbddb68389e0 = New System.Windows.Forms.Label()
        Me.__n34d9ef9208d1b26bc3c7c614 = New WebControl.WebTextBox()
        Me.__n3da5c199770b6698291ece54 = New System.Windows.Forms.Label()
        Me.__nc79b932e1e1da3c0e098e5ad = New System.Windows.Forms.Label()
        Me.__n452ba1ddef80246c48be7690 = New System.Windows.Forms.Label()
        Me.__n68aa2e2ee5dff96e3355e6c7 = New System.Windows.Forms.Label()
        Me.__n83891d7fe85c33e52c8b4e58 = New WebControl.WebCombo()
        Me.__n2f0fd1e89b8de1d57292742e = New System.Windows.Forms.Label()
        Me.__n7cb7c4547cf2653590d7a9ac = New System.Windows.Forms.Label()
        Me.__n8f11b05da785e43e713d0377 = New System.Windows.Forms.Label()
        Me.__ne77b9a9ae9e30b0dbdb6f510 = New System.Windows.Forms.Label()
        Me.__n67586e98fad27da0b9968bc0 = New System.Windows.Forms.Button()
        Me.__nca358758f6d27e6cf4527293 = New System.Windows.Forms.Button()
        Me.__n0ce3940bebf2b22a5d2108ec = New System.ComponentModel.BackgroundWorker()
        Me.__n4bf5122f344554c53bde2ebb.SuspendLayout()
        Me.__ndbc1b4c900ffe48d575b5da5.SuspendLayout()
        Me.__n084fed08b978af4d7d196a74.SuspendLayout()
        Me.__n01ba4719c80b6fe911b091a7.SuspendLayout()
        Me.__nef6cbd2161eaea7943ce8693.SuspendLayout()
        Me.__ne52d9c508c502347344d8c07.SuspendLayout()
        Me.__ne7cf46a078fed4fafd0b5e3a.SuspendLayout()
        Me.__ne707bb0255363ce4af4d59c8.SuspendLayout()
        Me.SuspendLayout()
        '
        Me.__n4bf5122f344554c53bde2ebb.BackColor = System.Drawing.Color.Transparent
        Me.__n4bf5122f344554c53bde2ebb.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.__n4bf5122f344554c53bde2ebb.BorderStyle = CType(A.j.re(131368), System.Windows.Forms.BorderStyle)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__nb4cc09a903fa62a167ff8ad0)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__n421dd6c30feb9149b349ae67)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__n58f7b0780592032e4d8602a3)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__n2b4c342f5433ebe591a1da77)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__nbeead77994cf573341ec17b5)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__ndbc1b4c900ffe48d575b5da5)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__ne77b9a9ae9e30b0dbdb6f510)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__n67586e98fad27da0b9968bc0)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__nca358758f6d27e6cf4527293)
        Me.__n4bf5122f344554c53bde2ebb.CornerType = CType(A.j.re(131372), UIComponents.CornerType)
        Me.__n4bf5122f344554c53bde2ebb.Dock = CType(A.j.re(131376), System.Windows.Forms.DockStyle)
        Me.__n4bf5122f344554c53bde2ebb.Gradient.End = System.Drawing.Color.White
        Me.__n4bf5122f344554c53bde2ebb.Gradient.Start = System.Drawing.Color.Silver
        Me.__n4bf5122f344554c53bde2ebb.GradientMode = CType(A.j.re(131380), System.Drawing.Drawing2D.LinearGradientMode)
        Me.__n4bf5122f344554c53bde2ebb.Location = New System.Drawing.Point(A.j.re(131384), A.j.re(131388))
        Me.__n4bf5122f344554c53bde2ebb.Name = A.k.sj(222243)
        Me.__n4bf5122f344554c53bde2ebb.Size = New System.Drawing.Size(A.j.re(131392), A.j.re(131396))
        Me.__n4bf5122f344554c53bde2ebb.TabIndex = A.j.re(131400)
        '
        Me.__nb4cc09a903fa62a167ff8ad0.BackColor = System.Drawing.Color.Transparent
        Me.__nb4cc09a903fa62a167ff8ad0.Font = HiddenFont(A.k.sj(214836), A.j.aaor(131404), CType(A.j.re(131408), System.Drawing.FontStyle), CType(A.j.re(131412), System.Drawing.GraphicsUnit), CByte(A.j.re(131416)))
        Me.__nb4cc09a903fa62a167ff8ad0.ImageAlign = HiddenAlignment(A.j.re(131420))
        Me.__nb4cc09a903fa62a167ff8ad0.Location = New System.Drawing.Point(A.j.re(131424), A.j.re(131428))
        Me.__nb4cc09a903fa62a167ff8ad0.Name = A.k.sj(222272)
        Me.__nb4cc09a903fa62a167ff8ad0.Size = New System.Drawing.Size(A.j.re(131432), A.j.re(131436))
        Me.__nb4cc09a903fa62a167ff8ad0.TabIndex = A.j.re(131440)
        Me.__nb4cc09a903fa62a167ff8ad0.Text = A.k.sj(222295)
        Me.__nb4cc09a903fa62a167ff8ad0.UseVisualStyleBackColor = A.j.re(131444) <> 0
        '
        Me.__n421dd6c30feb9149b349ae67.AutoSize = A.j.re(131448) <> 0
        Me.__n421dd6c30feb9149b349ae67.Font = HiddenFont(A.k.sj(214097), A.j.aaor(131452), CType(A.j.re(131456), System.Drawing.FontStyle), CType(A.j.re(131460), System.Drawing.GraphicsUnit), CByte(A.j.re(131464)))
        Me.__n421dd6c30feb9149b349ae67.ForeColor = System.Drawing.Color.Maroon
        Me.__n421dd6c30feb9149b349ae67.Location = New System.Drawing.Point(A.j.re(131468), A.j.re(131472))
        Me.__n421dd6c30feb9149b349ae67.Name = A.k.sj(227071)
        Me.__n421dd6c30feb9149b349ae67.Size = New System.Drawing.Size(A.j.re(131476), A.j.re(131480))
        Me.__n421dd6c30feb9149b349ae67.TabIndex = A.j.re(131484)
        Me.__n421dd6c30feb9149b349ae67.Tag = A.k.sj(237709)
        Me.__n421dd6c30feb9149b349ae67.Text = A.k.sj(389492)
        '
        Me.__n58f7b0780592032e4d8602a3.Font = HiddenFont(A.k.sj(214097), A.j.aaor(131488), CType(A.j.re(131492), System.Drawing.FontStyle), CType(A.j.re(131496), System.Drawing.GraphicsUnit), CByte(A.j.re(131500)))
        Me.__n58f7b0780592032e4d8602a3.Image = My.Resources.Report
        Me.__n58f7b0780592032e4d8602a3.ImageAlign = HiddenAlignment(A.j.re(131504))
        Me.__n58f7b0780592032e4d8602a3.Location = New System.Drawing.Point(A.j.re(131508), A.j.re(131512))
        Me.__n58f7b0780592032e4d8602a3.Name = A.k.sj(222328)
        Me.__n58f7b0780592032e4d8602a3.Size = New System.Drawing.Size(A.j.re(131516), A.j.re(131520))
        Me.__n58f7b0780592032e4d8602a3.TabIndex = A.j.re(131524)
        Me.__n58f7b0780592032e4d8602a3.Text = A.k.sj(222359)
        Me.__n58f7b0780592032e4d8602a3.UseVisualStyleBackColor = A.j.re(131528) <> 0
        '
        Me.__n2b4c342f5433ebe591a1da77.AutoSize = A.j.re(131532) <> 0
        Me.__n2b4c342f5433ebe591a1da77.Font = HiddenFont(A.k.sj(214836), A.j.aaor(131536), CType(A.j.re(131540), System.Drawing.FontStyle), CType(A.j.re(131544), System.Drawing.GraphicsUnit), CByte(A.j.re(131548)))
        Me.__n2b4c342f5433ebe591a1da77.ForeColor = System.Drawing.Color.Green
        Me.__n2b4c342f5433ebe591a1da77.Location = New System.Drawing.Point(A.j.re(131552), A.j.re(131556))
        Me.__n2b4c342f5433ebe591a1da77.Margin = New System.Windows.Forms.Padding(A.j.re(131560), A.j.re(131564), A.j.re(131568), A.j.re(131572))
        Me.__n2b4c342f5433ebe591a1da77.Name = A.k.sj(221545)
        Me.__n2b4c342f5433ebe591a1da77.Size = New System.Drawing.Size(A.j.re(131576), A.j.re(131580))
        Me.__n2b4c342f5433ebe591a1da77.TabIndex = A.j.re(131584)
        Me.__n2b4c342f5433ebe591a1da77.Text = A.k.sj(389656)
        Me.__n2b4c342f5433ebe591a1da77.TextAlign = HiddenAlignment(A.j.re(131588))
        '
        Me.__nbeead77994cf573341ec17b5.AutoSize = A.j.re(131592) <> 0
        Me.__nbeead77994cf573341ec17b5.Font = HiddenFont(A.k.sj(214836), A.j.aaor(131596), CType(A.j.re(131600), System.Drawing.FontStyle), CType(A.j.re(131604), System.Drawing.GraphicsUnit), CByte(A.j.re(131608)))
        Me.__nbeead77994cf573341ec17b5.ForeColor = System.Drawing.Color.Green
        Me.__nbeead77994cf573341ec17b5.Location = New System.Drawing.Point(A.j.re(131612), A.j.re(131616))
        Me.__nbeead77994cf573341ec17b5.Margin = New System.Windows.Forms.Padding(A.j.re(131620), A.j.re(131624), A.j.re(131628), A.j.re(131632))
        Me.__nbeead77994cf573341ec17b5.Name = A.k.sj(219122)
        Me.__nbeead77994cf573341ec17b5.Size = New System.Drawing.Size(A.j.re(131636), A.j.re(131640))
        Me.__nbeead77994cf573341ec17b5.TabIndex = A.j.re(131644)
        Me.__nbeead77994cf573341ec17b5.Text = A.k.sj(389685)
        '
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n084fed08b978af4d7d196a74)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__ne52d9c508c502347344d8c07)
        Me.__ndbc1b4c900ffe48d575b5da5.Location = New System.Drawing.Point(A.j.re(131648), A.j.re(131652))
        Me.__ndbc1b4c900ffe48d575b5da5.Name = A.k.sj(222711)
        Me.__ndbc1b4c900ffe48d575b5da5.SelectedIndex = A.j.re(131656)
        Me.__ndbc1b4c900ffe48d575b5da5.Size = New System.Drawing.Size(A.j.re(131660), A.j.re(131664))
        Me.__ndbc1b4c900ffe48d575b5da5.TabIndex = A.j.re(131668)
        '
        Me.__n084fed08b978af4d7d196a74.Controls.Add(Me.__n01ba4719c80b6fe911b091a7)
        Me.__n084fed08b978af4d7d196a74.Location = New System.Drawing.Point(A.j.re(131672), A.j.re(131676))
        Me.__n084fed08b978af4d7d196a74.Name = A.k.sj(222734)
        Me.__n084fed08b978af4d7d196a74.Padding = New System.Windows.Forms.Padding(A.j.re(131680))
        Me.__n084fed08b978af4d7d196a74.Size = New System.Drawing.Size(A.j.re(131684), A.j.re(131688))
        Me.__n084fed08b978af4d7d196a74.TabIndex = A.j.re(131692)
        Me.__n084fed08b978af4d7d196a74.Text = A.k.sj(222751)
        Me.__n084fed08b978af4d7d196a74.UseVisualStyleBackColor = A.j.re(131696) <> 0
        '
        Me.__n01ba4719c80b6fe911b091a7.Controls.Add(Me.__nad406961a6518e07ac4e4003)
        Me.__n01ba4719c80b6fe911b091a7.Controls.Add(Me.__ne8546cc76760ca144478fd5a)
        Me.__n01ba4719c80b6fe911b091a7.Controls.Add(Me.__n988af319139bfea146ca2abd)
        Me.__n01ba4719c80b6fe911b091a7.Controls.Add(Me.__nd2b626dae0c97499d0cc2bdc)
        Me.__n01ba4719c80b6fe911b091a7.Controls.Add(Me.__n76041893ded822cad95e7825)
        Me.__n01ba4719c80b6fe911b091a7.Controls.Add(Me.__nd26b715881de3752c4e857a1)
        Me.__n01ba4719c80b6fe911b091a7.Controls.Add(Me.__n5c6037e17112ad2502ced33a)
        Me.__n01ba4719c80b6fe911b091a7.Controls.Add(Me.__necabcf9456f655b8133caeb0)
        Me.__n01ba4719c80b6fe911b091a7.Controls.Add(Me.__na8b1b4fe0930de4baff9b552)
        Me.__n01ba4719c80b6fe911b091a7.Controls.Add(Me.__n75046585de3d1d05fdf793a3)
        Me.__n01ba4719c80b6fe911b091a7.Controls.Add(Me.__n57a811f1ed181bb2fd2786c1)
        Me.__n01ba4719c80b6fe911b091a7.Controls.Add(Me.__ndf5a59a3fc11519aaa5e9566)
        Me.__n01ba4719c80b6fe911b091a7.Controls.Add(Me.__n4e354948009000152409650b)
        Me.__n01ba4719c80b6fe911b091a7.Controls.Add(Me.__ndffc5883aeb580c84ea339b2)
        Me.__n01ba4719c80b6fe911b091a7.Controls.Add(Me.__nbd4fc42a21f1f860a1030e6e)
        Me.__n01ba4719c80b6fe911b091a7.Controls.Add(Me.__n1f18d650d205d71d934c3646)
        Me.__n01ba4719c80b6fe911b091a7.Controls.Add(Me.__n77adfc95029e73b173f60e55)
        Me.__n01ba4719c80b6fe911b091a7.Controls.Add(Me.__nef6cbd2161eaea7943ce8693)
        Me.__n01ba4719c80b6fe911b091a7.Controls.Add(Me.__nf299791cddd3d6664f667084)
        Me.__n01ba4719c80b6fe911b091a7.Controls.Add(Me.__nab897fbdedfa502b2d839b6a)
        Me.__n01ba4719c80b6fe911b091a7.Location = New System.Drawing.Point(A.j.re(131700), A.j.re(131704))
        Me.__n01ba4719c80b6fe911b091a7.Name = A.k.sj(222762)
        Me.__n01ba4719c80b6fe911b091a7.Size = New System.Drawing.Size(A.j.re(131708), A.j.re(131712))
        Me.__n01ba4719c80b6fe911b091a7.TabIndex = A.j.re(131716)
        Me.__n01ba4719c80b6fe911b091a7.TabStop = A.j.re(131720) <> 0
        '
        Me.__nad406961a6518e07ac4e4003.AutoFormat = CType(A.j.re(131724), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.__nad406961a6518e07ac4e4003.BackColor = System.Drawing.Color.White
        Me.__nad406961a6518e07ac4e4003.Backcolor1 = System.Drawing.Color.White
        Me.__nad406961a6518e07ac4e4003.ConnectToListView = A.j.re(131728) <> 0
        Me.__nad406961a6518e07ac4e4003.CustomInputTypeString = Nothing
        Me.__nad406961a6518e07ac4e4003.EnterColor = System.Drawing.Color.White
        Me.__nad406961a6518e07ac4e4003.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__nad406961a6518e07ac4e4003.EnterForeColor = System.Drawing.Color.Black
        Me.__nad406961a6518e07ac4e4003.ForeColor = System.Drawing.Color.Black
        Me.__nad406961a6518e07ac4e4003.HelpString = ""
        Me.__nad406961a6518e07ac4e4003.InputType = CType(A.j.re(131732), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.__nad406961a6518e07ac4e4003.IsValidated = A.j.re(131736) <> 0
        Me.__nad406961a6518e07ac4e4003.LeaveColor = System.Drawing.Color.White
        Me.__nad406961a6518e07ac4e4003.LeaveFocusColor = System.Drawing.Color.White
        Me.__nad406961a6518e07ac4e4003.LeaveForeColor = System.Drawing.Color.Black
        Me.__nad406961a6518e07ac4e4003.ListView = Nothing
        Me.__nad406961a6518e07ac4e4003.Location = New System.Drawing.Point(A.j.re(131740), A.j.re(131744))
        Me.__nad406961a6518e07ac4e4003.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__nad406961a6518e07ac4e4003.MandatoryField = A.j.re(131748) <> 0
        Me.__nad406961a6518e07ac4e4003.Max = A.j.aaos(131752)
        Me.__nad406961a6518e07ac4e4003.Min = A.j.aaos(131760)
        Me.__nad406961a6518e07ac4e4003.Multiline = A.j.re(131768) <> 0
        Me.__nad406961a6518e07ac4e4003.Name = A.k.sj(389871)
        Me.__nad406961a6518e07ac4e4003.OnEnterBackMoveFocus = A.j.re(131772) <> 0
        Me.__nad406961a6518e07ac4e4003.OnLeftRightMoveFocus = A.j.re(131776) <> 0
        Me.__nad406961a6518e07ac4e4003.Precision = CType(A.j.re(131780), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.__nad406961a6518e07ac4e4003.RegularExpression = Nothing
        Me.__nad406961a6518e07ac4e4003.RegularExpressionErrorMessage = Nothing
        Me.__nad406961a6518e07ac4e4003.SearchColumnIndex = A.j.re(131784)
        Me.__nad406961a6518e07ac4e4003.ShowHelp = A.j.re(131788) <> 0
        Me.__nad406961a6518e07ac4e4003.ShowMessage = A.j.re(131792) <> 0
        Me.__nad406961a6518e07ac4e4003.Size = New System.Drawing.Size(A.j.re(131796), A.j.re(131800))
        Me.__nad406961a6518e07ac4e4003.TabIndex = A.j.re(131804)
        '
        Me.__ne8546cc76760ca144478fd5a.AutoSize = A.j.re(131808) <> 0
        Me.__ne8546cc76760ca144478fd5a.Font = HiddenFont(A.k.sj(214097), A.j.aaor(131812), CType(A.j.re(131816), System.Drawing.FontStyle), CType(A.j.re(131820), System.Drawing.GraphicsUnit), CByte(A.j.re(131824)))
        Me.__ne8546cc76760ca144478fd5a.Location = New System.Drawing.Point(A.j.re(131828), A.j.re(131832))
        Me.__ne8546cc76760ca144478fd5a.Name = A.k.sj(389894)
        Me.__ne8546cc76760ca144478fd5a.Size = New System.Drawing.Size(A.j.re(131836), A.j.re(131840))
        Me.__ne8546cc76760ca144478fd5a.TabIndex = A.j.re(131844)
        Me.__ne8546cc76760ca144478fd5a.Tag = A.k.sj(389917)
        Me.__ne8546cc76760ca144478fd5a.Text = A.k.sj(389940)
        '
        Me.__n988af319139bfea146ca2abd.AutoSize = A.j.re(131848) <> 0
        Me.__n988af319139bfea146ca2abd.Font = HiddenFont(A.k.sj(214097), A.j.aaor(131852), CType(A.j.re(131856), System.Drawing.FontStyle), CType(A.j.re(131860), System.Drawing.GraphicsUnit), CByte(A.j.re(131864)))
        Me.__n988af319139bfea146ca2abd.Location = New System.Drawing.Point(A.j.re(131868), A.j.re(131872))
        Me.__n988af319139bfea146ca2abd.Name = A.k.sj(225906)
        Me.__n988af319139bfea146ca2abd.Size = New System.Drawing.Size(A.j.re(131876), A.j.re(131880))
        Me.__n988af319139bfea146ca2abd.TabIndex = A.j.re(131884)
        Me.__n988af319139bfea146ca2abd.Text = A.k.sj(225587)
        '
        Me.__nd2b626dae0c97499d0cc2bdc.Checked = A.j.re(131888) <> 0
        Me.__nd2b626dae0c97499d0cc2bdc.Format = HiddenPickerFormat(A.j.re(131892))
        Me.__nd2b626dae0c97499d0cc2bdc.Location = New System.Drawing.Point(A.j.re(131896), A.j.re(131900))
        Me.__nd2b626dae0c97499d0cc2bdc.Name = A.k.sj(390152)
        Me.__nd2b626dae0c97499d0cc2bdc.ShowCheckBox = A.j.re(131904) <> 0
        Me.__nd2b626dae0c97499d0cc2bdc.Size = New System.Drawing.Size(A.j.re(131908), A.j.re(131912))
        Me.__nd2b626dae0c97499d0cc2bdc.TabIndex = A.j.re(131916)
        '
        Me.__n76041893ded822cad95e7825.Checked = A.j.re(131920) <> 0
        Me.__n76041893ded822cad95e7825.Format = HiddenPickerFormat(A.j.re(131924))
        Me.__n76041893ded822cad95e7825.Location = New System.Drawing.Point(A.j.re(131928), A.j.re(131932))
        Me.__n76041893ded822cad95e7825.Name = A.k.sj(263941)
        Me.__n76041893ded822cad95e7825.ShowCheckBox = A.j.re(131936) <> 0
        Me.__n76041893ded822cad95e7825.Size = New System.Drawing.Size(A.j.re(131940), A.j.re(131944))
        Me.__n76041893ded822cad95e7825.TabIndex = A.j.re(131948)
        '
        Me.__nd26b715881de3752c4e857a1.AutoFormat = CType(A.j.re(131952), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.__nd26b715881de3752c4e857a1.BackColor = System.Drawing.Color.White
        Me.__nd26b715881de3752c4e857a1.Backcolor1 = System.Drawing.Color.White
        Me.__nd26b715881de3752c4e857a1.ConnectToListView = A.j.re(131956) <> 0
        Me.__nd26b715881de3752c4e857a1.CustomInputTypeString = Nothing
        Me.__nd26b715881de3752c4e857a1.EnterColor = System.Drawing.Color.White
        Me.__nd26b715881de3752c4e857a1.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__nd26b715881de3752c4e857a1.EnterForeColor = System.Drawing.Color.Black
        Me.__nd26b715881de3752c4e857a1.ForeColor = System.Drawing.Color.Black
        Me.__nd26b715881de3752c4e857a1.HelpString = ""
        Me.__nd26b715881de3752c4e857a1.InputType = CType(A.j.re(131960), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.__nd26b715881de3752c4e857a1.IsValidated = A.j.re(131964) <> 0
        Me.__nd26b715881de3752c4e857a1.LeaveColor = System.Drawing.Color.White
        Me.__nd26b715881de3752c4e857a1.LeaveFocusColor = System.Drawing.Color.White
        Me.__nd26b715881de3752c4e857a1.LeaveForeColor = System.Drawing.Color.Black
        Me.__nd26b715881de3752c4e857a1.ListView = Nothing
        Me.__nd26b715881de3752c4e857a1.Location = New System.Drawing.Point(A.j.re(131968), A.j.re(131972))
        Me.__nd26b715881de3752c4e857a1.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__nd26b715881de3752c4e857a1.MandatoryField = A.j.re(131976) <> 0
        Me.__nd26b715881de3752c4e857a1.Max = A.j.aaos(131980)
        Me.__nd26b715881de3752c4e857a1.MaxLength = A.j.re(131988)
        Me.__nd26b715881de3752c4e857a1.Min = A.j.aaos(131992)
        Me.__nd26b715881de3752c4e857a1.Name = A.k.sj(390195)
        Me.__nd26b715881de3752c4e857a1.OnEnterBackMoveFocus = A.j.re(132000) <> 0
        Me.__nd26b715881de3752c4e857a1.OnLeftRightMoveFocus = A.j.re(132004) <> 0
        Me.__nd26b715881de3752c4e857a1.Precision = CType(A.j.re(132008), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.__nd26b715881de3752c4e857a1.RegularExpression = Nothing
        Me.__nd26b715881de3752c4e857a1.RegularExpressionErrorMessage = Nothing
        Me.__nd26b715881de3752c4e857a1.SearchColumnIndex = A.j.re(132012)
        Me.__nd26b715881de3752c4e857a1.ShowHelp = A.j.re(132016) <> 0
        Me.__nd26b715881de3752c4e857a1.ShowMessage = A.j.re(132020) <> 0
        Me.__nd26b715881de3752c4e857a1.Size = New System.Drawing.Size(A.j.re(132024), A.j.re(132028))
        Me.__nd26b715881de3752c4e857a1.TabIndex = A.j.re(132032)
        '
        Me.__n5c6037e17112ad2502ced33a.AutoSize = A.j.re(132036) <> 0
        Me.__n5c6037e17112ad2502ced33a.Font = HiddenFont(A.k.sj(214097), A.j.aaor(132040), CType(A.j.re(132044), System.Drawing.FontStyle), CType(A.j.re(132048), System.Drawing.GraphicsUnit), CByte(A.j.re(132052)))
        Me.__n5c6037e17112ad2502ced33a.Location = New System.Drawing.Point(A.j.re(132056), A.j.re(132060))
        Me.__n5c6037e17112ad2502ced33a.Name = A.k.sj(390224)
        Me.__n5c6037e17112ad2502ced33a.Size = New System.Drawing.Size(A.j.re(132064), A.j.re(132068))
        Me.__n5c6037e17112ad2502ced33a.TabIndex = A.j.re(132072)
        Me.__n5c6037e17112ad2502ced33a.Tag = A.k.sj(390267)
        Me.__n5c6037e17112ad2502ced33a.Text = A.k.sj(390310)
        '
        Me.__necabcf9456f655b8133caeb0.AutoSize = A.j.re(132076) <> 0
        Me.__necabcf9456f655b8133caeb0.Font = HiddenFont(A.k.sj(214097), A.j.aaor(132080), CType(A.j.re(132084), System.Drawing.FontStyle), CType(A.j.re(132088), System.Drawing.GraphicsUnit), CByte(A.j.re(132092)))
        Me.__necabcf9456f655b8133caeb0.Location = New System.Drawing.Point(A.j.re(132096), A.j.re(132100))
        Me.__necabcf9456f655b8133caeb0.Name = A.k.sj(225188)
        Me.__necabcf9456f655b8133caeb0.Size = New System.Drawing.Size(A.j.re(132104), A.j.re(132108))
        Me.__necabcf9456f655b8133caeb0.TabIndex = A.j.re(132112)
        Me.__necabcf9456f655b8133caeb0.Text = A.k.sj(225223)
        '
        Me.__na8b1b4fe0930de4baff9b552.AutoSize = A.j.re(132116) <> 0
        Me.__na8b1b4fe0930de4baff9b552.Font = HiddenFont(A.k.sj(214097), A.j.aaor(132120), CType(A.j.re(132124), System.Drawing.FontStyle), CType(A.j.re(132128), System.Drawing.GraphicsUnit), CByte(A.j.re(132132)))
        Me.__na8b1b4fe0930de4baff9b552.Location = New System.Drawing.Point(A.j.re(132136), A.j.re(132140))
        Me.__na8b1b4fe0930de4baff9b552.Name = A.k.sj(390367)
        Me.__na8b1b4fe0930de4baff9b552.Size = New System.Drawing.Size(A.j.re(132144), A.j.re(132148))
        Me.__na8b1b4fe0930de4baff9b552.TabIndex = A.j.re(132152)
        Me.__na8b1b4fe0930de4baff9b552.Tag = A.k.sj(390410)
        Me.__na8b1b4fe0930de4baff9b552.Text = A.k.sj(390453)
        '
        Me.__n75046585de3d1d05fdf793a3.AutoSize = A.j.re(132156) <> 0
        Me.__n75046585de3d1d05fdf793a3.Font = HiddenFont(A.k.sj(214097), A.j.aaor(132160), CType(A.j.re(132164), System.Drawing.FontStyle), CType(A.j.re(132168), System.Drawing.GraphicsUnit), CByte(A.j.re(132172)))
        Me.__n75046585de3d1d05fdf793a3.Location = New System.Drawing.Point(A.j.re(132176), A.j.re(132180))
        Me.__n75046585de3d1d05fdf793a3.Name = A.k.sj(241536)
        Me.__n75046585de3d1d05fdf793a3.Size = New System.Drawing.Size(A.j.re(132184), A.j.re(132188))
        Me.__n75046585de3d1d05fdf793a3.TabIndex = A.j.re(132192)
        Me.__n75046585de3d1d05fdf793a3.Text = A.k.sj(226183)
        '
        Me.__n57a811f1ed181bb2fd2786c1.AutoSize = A.j.re(132196) <> 0
        Me.__n57a811f1ed181bb2fd2786c1.Font = HiddenFont(A.k.sj(214097), A.j.aaor(132200), CType(A.j.re(132204), System.Drawing.FontStyle), CType(A.j.re(132208), System.Drawing.GraphicsUnit), CByte(A.j.re(132212)))
        Me.__n57a811f1ed181bb2fd2786c1.Location = New System.Drawing.Point(A.j.re(132216), A.j.re(132220))
        Me.__n57a811f1ed181bb2fd2786c1.Name = A.k.sj(390550)
        Me.__n57a811f1ed181bb2fd2786c1.Size = New System.Drawing.Size(A.j.re(132224), A.j.re(132228))
        Me.__n57a811f1ed181bb2fd2786c1.TabIndex = A.j.re(132232)
        Me.__n57a811f1ed181bb2fd2786c1.Tag = A.k.sj(390579)
        Me.__n57a811f1ed181bb2fd2786c1.Text = A.k.sj(390608)
        '
        Me.__ndf5a59a3fc11519aaa5e9566.AutoSize = A.j.re(132236) <> 0
        Me.__ndf5a59a3fc11519aaa5e9566.Font = HiddenFont(A.k.sj(214097), A.j.aaor(132240), CType(A.j.re(132244), System.Drawing.FontStyle), CType(A.j.re(132248), System.Drawing.GraphicsUnit), CByte(A.j.re(132252)))
        Me.__ndf5a59a3fc11519aaa5e9566.Location = New System.Drawing.Point(A.j.re(132256), A.j.re(132260))
        Me.__ndf5a59a3fc11519aaa5e9566.Name = A.k.sj(225574)
        Me.__ndf5a59a3fc11519aaa5e9566.Size = New System.Drawing.Size(A.j.re(132264), A.j.re(132268))
        Me.__ndf5a59a3fc11519aaa5e9566.TabIndex = A.j.re(132272)
        Me.__ndf5a59a3fc11519aaa5e9566.Text = A.k.sj(225245)
        '
        Me.__n4e354948009000152409650b.AutoSize = A.j.re(132276) <> 0
        Me.__n4e354948009000152409650b.Font = HiddenFont(A.k.sj(214097), A.j.aaor(132280), CType(A.j.re(132284), System.Drawing.FontStyle), CType(A.j.re(132288), System.Drawing.GraphicsUnit), CByte(A.j.re(132292)))
        Me.__n4e354948009000152409650b.Location = New System.Drawing.Point(A.j.re(132296), A.j.re(132300))
        Me.__n4e354948009000152409650b.Name = A.k.sj(224138)
        Me.__n4e354948009000152409650b.Size = New System.Drawing.Size(A.j.re(132304), A.j.re(132308))
        Me.__n4e354948009000152409650b.TabIndex = A.j.re(132312)
        Me.__n4e354948009000152409650b.Text = A.k.sj(225921)
        '
        Me.__ndffc5883aeb580c84ea339b2.AutoFormat = CType(A.j.re(132316), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.__ndffc5883aeb580c84ea339b2.BackColor = System.Drawing.Color.White
        Me.__ndffc5883aeb580c84ea339b2.Backcolor1 = System.Drawing.Color.White
        Me.__ndffc5883aeb580c84ea339b2.ConnectToListView = A.j.re(132320) <> 0
        Me.__ndffc5883aeb580c84ea339b2.CustomInputTypeString = Nothing
        Me.__ndffc5883aeb580c84ea339b2.EnterColor = System.Drawing.Color.White
        Me.__ndffc5883aeb580c84ea339b2.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__ndffc5883aeb580c84ea339b2.EnterForeColor = System.Drawing.Color.Black
        Me.__ndffc5883aeb580c84ea339b2.ForeColor = System.Drawing.Color.Black
        Me.__ndffc5883aeb580c84ea339b2.HelpString = ""
        Me.__ndffc5883aeb580c84ea339b2.InputType = CType(A.j.re(132324), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.__ndffc5883aeb580c84ea339b2.IsValidated = A.j.re(132328) <> 0
        Me.__ndffc5883aeb580c84ea339b2.LeaveColor = System.Drawing.Color.White
        Me.__ndffc5883aeb580c84ea339b2.LeaveFocusColor = System.Drawing.Color.White
        Me.__ndffc5883aeb580c84ea339b2.LeaveForeColor = System.Drawing.Color.Black
        Me.__ndffc5883aeb580c84ea339b2.ListView = Nothing
        Me.__ndffc5883aeb580c84ea339b2.Location = New System.Drawing.Point(A.j.re(132332), A.j.re(132336))
        Me.__ndffc5883aeb580c84ea339b2.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__ndffc5883aeb580c84ea339b2.MandatoryField = A.j.re(132340) <> 0
        Me.__ndffc5883aeb580c84ea339b2.Max = A.j.aaos(132344)
        Me.__ndffc5883aeb580c84ea339b2.Min = A.j.aaos(132352)
        Me.__ndffc5883aeb580c84ea339b2.Multiline = A.j.re(132360) <> 0
        Me.__ndffc5883aeb580c84ea339b2.Name = A.k.sj(237838)
        Me.__ndffc5883aeb580c84ea339b2.OnEnterBackMoveFocus = A.j.re(132364) <> 0
        Me.__ndffc5883aeb580c84ea339b2.OnLeftRightMoveFocus = A.j.re(132368) <> 0
        Me.__ndffc5883aeb580c84ea339b2.Precision = CType(A.j.re(132372), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.__ndffc5883aeb580c84ea339b2.RegularExpression = Nothing
        Me.__ndffc5883aeb580c84ea339b2.RegularExpressionErrorMessage = Nothing
        Me.__ndffc5883aeb580c84ea339b2.SearchColumnIndex = A.j.re(132376)
        Me.__ndffc5883aeb580c84ea339b2.ShowHelp = A.j.re(132380) <> 0
        Me.__ndffc5883aeb580c84ea339b2.ShowMessage = A.j.re(132384) <> 0
        Me.__ndffc5883aeb580c84ea339b2.Size = New System.Drawing.Size(A.j.re(132388), A.j.re(132392))
        Me.__ndffc5883aeb580c84ea339b2.TabIndex = A.j.re(132396)
        '
        Me.__nbd4fc42a21f1f860a1030e6e.AutoSize = A.j.re(132400) <> 0
        Me.__nbd4fc42a21f1f860a1030e6e.Font = HiddenFont(A.k.sj(214097), A.j.aaor(132404), CType(A.j.re(132408), System.Drawing.FontStyle), CType(A.j.re(132412), System.Drawing.GraphicsUnit), CByte(A.j.re(132416)))
        Me.__nbd4fc42a21f1f860a1030e6e.Location = New System.Drawing.Point(A.j.re(132420), A.j.re(132424))
        Me.__nbd4fc42a21f1f860a1030e6e.Name = A.k.sj(237688)
        Me.__nbd4fc42a21f1f860a1030e6e.Size = New System.Drawing.Size(A.j.re(132428), A.j.re(132432))
        Me.__nbd4fc42a21f1f860a1030e6e.TabIndex = A.j.re(132436)
        Me.__nbd4fc42a21f1f860a1030e6e.Tag = A.k.sj(237709)
        Me.__nbd4fc42a21f1f860a1030e6e.Text = A.k.sj(390687)
        '
        Me.__n1f18d650d205d71d934c3646.AutoSize = A.j.re(132440) <> 0
        Me.__n1f18d650d205d71d934c3646.Font = HiddenFont(A.k.sj(214097), A.j.aaor(132444), CType(A.j.re(132448), System.Drawing.FontStyle), CType(A.j.re(132452), System.Drawing.GraphicsUnit), CByte(A.j.re(132456)))
        Me.__n1f18d650d205d71d934c3646.Location = New System.Drawing.Point(A.j.re(132460), A.j.re(132464))
        Me.__n1f18d650d205d71d934c3646.Name = A.k.sj(225283)
        Me.__n1f18d650d205d71d934c3646.Size = New System.Drawing.Size(A.j.re(132468), A.j.re(132472))
        Me.__n1f18d650d205d71d934c3646.TabIndex = A.j.re(132476)
        Me.__n1f18d650d205d71d934c3646.Text = A.k.sj(225296)
        '
        Me.__n77adfc95029e73b173f60e55.AutoSize = A.j.re(132480) <> 0
        Me.__n77adfc95029e73b173f60e55.Font = HiddenFont(A.k.sj(214097), A.j.aaor(132484), CType(A.j.re(132488), System.Drawing.FontStyle), CType(A.j.re(132492), System.Drawing.GraphicsUnit), CByte(A.j.re(132496)))
        Me.__n77adfc95029e73b173f60e55.ForeColor = System.Drawing.Color.Red
        Me.__n77adfc95029e73b173f60e55.Location = New System.Drawing.Point(A.j.re(132500), A.j.re(132504))
        Me.__n77adfc95029e73b173f60e55.Name = A.k.sj(235767)
        Me.__n77adfc95029e73b173f60e55.Size = New System.Drawing.Size(A.j.re(132508), A.j.re(132512))
        Me.__n77adfc95029e73b173f60e55.TabIndex = A.j.re(132516)
        Me.__n77adfc95029e73b173f60e55.Text = A.k.sj(222796)
        '
        Me.__nef6cbd2161eaea7943ce8693.Controls.Add(Me.__n9652595f37edd08c51dfa265)
        Me.__nef6cbd2161eaea7943ce8693.Controls.Add(Me.__nffe679bb831c95b67dc17819)
        Me.__nef6cbd2161eaea7943ce8693.Controls.Add(Me.__n36a9e7f1c95b82ffb99743e0)
        Me.__nef6cbd2161eaea7943ce8693.Controls.Add(Me.__na12871fee210fb8619291eae)
        Me.__nef6cbd2161eaea7943ce8693.Controls.Add(Me.__n50cff72c8e550546d661ec23)
        Me.__nef6cbd2161eaea7943ce8693.Controls.Add(Me.__nd4ea3fc5537ce615543ea44f)
        Me.__nef6cbd2161eaea7943ce8693.Controls.Add(Me.__nb7586d310e5efb1b7d10a917)
        Me.__nef6cbd2161eaea7943ce8693.Controls.Add(Me.__n7c2f2290b282a9630f38a244)
        Me.__nef6cbd2161eaea7943ce8693.Controls.Add(Me.__nf94d7226f46fe9ddfec9f135)
        Me.__nef6cbd2161eaea7943ce8693.Controls.Add(Me.__n70e34c863b2cd26829ca7eaf)
        Me.__nef6cbd2161eaea7943ce8693.Controls.Add(Me.__n7a53cc5deb60512f3dacacc7)
        Me.__nef6cbd2161eaea7943ce8693.Controls.Add(Me.__nf9535535516e208e35e9c0e7)
        Me.__nef6cbd2161eaea7943ce8693.Controls.Add(Me.__n9d1e0e2d9459d06523ad13e2)
        Me.__nef6cbd2161eaea7943ce8693.Controls.Add(Me.__n4d7b3ef7300acf70c892d832)
        Me.__nef6cbd2161eaea7943ce8693.Controls.Add(Me.__ndc0e9c3658a1a3ed1ec94274)
        Me.__nef6cbd2161eaea7943ce8693.Controls.Add(Me.__nc555eab45d08845ae9f10d45)
        Me.__nef6cbd2161eaea7943ce8693.Controls.Add(Me.__n4a64a107f0cb32536e5bce6c)
        Me.__nef6cbd2161eaea7943ce8693.Location = New System.Drawing.Point(A.j.re(132520), A.j.re(132524))
        Me.__nef6cbd2161eaea7943ce8693.Name = A.k.sj(390738)
        Me.__nef6cbd2161eaea7943ce8693.Size = New System.Drawing.Size(A.j.re(132528), A.j.re(132532))
        Me.__nef6cbd2161eaea7943ce8693.TabIndex = A.j.re(132536)
        Me.__nef6cbd2161eaea7943ce8693.TabStop = A.j.re(132540) <> 0
        '
        Me.__n9652595f37edd08c51dfa265.AutoSize = A.j.re(132544) <> 0
        Me.__n9652595f37edd08c51dfa265.Font = HiddenFont(A.k.sj(214097), A.j.aaor(132548), CType(A.j.re(132552), System.Drawing.FontStyle), CType(A.j.re(132556), System.Drawing.GraphicsUnit), CByte(A.j.re(132560)))
        Me.__n9652595f37edd08c51dfa265.Location = New System.Drawing.Point(A.j.re(132564), A.j.re(132568))
        Me.__n9652595f37edd08c51dfa265.Name = A.k.sj(390779)
        Me.__n9652595f37edd08c51dfa265.Size = New System.Drawing.Size(A.j.re(132572), A.j.re(132576))
        Me.__n9652595f37edd08c51dfa265.TabIndex = A.j.re(132580)
        Me.__n9652595f37edd08c51dfa265.Tag = ""
        Me.__n9652595f37edd08c51dfa265.Text = A.k.sj(390802)
        Me.__n9652595f37edd08c51dfa265.UseVisualStyleBackColor = A.j.re(132584) <> 0
        '
        Me.__nffe679bb831c95b67dc17819.AutoSize = A.j.re(132588) <> 0
        Me.__nffe679bb831c95b67dc17819.Font = HiddenFont(A.k.sj(214097), A.j.aaor(132592), CType(A.j.re(132596), System.Drawing.FontStyle), CType(A.j.re(132600), System.Drawing.GraphicsUnit), CByte(A.j.re(132604)))
        Me.__nffe679bb831c95b67dc17819.Location = New System.Drawing.Point(A.j.re(132608), A.j.re(132612))
        Me.__nffe679bb831c95b67dc17819.Name = A.k.sj(390893)
        Me.__nffe679bb831c95b67dc17819.Size = New System.Drawing.Size(A.j.re(132616), A.j.re(132620))
        Me.__nffe679bb831c95b67dc17819.TabIndex = A.j.re(132624)
        Me.__nffe679bb831c95b67dc17819.Tag = ""
        Me.__nffe679bb831c95b67dc17819.Text = A.k.sj(390916)
        Me.__nffe679bb831c95b67dc17819.UseVisualStyleBackColor = A.j.re(132628) <> 0
        '
        Me.__n36a9e7f1c95b82ffb99743e0.AutoSize = A.j.re(132632) <> 0
        Me.__n36a9e7f1c95b82ffb99743e0.Font = HiddenFont(A.k.sj(214097), A.j.aaor(132636), CType(A.j.re(132640), System.Drawing.FontStyle), CType(A.j.re(132644), System.Drawing.GraphicsUnit), CByte(A.j.re(132648)))
        Me.__n36a9e7f1c95b82ffb99743e0.Location = New System.Drawing.Point(A.j.re(132652), A.j.re(132656))
        Me.__n36a9e7f1c95b82ffb99743e0.Name = A.k.sj(391007)
        Me.__n36a9e7f1c95b82ffb99743e0.Size = New System.Drawing.Size(A.j.re(132660), A.j.re(132664))
        Me.__n36a9e7f1c95b82ffb99743e0.TabIndex = A.j.re(132668)
        Me.__n36a9e7f1c95b82ffb99743e0.Tag = ""
        Me.__n36a9e7f1c95b82ffb99743e0.Text = A.k.sj(391030)
        Me.__n36a9e7f1c95b82ffb99743e0.UseVisualStyleBackColor = A.j.re(132672) <> 0
        '
        Me.__na12871fee210fb8619291eae.AutoSize = A.j.re(132676) <> 0
        Me.__na12871fee210fb8619291eae.Font = HiddenFont(A.k.sj(214097), A.j.aaor(132680), CType(A.j.re(132684), System.Drawing.FontStyle), CType(A.j.re(132688), System.Drawing.GraphicsUnit), CByte(A.j.re(132692)))
        Me.__na12871fee210fb8619291eae.Location = New System.Drawing.Point(A.j.re(132696), A.j.re(132700))
        Me.__na12871fee210fb8619291eae.Name = A.k.sj(391121)
        Me.__na12871fee210fb8619291eae.Size = New System.Drawing.Size(A.j.re(132704), A.j.re(132708))
        Me.__na12871fee210fb8619291eae.TabIndex = A.j.re(132712)
        Me.__na12871fee210fb8619291eae.Tag = ""
        Me.__na12871fee210fb8619291eae.Text = A.k.sj(391144)
        Me.__na12871fee210fb8619291eae.UseVisualStyleBackColor = A.j.re(132716) <> 0
        '
        Me.__n50cff72c8e550546d661ec23.AutoSize = A.j.re(132720) <> 0
        Me.__n50cff72c8e550546d661ec23.Font = HiddenFont(A.k.sj(214097), A.j.aaor(132724), CType(A.j.re(132728), System.Drawing.FontStyle), CType(A.j.re(132732), System.Drawing.GraphicsUnit), CByte(A.j.re(132736)))
        Me.__n50cff72c8e550546d661ec23.Location = New System.Drawing.Point(A.j.re(132740), A.j.re(132744))
        Me.__n50cff72c8e550546d661ec23.Name = A.k.sj(391235)
        Me.__n50cff72c8e550546d661ec23.Size = New System.Drawing.Size(A.j.re(132748), A.j.re(132752))
        Me.__n50cff72c8e550546d661ec23.TabIndex = A.j.re(132756)
        Me.__n50cff72c8e550546d661ec23.Tag = ""
        Me.__n50cff72c8e550546d661ec23.Text = A.k.sj(391258)
        Me.__n50cff72c8e550546d661ec23.UseVisualStyleBackColor = A.j.re(132760) <> 0
        '
        Me.__nd4ea3fc5537ce615543ea44f.AutoSize = A.j.re(132764) <> 0
        Me.__nd4ea3fc5537ce615543ea44f.Font = HiddenFont(A.k.sj(214097), A.j.aaor(132768), CType(A.j.re(132772), System.Drawing.FontStyle), CType(A.j.re(132776), System.Drawing.GraphicsUnit), CByte(A.j.re(132780)))
        Me.__nd4ea3fc5537ce615543ea44f.Location = New System.Drawing.Point(A.j.re(132784), A.j.re(132788))
        Me.__nd4ea3fc5537ce615543ea44f.Name = A.k.sj(391349)
        Me.__nd4ea3fc5537ce615543ea44f.Size = New System.Drawing.Size(A.j.re(132792), A.j.re(132796))
        Me.__nd4ea3fc5537ce615543ea44f.TabIndex = A.j.re(132800)
        Me.__nd4ea3fc5537ce615543ea44f.Tag = ""
        Me.__nd4ea3fc5537ce615543ea44f.Text = A.k.sj(391372)
        Me.__nd4ea3fc5537ce615543ea44f.UseVisualStyleBackColor = A.j.re(132804) <> 0
        '
        Me.__nb7586d310e5efb1b7d10a917.AutoSize = A.j.re(132808) <> 0
        Me.__nb7586d310e5efb1b7d10a917.Font = HiddenFont(A.k.sj(214097), A.j.aaor(132812), CType(A.j.re(132816), System.Drawing.FontStyle), CType(A.j.re(132820), System.Drawing.GraphicsUnit), CByte(A.j.re(132824)))
        Me.__nb7586d310e5efb1b7d10a917.Location = New System.Drawing.Point(A.j.re(132828), A.j.re(132832))
        Me.__nb7586d310e5efb1b7d10a917.Name = A.k.sj(391463)
        Me.__nb7586d310e5efb1b7d10a917.Size = New System.Drawing.Size(A.j.re(132836), A.j.re(132840))
        Me.__nb7586d310e5efb1b7d10a917.TabIndex = A.j.re(132844)
        Me.__nb7586d310e5efb1b7d10a917.Tag = ""
        Me.__nb7586d310e5efb1b7d10a917.Text = A.k.sj(220498)
        Me.__nb7586d310e5efb1b7d10a917.UseVisualStyleBackColor = A.j.re(132848) <> 0
        '
        Me.__n7c2f2290b282a9630f38a244.AutoSize = A.j.re(132852) <> 0
        Me.__n7c2f2290b282a9630f38a244.Font = HiddenFont(A.k.sj(214097), A.j.aaor(132856), CType(A.j.re(132860), System.Drawing.FontStyle), CType(A.j.re(132864), System.Drawing.GraphicsUnit), CByte(A.j.re(132868)))
        Me.__n7c2f2290b282a9630f38a244.Location = New System.Drawing.Point(A.j.re(132872), A.j.re(132876))
        Me.__n7c2f2290b282a9630f38a244.Name = A.k.sj(391484)
        Me.__n7c2f2290b282a9630f38a244.Size = New System.Drawing.Size(A.j.re(132880), A.j.re(132884))
        Me.__n7c2f2290b282a9630f38a244.TabIndex = A.j.re(132888)
        Me.__n7c2f2290b282a9630f38a244.Tag = ""
        Me.__n7c2f2290b282a9630f38a244.Text = A.k.sj(391507)
        Me.__n7c2f2290b282a9630f38a244.UseVisualStyleBackColor = A.j.re(132892) <> 0
        '
        Me.__nf94d7226f46fe9ddfec9f135.AutoSize = A.j.re(132896) <> 0
        Me.__nf94d7226f46fe9ddfec9f135.Font = HiddenFont(A.k.sj(214097), A.j.aaor(132900), CType(A.j.re(132904), System.Drawing.FontStyle), CType(A.j.re(132908), System.Drawing.GraphicsUnit), CByte(A.j.re(132912)))
        Me.__nf94d7226f46fe9ddfec9f135.Location = New System.Drawing.Point(A.j.re(132916), A.j.re(132920))
        Me.__nf94d7226f46fe9ddfec9f135.Name = A.k.sj(391598)
        Me.__nf94d7226f46fe9ddfec9f135.Size = New System.Drawing.Size(A.j.re(132924), A.j.re(132928))
        Me.__nf94d7226f46fe9ddfec9f135.TabIndex = A.j.re(132932)
        Me.__nf94d7226f46fe9ddfec9f135.Tag = ""
        Me.__nf94d7226f46fe9ddfec9f135.Text = A.k.sj(391621)
        Me.__nf94d7226f46fe9ddfec9f135.UseVisualStyleBackColor = A.j.re(132936) <> 0
        '
        Me.__n70e34c863b2cd26829ca7eaf.AutoSize = A.j.re(132940) <> 0
        Me.__n70e34c863b2cd26829ca7eaf.Enabled = A.j.re(132944) <> 0
        Me.__n70e34c863b2cd26829ca7eaf.Font = HiddenFont(A.k.sj(214097), A.j.aaor(132948), CType(A.j.re(132952), System.Drawing.FontStyle), CType(A.j.re(132956), System.Drawing.GraphicsUnit), CByte(A.j.re(132960)))
        Me.__n70e34c863b2cd26829ca7eaf.Location = New System.Drawing.Point(A.j.re(132964), A.j.re(132968))
        Me.__n70e34c863b2cd26829ca7eaf.Name = A.k.sj(391712)
        Me.__n70e34c863b2cd26829ca7eaf.Size = New System.Drawing.Size(A.j.re(132972), A.j.re(132976))
        Me.__n70e34c863b2cd26829ca7eaf.TabIndex = A.j.re(132980)
        Me.__n70e34c863b2cd26829ca7eaf.Tag = ""
        Me.__n70e34c863b2cd26829ca7eaf.Text = A.k.sj(391755)
        Me.__n70e34c863b2cd26829ca7eaf.UseVisualStyleBackColor = A.j.re(132984) <> 0
        '
        Me.__n7a53cc5deb60512f3dacacc7.AutoSize = A.j.re(132988) <> 0
        Me.__n7a53cc5deb60512f3dacacc7.Font = HiddenFont(A.k.sj(214097), A.j.aaor(132992), CType(A.j.re(132996), System.Drawing.FontStyle), CType(A.j.re(133000), System.Drawing.GraphicsUnit), CByte(A.j.re(133004)))
        Me.__n7a53cc5deb60512f3dacacc7.Location = New System.Drawing.Point(A.j.re(133008), A.j.re(133012))
        Me.__n7a53cc5deb60512f3dacacc7.Name = A.k.sj(391802)
        Me.__n7a53cc5deb60512f3dacacc7.Size = New System.Drawing.Size(A.j.re(133016), A.j.re(133020))
        Me.__n7a53cc5deb60512f3dacacc7.TabIndex = A.j.re(133024)
        Me.__n7a53cc5deb60512f3dacacc7.Tag = ""
        Me.__n7a53cc5deb60512f3dacacc7.Text = A.k.sj(391845)
        Me.__n7a53cc5deb60512f3dacacc7.UseVisualStyleBackColor = A.j.re(133028) <> 0
        '
        Me.__nf9535535516e208e35e9c0e7.AutoSize = A.j.re(133032) <> 0
        Me.__nf9535535516e208e35e9c0e7.Enabled = A.j.re(133036) <> 0
        Me.__nf9535535516e208e35e9c0e7.Font = HiddenFont(A.k.sj(214097), A.j.aaor(133040), CType(A.j.re(133044), System.Drawing.FontStyle), CType(A.j.re(133048), System.Drawing.GraphicsUnit), CByte(A.j.re(133052)))
        Me.__nf9535535516e208e35e9c0e7.Location = New System.Drawing.Point(A.j.re(133056), A.j.re(133060))
        Me.__nf9535535516e208e35e9c0e7.Name = A.k.sj(391964)
        Me.__nf9535535516e208e35e9c0e7.Size = New System.Drawing.Size(A.j.re(133064), A.j.re(133068))
        Me.__nf9535535516e208e35e9c0e7.TabIndex = A.j.re(133072)
        Me.__nf9535535516e208e35e9c0e7.Tag = ""
        Me.__nf9535535516e208e35e9c0e7.Text = A.k.sj(373900)
        Me.__nf9535535516e208e35e9c0e7.UseVisualStyleBackColor = A.j.re(133076) <> 0
        '
        Me.__n9d1e0e2d9459d06523ad13e2.AutoSize = A.j.re(133080) <> 0
        Me.__n9d1e0e2d9459d06523ad13e2.Font = HiddenFont(A.k.sj(214097), A.j.aaor(133084), CType(A.j.re(133088), System.Drawing.FontStyle), CType(A.j.re(133092), System.Drawing.GraphicsUnit), CByte(A.j.re(133096)))
        Me.__n9d1e0e2d9459d06523ad13e2.Location = New System.Drawing.Point(A.j.re(133100), A.j.re(133104))
        Me.__n9d1e0e2d9459d06523ad13e2.Name = A.k.sj(392005)
        Me.__n9d1e0e2d9459d06523ad13e2.Size = New System.Drawing.Size(A.j.re(133108), A.j.re(133112))
        Me.__n9d1e0e2d9459d06523ad13e2.TabIndex = A.j.re(133116)
        Me.__n9d1e0e2d9459d06523ad13e2.Tag = ""
        Me.__n9d1e0e2d9459d06523ad13e2.Text = A.k.sj(392030)
        Me.__n9d1e0e2d9459d06523ad13e2.UseVisualStyleBackColor = A.j.re(133120) <> 0
        '
        Me.__n4d7b3ef7300acf70c892d832.AutoSize = A.j.re(133124) <> 0
        Me.__n4d7b3ef7300acf70c892d832.Font = HiddenFont(A.k.sj(214097), A.j.aaor(133128), CType(A.j.re(133132), System.Drawing.FontStyle), CType(A.j.re(133136), System.Drawing.GraphicsUnit), CByte(A.j.re(133140)))
        Me.__n4d7b3ef7300acf70c892d832.Location = New System.Drawing.Point(A.j.re(133144), A.j.re(133148))
        Me.__n4d7b3ef7300acf70c892d832.Name = A.k.sj(392091)
        Me.__n4d7b3ef7300acf70c892d832.Size = New System.Drawing.Size(A.j.re(133152), A.j.re(133156))
        Me.__n4d7b3ef7300acf70c892d832.TabIndex = A.j.re(133160)
        Me.__n4d7b3ef7300acf70c892d832.Tag = ""
        Me.__n4d7b3ef7300acf70c892d832.Text = A.k.sj(392134)
        Me.__n4d7b3ef7300acf70c892d832.UseVisualStyleBackColor = A.j.re(133164) <> 0
        '
        Me.__ndc0e9c3658a1a3ed1ec94274.AutoSize = A.j.re(133168) <> 0
        Me.__ndc0e9c3658a1a3ed1ec94274.Font = HiddenFont(A.k.sj(214097), A.j.aaor(133172), CType(A.j.re(133176), System.Drawing.FontStyle), CType(A.j.re(133180), System.Drawing.GraphicsUnit), CByte(A.j.re(133184)))
        Me.__ndc0e9c3658a1a3ed1ec94274.Location = New System.Drawing.Point(A.j.re(133188), A.j.re(133192))
        Me.__ndc0e9c3658a1a3ed1ec94274.Name = A.k.sj(392257)
        Me.__ndc0e9c3658a1a3ed1ec94274.Size = New System.Drawing.Size(A.j.re(133196), A.j.re(133200))
        Me.__ndc0e9c3658a1a3ed1ec94274.TabIndex = A.j.re(133204)
        Me.__ndc0e9c3658a1a3ed1ec94274.Tag = ""
        Me.__ndc0e9c3658a1a3ed1ec94274.Text = A.k.sj(392292)
        Me.__ndc0e9c3658a1a3ed1ec94274.UseVisualStyleBackColor = A.j.re(133208) <> 0
        '
        Me.__nc555eab45d08845ae9f10d45.AutoSize = A.j.re(133212) <> 0
        Me.__nc555eab45d08845ae9f10d45.Checked = A.j.re(133216) <> 0
        Me.__nc555eab45d08845ae9f10d45.Font = HiddenFont(A.k.sj(214097), A.j.aaor(133220), CType(A.j.re(133224), System.Drawing.FontStyle), CType(A.j.re(133228), System.Drawing.GraphicsUnit), CByte(A.j.re(133232)))
        Me.__nc555eab45d08845ae9f10d45.Location = New System.Drawing.Point(A.j.re(133236), A.j.re(133240))
        Me.__nc555eab45d08845ae9f10d45.Name = A.k.sj(392353)
        Me.__nc555eab45d08845ae9f10d45.Size = New System.Drawing.Size(A.j.re(133244), A.j.re(133248))
        Me.__nc555eab45d08845ae9f10d45.TabIndex = A.j.re(133252)
        Me.__nc555eab45d08845ae9f10d45.TabStop = A.j.re(133256) <> 0
        Me.__nc555eab45d08845ae9f10d45.Tag = ""
        Me.__nc555eab45d08845ae9f10d45.Text = A.k.sj(392382)
        Me.__nc555eab45d08845ae9f10d45.UseVisualStyleBackColor = A.j.re(133260) <> 0
        '
        Me.__n4a64a107f0cb32536e5bce6c.AutoSize = A.j.re(133264) <> 0
        Me.__n4a64a107f0cb32536e5bce6c.Font = HiddenFont(A.k.sj(214097), A.j.aaor(133268), CType(A.j.re(133272), System.Drawing.FontStyle), CType(A.j.re(133276), System.Drawing.GraphicsUnit), CByte(A.j.re(133280)))
        Me.__n4a64a107f0cb32536e5bce6c.Location = New System.Drawing.Point(A.j.re(133284), A.j.re(133288))
        Me.__n4a64a107f0cb32536e5bce6c.Name = A.k.sj(392403)
        Me.__n4a64a107f0cb32536e5bce6c.Size = New System.Drawing.Size(A.j.re(133292), A.j.re(133296))
        Me.__n4a64a107f0cb32536e5bce6c.TabIndex = A.j.re(133300)
        Me.__n4a64a107f0cb32536e5bce6c.Tag = ""
        Me.__n4a64a107f0cb32536e5bce6c.Text = A.k.sj(392428)
        Me.__n4a64a107f0cb32536e5bce6c.UseVisualStyleBackColor = A.j.re(133304) <> 0
        '
        Me.__nf299791cddd3d6664f667084.AutoSize = A.j.re(133308) <> 0
        Me.__nf299791cddd3d6664f667084.Font = HiddenFont(A.k.sj(214097), A.j.aaor(133312), CType(A.j.re(133316), System.Drawing.FontStyle), CType(A.j.re(133320), System.Drawing.GraphicsUnit), CByte(A.j.re(133324)))
        Me.__nf299791cddd3d6664f667084.Location = New System.Drawing.Point(A.j.re(133328), A.j.re(133332))
        Me.__nf299791cddd3d6664f667084.Name = A.k.sj(392473)
        Me.__nf299791cddd3d6664f667084.Size = New System.Drawing.Size(A.j.re(133336), A.j.re(133340))
        Me.__nf299791cddd3d6664f667084.TabIndex = A.j.re(133344)
        Me.__nf299791cddd3d6664f667084.Tag = A.k.sj(392508)
        Me.__nf299791cddd3d6664f667084.Text = A.k.sj(392543)
        '
        Me.__nab897fbdedfa502b2d839b6a.AutoSize = A.j.re(133348) <> 0
        Me.__nab897fbdedfa502b2d839b6a.Font = HiddenFont(A.k.sj(214097), A.j.aaor(133352), CType(A.j.re(133356), System.Drawing.FontStyle), CType(A.j.re(133360), System.Drawing.GraphicsUnit), CByte(A.j.re(133364)))
        Me.__nab897fbdedfa502b2d839b6a.Location = New System.Drawing.Point(A.j.re(133368), A.j.re(133372))
        Me.__nab897fbdedfa502b2d839b6a.Name = A.k.sj(289245)
        Me.__nab897fbdedfa502b2d839b6a.Size = New System.Drawing.Size(A.j.re(133376), A.j.re(133380))
        Me.__nab897fbdedfa502b2d839b6a.TabIndex = A.j.re(133384)
        Me.__nab897fbdedfa502b2d839b6a.Text = A.k.sj(227084)
        '
        Me.__ne52d9c508c502347344d8c07.Controls.Add(Me.__ne7cf46a078fed4fafd0b5e3a)
        Me.__ne52d9c508c502347344d8c07.Location = New System.Drawing.Point(A.j.re(133388), A.j.re(133392))
        Me.__ne52d9c508c502347344d8c07.Name = A.k.sj(232695)
        Me.__ne52d9c508c502347344d8c07.Padding = New System.Windows.Forms.Padding(A.j.re(133396))
        Me.__ne52d9c508c502347344d8c07.Size = New System.Drawing.Size(A.j.re(133400), A.j.re(133404))
        Me.__ne52d9c508c502347344d8c07.TabIndex = A.j.re(133408)
        Me.__ne52d9c508c502347344d8c07.Text = A.k.sj(227106)
        Me.__ne52d9c508c502347344d8c07.UseVisualStyleBackColor = A.j.re(133412) <> 0
        '
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__ne707bb0255363ce4af4d59c8)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__n2d88972e9536ba54deed37db)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__nee9040f65c341855e070ff43)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__n8655173af1ec080de2dae0c6)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__n62c5e5f8411632eb7f39af42)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__n88a570240d07fd1ed883b7b9)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__n067dba1d4cb3765f24fcd163)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__n434437dd2e551013d4d24b6c)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__n8d7f7d4d96368539325e532f)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__nbd6e29718aa3b7dd0d1df56c)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__na352b1a99ea9f8e7a2db9014)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__n730cf5cef8fe9097fe1f450c)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__nddc33e37775dda87f02e504e)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__n951a5261ad98036aba4de65a)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__n4a095b18e3bbcbddb68389e0)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__n34d9ef9208d1b26bc3c7c614)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__n3da5c199770b6698291ece54)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__nc79b932e1e1da3c0e098e5ad)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__n452ba1ddef80246c48be7690)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__n68aa2e2ee5dff96e3355e6c7)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__n83891d7fe85c33e52c8b4e58)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__n2f0fd1e89b8de1d57292742e)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__n7cb7c4547cf2653590d7a9ac)
        Me.__ne7cf46a078fed4fafd0b5e3a.Controls.Add(Me.__n8f11b05da785e43e713d0377)
        Me.__ne7cf46a078fed4fafd0b5e3a.Location = New System.Drawing.Point(A.j.re(133416), A.j.re(133420))
        Me.__ne7cf46a078fed4fafd0b5e3a.Name = A.k.sj(227117)
        Me.__ne7cf46a078fed4fafd0b5e3a.Size = New System.Drawing.Size(A.j.re(133424), A.j.re(133428))
        Me.__ne7cf46a078fed4fafd0b5e3a.TabIndex = A.j.re(133432)
        Me.__ne7cf46a078fed4fafd0b5e3a.TabStop = A.j.re(133436) <> 0
        '
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__nf5ced90fd1be73a76a863237)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__nc8375c97ff4de7ffd388c9d4)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__n3ff9292ba5f21031dff50cc2)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__nbd3dd7a61e34584edd374ac1)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__n332078622e9d44ebffd2e1df)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__n5ef358b2b0d9ec7733f53e68)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__n14016934aaeb3931346dc771)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__n690ba5b8a42559f61d848e99)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__n3d73c0c831c942c1996ca667)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__n19d2caac5b173e21e7f0e6a7)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__n907fc8ee5625eb4ce539e155)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__n873003201bf934ec46e1bb3e)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__nf25a3ecbac0116fdbb747757)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__nae592fea7a46588094901044)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__n0cbe2530826620a35c083d1e)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__n2d37035d29adb13da1bc43a5)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__nf038decc242e73ab95e6a7bc)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__nba3f41a0f9a89d07b7bfb26e)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__nb0dc5c381a7c21a3fa9fdc2b)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__n556fc67dccaa745d4770d698)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__n742ef2bb209e9ea73760a276)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__ne52a17ac92fe77c8d553d5a4)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__nffd2b38b328fe2e10d03587f)
        Me.__ne707bb0255363ce4af4d59c8.Controls.Add(Me.__na8d5dd63fba471ebcb1f3e8f)
        Me.__ne707bb0255363ce4af4d59c8.Location = New System.Drawing.Point(A.j.re(133440), A.j.re(133444))
        Me.__ne707bb0255363ce4af4d59c8.Name = A.k.sj(392628)
        Me.__ne707bb0255363ce4af4d59c8.Size = New System.Drawing.Size(A.j.re(133448), A.j.re(133452))
        Me.__ne707bb0255363ce4af4d59c8.TabIndex = A.j.re(133456)
        Me.__ne707bb0255363ce4af4d59c8.TabStop = A.j.re(133460) <> 0
        Me.__ne707bb0255363ce4af4d59c8.Text = A.k.sj(392651)
        '
        Me.__nf5ced90fd1be73a76a863237.AutoSize = A.j.re(133464) <> 0
        Me.__nf5ced90fd1be73a76a863237.Font = HiddenFont(A.k.sj(214097), A.j.aaor(133468), CType(A.j.re(133472), System.Drawing.FontStyle), CType(A.j.re(133476), System.Drawing.GraphicsUnit), CByte(A.j.re(133480)))
        Me.__nf5ced90fd1be73a76a863237.ForeColor = System.Drawing.Color.Red
        Me.__nf5ced90fd1be73a76a863237.Location = New System.Drawing.Point(A.j.re(133484), A.j.re(133488))
        Me.__nf5ced90fd1be73a76a863237.Name = A.k.sj(223494)
        Me.__nf5ced90fd1be73a76a863237.Size = New System.Drawing.Size(A.j.re(133492), A.j.re(133496))
        Me.__nf5ced90fd1be73a76a863237.TabIndex = A.j.re(133500)
        Me.__nf5ced90fd1be73a76a863237.Text = A.k.sj(222796)
        '
        Me.__nc8375c97ff4de7ffd388c9d4.AutoSize = A.j.re(133504) <> 0
        Me.__nc8375c97ff4de7ffd388c9d4.Font = HiddenFont(A.k.sj(214097), A.j.aaor(133508), CType(A.j.re(133512), System.Drawing.FontStyle), CType(A.j.re(133516), System.Drawing.GraphicsUnit), CByte(A.j.re(133520)))
        Me.__nc8375c97ff4de7ffd388c9d4.ForeColor = System.Drawing.Color.Red
        Me.__nc8375c97ff4de7ffd388c9d4.Location = New System.Drawing.Point(A.j.re(133524), A.j.re(133528))
        Me.__nc8375c97ff4de7ffd388c9d4.Name = A.k.sj(233658)
        Me.__nc8375c97ff4de7ffd388c9d4.Size = New System.Drawing.Size(A.j.re(133532), A.j.re(133536))
        Me.__nc8375c97ff4de7ffd388c9d4.TabIndex = A.j.re(133540)
        Me.__nc8375c97ff4de7ffd388c9d4.Text = A.k.sj(222796)
        '
        Me.__n3ff9292ba5f21031dff50cc2.AutoSize = A.j.re(133544) <> 0
        Me.__n3ff9292ba5f21031dff50cc2.Font = HiddenFont(A.k.sj(214097), A.j.aaor(133548), CType(A.j.re(133552), System.Drawing.FontStyle), CType(A.j.re(133556), System.Drawing.GraphicsUnit), CByte(A.j.re(133560)))
        Me.__n3ff9292ba5f21031dff50cc2.ForeColor = System.Drawing.Color.Red
        Me.__n3ff9292ba5f21031dff50cc2.Location = New System.Drawing.Point(A.j.re(133564), A.j.re(133568))
        Me.__n3ff9292ba5f21031dff50cc2.Name = A.k.sj(233643)
        Me.__n3ff9292ba5f21031dff50cc2.Size = New System.Drawing.Size(A.j.re(133572), A.j.re(133576))
        Me.__n3ff9292ba5f21031dff50cc2.TabIndex = A.j.re(133580)
        Me.__n3ff9292ba5f21031dff50cc2.Text = A.k.sj(222796)
        '
        Me.__nbd3dd7a61e34584edd374ac1.AutoSize = A.j.re(133584) <> 0
        Me.__nbd3dd7a61e34584edd374ac1.Font = HiddenFont(A.k.sj(214097), A.j.aaor(133588), CType(A.j.re(133592), System.Drawing.FontStyle), CType(A.j.re(133596), System.Drawing.GraphicsUnit), CByte(A.j.re(133600)))
        Me.__nbd3dd7a61e34584edd374ac1.ForeColor = System.Drawing.Color.Red
        Me.__nbd3dd7a61e34584edd374ac1.Location = New System.Drawing.Point(A.j.re(133604), A.j.re(133608))
        Me.__nbd3dd7a61e34584edd374ac1.Name = A.k.sj(233628)
        Me.__nbd3dd7a61e34584edd374ac1.Size = New System.Drawing.Size(A.j.re(133612), A.j.re(133616))
        Me.__nbd3dd7a61e34584edd374ac1.TabIndex = A.j.re(133620)
        Me.__nbd3dd7a61e34584edd374ac1.Text = A.k.sj(222796)
        '
        Me.__n332078622e9d44ebffd2e1df.AutoSize = A.j.re(133624) <> 0
        Me.__n332078622e9d44ebffd2e1df.Font = HiddenFont(A.k.sj(214097), A.j.aaor(133628), CType(A.j.re(133632), System.Drawing.FontStyle), CType(A.j.re(133636), System.Drawing.GraphicsUnit), CByte(A.j.re(133640)))
        Me.__n332078622e9d44ebffd2e1df.ForeColor = System.Drawing.Color.Red
        Me.__n332078622e9d44ebffd2e1df.Location = New System.Drawing.Point(A.j.re(133644), A.j.re(133648))
        Me.__n332078622e9d44ebffd2e1df.Name = A.k.sj(227180)
        Me.__n332078622e9d44ebffd2e1df.Size = New System.Drawing.Size(A.j.re(133652), A.j.re(133656))
        Me.__n332078622e9d44ebffd2e1df.TabIndex = A.j.re(133660)
        Me.__n332078622e9d44ebffd2e1df.Text = A.k.sj(222796)
        '
        Me.__n5ef358b2b0d9ec7733f53e68.AutoSize = A.j.re(133664) <> 0
        Me.__n5ef358b2b0d9ec7733f53e68.Font = HiddenFont(A.k.sj(214097), A.j.aaor(133668), CType(A.j.re(133672), System.Drawing.FontStyle), CType(A.j.re(133676), System.Drawing.GraphicsUnit), CByte(A.j.re(133680)))
        Me.__n5ef358b2b0d9ec7733f53e68.ForeColor = System.Drawing.Color.Red
        Me.__n5ef358b2b0d9ec7733f53e68.Location = New System.Drawing.Point(A.j.re(133684), A.j.re(133688))
        Me.__n5ef358b2b0d9ec7733f53e68.Name = A.k.sj(230420)
        Me.__n5ef358b2b0d9ec7733f53e68.Size = New System.Drawing.Size(A.j.re(133692), A.j.re(133696))
        Me.__n5ef358b2b0d9ec7733f53e68.TabIndex = A.j.re(133700)
        Me.__n5ef358b2b0d9ec7733f53e68.Text = A.k.sj(222796)
        '
        Me.__n14016934aaeb3931346dc771.AutoSize = A.j.re(133704) <> 0
        Me.__n14016934aaeb3931346dc771.Font = HiddenFont(A.k.sj(214097), A.j.aaor(133708), CType(A.j.re(133712), System.Drawing.FontStyle), CType(A.j.re(133716), System.Drawing.GraphicsUnit), CByte(A.j.re(133720)))
        Me.__n14016934aaeb3931346dc771.ForeColor = System.Drawing.Color.Red
        Me.__n14016934aaeb3931346dc771.Location = New System.Drawing.Point(A.j.re(133724), A.j.re(133728))
        Me.__n14016934aaeb3931346dc771.Name = A.k.sj(297644)
        Me.__n14016934aaeb3931346dc771.Size = New System.Drawing.Size(A.j.re(133732), A.j.re(133736))
        Me.__n14016934aaeb3931346dc771.TabIndex = A.j.re(133740)
        Me.__n14016934aaeb3931346dc771.Text = A.k.sj(222796)
        '
        Me.__n690ba5b8a42559f61d848e99.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = CLng(A.j.re(133744))
        CBalloonToolTip1.Centered = A.j.re(133748) <> 0
        CBalloonToolTip1.DelayTime = A.j.re(133752)
        CBalloonToolTip1.ForeColor = CLng(A.j.re(133756))
        CBalloonToolTip1.Icon = CType(A.j.re(133760), WebControl.CBalloonToolTip.ttIconType)
        CBalloonToolTip1.PopupOnDemand = A.j.re(133764) <> 0
        CBalloonToolTip1.Style = CType(A.j.re(133768), WebControl.CBalloonToolTip.ttStyleEnum)
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = A.j.re(133772)
        Me.__n690ba5b8a42559f61d848e99.BaloonToolTip = CBalloonToolTip1
        Me.__n690ba5b8a42559f61d848e99.DropDownStyle = CType(A.j.re(133776), System.Windows.Forms.ComboBoxStyle)
        Me.__n690ba5b8a42559f61d848e99.EnterColor = System.Drawing.Color.Lavender
        Me.__n690ba5b8a42559f61d848e99.EnterForeColor = System.Drawing.Color.Black
        Me.__n690ba5b8a42559f61d848e99.ForeColor = System.Drawing.Color.Black
        Me.__n690ba5b8a42559f61d848e99.FormattingEnabled = A.j.re(133780) <> 0
        Me.__n690ba5b8a42559f61d848e99.LeaveColor = System.Drawing.Color.White
        Me.__n690ba5b8a42559f61d848e99.LeaveForeColor = System.Drawing.Color.Black
        Me.__n690ba5b8a42559f61d848e99.Location = New System.Drawing.Point(A.j.re(133784), A.j.re(133788))
        Me.__n690ba5b8a42559f61d848e99.Name = A.k.sj(392710)
        Me.__n690ba5b8a42559f61d848e99.Size = New System.Drawing.Size(A.j.re(133792), A.j.re(133796))
        Me.__n690ba5b8a42559f61d848e99.TabIndex = A.j.re(133800)
        '
        Me.__n3d73c0c831c942c1996ca667.AutoSize = A.j.re(133804) <> 0
        Me.__n3d73c0c831c942c1996ca667.Font = HiddenFont(A.k.sj(214097), A.j.aaor(133808), CType(A.j.re(133812), System.Drawing.FontStyle), CType(A.j.re(133816), System.Drawing.GraphicsUnit), CByte(A.j.re(133820)))
        Me.__n3d73c0c831c942c1996ca667.Location = New System.Drawing.Point(A.j.re(133824), A.j.re(133828))
        Me.__n3d73c0c831c942c1996ca667.Name = A.k.sj(392749)
        Me.__n3d73c0c831c942c1996ca667.Size = New System.Drawing.Size(A.j.re(133832), A.j.re(133836))
        Me.__n3d73c0c831c942c1996ca667.TabIndex = A.j.re(133840)
        Me.__n3d73c0c831c942c1996ca667.Tag = A.k.sj(392788)
        Me.__n3d73c0c831c942c1996ca667.Text = A.k.sj(242287)
        '
        Me.__n19d2caac5b173e21e7f0e6a7.Checked = A.j.re(133844) <> 0
        Me.__n19d2caac5b173e21e7f0e6a7.Format = HiddenPickerFormat(A.j.re(133848))
        Me.__n19d2caac5b173e21e7f0e6a7.Location = New System.Drawing.Point(A.j.re(133852), A.j.re(133856))
        Me.__n19d2caac5b173e21e7f0e6a7.Name = A.k.sj(392827)
        Me.__n19d2caac5b173e21e7f0e6a7.ShowCheckBox = A.j.re(133860) <> 0
        Me.__n19d2caac5b173e21e7f0e6a7.Size = New System.Drawing.Size(A.j.re(133864), A.j.re(133868))
        Me.__n19d2caac5b173e21e7f0e6a7.TabIndex = A.j.re(133872)
        '
        Me.__n907fc8ee5625eb4ce539e155.AutoSize = A.j.re(133876) <> 0
        Me.__n907fc8ee5625eb4ce539e155.Font = HiddenFont(A.k.sj(214097), A.j.aaor(133880), CType(A.j.re(133884), System.Drawing.FontStyle), CType(A.j.re(133888), System.Drawing.GraphicsUnit), CByte(A.j.re(133892)))
        Me.__n907fc8ee5625eb4ce539e155.Location = New System.Drawing.Point(A.j.re(133896), A.j.re(133900))
        Me.__n907fc8ee5625eb4ce539e155.Name = A.k.sj(392856)
        Me.__n907fc8ee5625eb4ce539e155.Size = New System.Drawing.Size(A.j.re(133904), A.j.re(133908))
        Me.__n907fc8ee5625eb4ce539e155.TabIndex = A.j.re(133912)
        Me.__n907fc8ee5625eb4ce539e155.Tag = A.k.sj(392885)
        Me.__n907fc8ee5625eb4ce539e155.Text = A.k.sj(242387)
        '
        Me.__n873003201bf934ec46e1bb3e.AutoFormat = CType(A.j.re(133916), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.__n873003201bf934ec46e1bb3e.BackColor = System.Drawing.Color.White
        Me.__n873003201bf934ec46e1bb3e.Backcolor1 = System.Drawing.Color.White
        Me.__n873003201bf934ec46e1bb3e.ConnectToListView = A.j.re(133920) <> 0
        Me.__n873003201bf934ec46e1bb3e.CustomInputTypeString = Nothing
        Me.__n873003201bf934ec46e1bb3e.EnterColor = System.Drawing.Color.White
        Me.__n873003201bf934ec46e1bb3e.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n873003201bf934ec46e1bb3e.EnterForeColor = System.Drawing.Color.Black
        Me.__n873003201bf934ec46e1bb3e.ForeColor = System.Drawing.Color.Black
        Me.__n873003201bf934ec46e1bb3e.HelpString = ""
        Me.__n873003201bf934ec46e1bb3e.InputType = CType(A.j.re(133924), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.__n873003201bf934ec46e1bb3e.IsValidated = A.j.re(133928) <> 0
        Me.__n873003201bf934ec46e1bb3e.LeaveColor = System.Drawing.Color.White
        Me.__n873003201bf934ec46e1bb3e.LeaveFocusColor = System.Drawing.Color.White
        Me.__n873003201bf934ec46e1bb3e.LeaveForeColor = System.Drawing.Color.Black
        Me.__n873003201bf934ec46e1bb3e.ListView = Nothing
        Me.__n873003201bf934ec46e1bb3e.Location = New System.Drawing.Point(A.j.re(133932), A.j.re(133936))
        Me.__n873003201bf934ec46e1bb3e.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n873003201bf934ec46e1bb3e.MandatoryField = A.j.re(133940) <> 0
        Me.__n873003201bf934ec46e1bb3e.Max = A.j.aaos(133944)
        Me.__n873003201bf934ec46e1bb3e.Min = A.j.aaos(133952)
        Me.__n873003201bf934ec46e1bb3e.Name = A.k.sj(392914)
        Me.__n873003201bf934ec46e1bb3e.OnEnterBackMoveFocus = A.j.re(133960) <> 0
        Me.__n873003201bf934ec46e1bb3e.OnLeftRightMoveFocus = A.j.re(133964) <> 0
        Me.__n873003201bf934ec46e1bb3e.Precision = CType(A.j.re(133968), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.__n873003201bf934ec46e1bb3e.RegularExpression = Nothing
        Me.__n873003201bf934ec46e1bb3e.RegularExpressionErrorMessage = Nothing
        Me.__n873003201bf934ec46e1bb3e.SearchColumnIndex = A.j.re(133972)
        Me.__n873003201bf934ec46e1bb3e.ShowHelp = A.j.re(133976) <> 0
        Me.__n873003201bf934ec46e1bb3e.ShowMessage = A.j.re(133980) <> 0
        Me.__n873003201bf934ec46e1bb3e.Size = New System.Drawing.Size(A.j.re(133984), A.j.re(133988))
        Me.__n873003201bf934ec46e1bb3e.TabIndex = A.j.re(133992)
        '
        Me.__nf25a3ecbac0116fdbb747757.AutoSize = A.j.re(133996) <> 0
        Me.__nf25a3ecbac0116fdbb747757.Font = HiddenFont(A.k.sj(214097), A.j.aaor(134000), CType(A.j.re(134004), System.Drawing.FontStyle), CType(A.j.re(134008), System.Drawing.GraphicsUnit), CByte(A.j.re(134012)))
        Me.__nf25a3ecbac0116fdbb747757.Location = New System.Drawing.Point(A.j.re(134016), A.j.re(134020))
        Me.__nf25a3ecbac0116fdbb747757.Name = A.k.sj(392937)
        Me.__nf25a3ecbac0116fdbb747757.Size = New System.Drawing.Size(A.j.re(134024), A.j.re(134028))
        Me.__nf25a3ecbac0116fdbb747757.TabIndex = A.j.re(134032)
        Me.__nf25a3ecbac0116fdbb747757.Tag = A.k.sj(392960)
        Me.__nf25a3ecbac0116fdbb747757.Text = A.k.sj(242469)
        '
        Me.__nae592fea7a46588094901044.Checked = A.j.re(134036) <> 0
        Me.__nae592fea7a46588094901044.Format = HiddenPickerFormat(A.j.re(134040))
        Me.__nae592fea7a46588094901044.Location = New System.Drawing.Point(A.j.re(134044), A.j.re(134048))
        Me.__nae592fea7a46588094901044.Name = A.k.sj(304777)
        Me.__nae592fea7a46588094901044.ShowCheckBox = A.j.re(134052) <> 0
        Me.__nae592fea7a46588094901044.Size = New System.Drawing.Size(A.j.re(134056), A.j.re(134060))
        Me.__nae592fea7a46588094901044.TabIndex = A.j.re(134064)
        '
        Me.__n0cbe2530826620a35c083d1e.AutoSize = A.j.re(134068) <> 0
        Me.__n0cbe2530826620a35c083d1e.Font = HiddenFont(A.k.sj(214097), A.j.aaor(134072), CType(A.j.re(134076), System.Drawing.FontStyle), CType(A.j.re(134080), System.Drawing.GraphicsUnit), CByte(A.j.re(134084)))
        Me.__n0cbe2530826620a35c083d1e.Location = New System.Drawing.Point(A.j.re(134088), A.j.re(134092))
        Me.__n0cbe2530826620a35c083d1e.Name = A.k.sj(304794)
        Me.__n0cbe2530826620a35c083d1e.Size = New System.Drawing.Size(A.j.re(134096), A.j.re(134100))
        Me.__n0cbe2530826620a35c083d1e.TabIndex = A.j.re(134104)
        Me.__n0cbe2530826620a35c083d1e.Tag = A.k.sj(304811)
        Me.__n0cbe2530826620a35c083d1e.Text = A.k.sj(304828)
        '
        Me.__n2d37035d29adb13da1bc43a5.AutoFormat = CType(A.j.re(134108), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.__n2d37035d29adb13da1bc43a5.BackColor = System.Drawing.Color.White
        Me.__n2d37035d29adb13da1bc43a5.Backcolor1 = System.Drawing.Color.White
        Me.__n2d37035d29adb13da1bc43a5.ConnectToListView = A.j.re(134112) <> 0
        Me.__n2d37035d29adb13da1bc43a5.CustomInputTypeString = Nothing
        Me.__n2d37035d29adb13da1bc43a5.EnterColor = System.Drawing.Color.White
        Me.__n2d37035d29adb13da1bc43a5.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n2d37035d29adb13da1bc43a5.EnterForeColor = System.Drawing.Color.Black
        Me.__n2d37035d29adb13da1bc43a5.ForeColor = System.Drawing.Color.Black
        Me.__n2d37035d29adb13da1bc43a5.HelpString = ""
        Me.__n2d37035d29adb13da1bc43a5.InputType = CType(A.j.re(134116), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.__n2d37035d29adb13da1bc43a5.IsValidated = A.j.re(134120) <> 0
        Me.__n2d37035d29adb13da1bc43a5.LeaveColor = System.Drawing.Color.White
        Me.__n2d37035d29adb13da1bc43a5.LeaveFocusColor = System.Drawing.Color.White
        Me.__n2d37035d29adb13da1bc43a5.LeaveForeColor = System.Drawing.Color.Black
        Me.__n2d37035d29adb13da1bc43a5.ListView = Nothing
        Me.__n2d37035d29adb13da1bc43a5.Location = New System.Drawing.Point(A.j.re(134124), A.j.re(134128))
        Me.__n2d37035d29adb13da1bc43a5.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n2d37035d29adb13da1bc43a5.MandatoryField = A.j.re(134132) <> 0
        Me.__n2d37035d29adb13da1bc43a5.Max = A.j.aaos(134136)
        Me.__n2d37035d29adb13da1bc43a5.Min = A.j.aaos(134144)
        Me.__n2d37035d29adb13da1bc43a5.Name = A.k.sj(304841)
        Me.__n2d37035d29adb13da1bc43a5.OnEnterBackMoveFocus = A.j.re(134152) <> 0
        Me.__n2d37035d29adb13da1bc43a5.OnLeftRightMoveFocus = A.j.re(134156) <> 0
        Me.__n2d37035d29adb13da1bc43a5.Precision = CType(A.j.re(134160), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.__n2d37035d29adb13da1bc43a5.RegularExpression = Nothing
        Me.__n2d37035d29adb13da1bc43a5.RegularExpressionErrorMessage = Nothing
        Me.__n2d37035d29adb13da1bc43a5.SearchColumnIndex = A.j.re(134164)
        Me.__n2d37035d29adb13da1bc43a5.ShowHelp = A.j.re(134168) <> 0
        Me.__n2d37035d29adb13da1bc43a5.ShowMessage = A.j.re(134172) <> 0
        Me.__n2d37035d29adb13da1bc43a5.Size = New System.Drawing.Size(A.j.re(134176), A.j.re(134180))
        Me.__n2d37035d29adb13da1bc43a5.TabIndex = A.j.re(134184)
        '
        Me.__nf038decc242e73ab95e6a7bc.AutoSize = A.j.re(134188) <> 0
        Me.__nf038decc242e73ab95e6a7bc.Font = HiddenFont(A.k.sj(214097), A.j.aaor(134192), CType(A.j.re(134196), System.Drawing.FontStyle), CType(A.j.re(134200), System.Drawing.GraphicsUnit), CByte(A.j.re(134204)))
        Me.__nf038decc242e73ab95e6a7bc.Location = New System.Drawing.Point(A.j.re(134208), A.j.re(134212))
        Me.__nf038decc242e73ab95e6a7bc.Name = A.k.sj(304860)
        Me.__nf038decc242e73ab95e6a7bc.Size = New System.Drawing.Size(A.j.re(134216), A.j.re(134220))
        Me.__nf038decc242e73ab95e6a7bc.TabIndex = A.j.re(134224)
        Me.__nf038decc242e73ab95e6a7bc.Tag = A.k.sj(304388)
        Me.__nf038decc242e73ab95e6a7bc.Text = A.k.sj(304879)
        '
        Me.__nba3f41a0f9a89d07b7bfb26e.AutoSize = A.j.re(134228) <> 0
        Me.__nba3f41a0f9a89d07b7bfb26e.Font = HiddenFont(A.k.sj(214097), A.j.aaor(134232), CType(A.j.re(134236), System.Drawing.FontStyle), CType(A.j.re(134240), System.Drawing.GraphicsUnit), CByte(A.j.re(134244)))
        Me.__nba3f41a0f9a89d07b7bfb26e.Location = New System.Drawing.Point(A.j.re(134248), A.j.re(134252))
        Me.__nba3f41a0f9a89d07b7bfb26e.Name = A.k.sj(225208)
        Me.__nba3f41a0f9a89d07b7bfb26e.Size = New System.Drawing.Size(A.j.re(134256), A.j.re(134260))
        Me.__nba3f41a0f9a89d07b7bfb26e.TabIndex = A.j.re(134264)
        Me.__nba3f41a0f9a89d07b7bfb26e.Text = A.k.sj(392983)
        '
        Me.__nb0dc5c381a7c21a3fa9fdc2b.AutoSize = A.j.re(134268) <> 0
        Me.__nb0dc5c381a7c21a3fa9fdc2b.Font = HiddenFont(A.k.sj(214097), A.j.aaor(134272), CType(A.j.re(134276), System.Drawing.FontStyle), CType(A.j.re(134280), System.Drawing.GraphicsUnit), CByte(A.j.re(134284)))
        Me.__nb0dc5c381a7c21a3fa9fdc2b.Location = New System.Drawing.Point(A.j.re(134288), A.j.re(134292))
        Me.__nb0dc5c381a7c21a3fa9fdc2b.Name = A.k.sj(240651)
        Me.__nb0dc5c381a7c21a3fa9fdc2b.Size = New System.Drawing.Size(A.j.re(134296), A.j.re(134300))
        Me.__nb0dc5c381a7c21a3fa9fdc2b.TabIndex = A.j.re(134304)
        Me.__nb0dc5c381a7c21a3fa9fdc2b.Text = A.k.sj(393078)
        '
        Me.__n556fc67dccaa745d4770d698.AutoSize = A.j.re(134308) <> 0
        Me.__n556fc67dccaa745d4770d698.Font = HiddenFont(A.k.sj(214097), A.j.aaor(134312), CType(A.j.re(134316), System.Drawing.FontStyle), CType(A.j.re(134320), System.Drawing.GraphicsUnit), CByte(A.j.re(134324)))
        Me.__n556fc67dccaa745d4770d698.Location = New System.Drawing.Point(A.j.re(134328), A.j.re(134332))
        Me.__n556fc67dccaa745d4770d698.Name = A.k.sj(225230)
        Me.__n556fc67dccaa745d4770d698.Size = New System.Drawing.Size(A.j.re(134336), A.j.re(134340))
        Me.__n556fc67dccaa745d4770d698.TabIndex = A.j.re(134344)
        Me.__n556fc67dccaa745d4770d698.Text = A.k.sj(393210)
        '
        Me.__n742ef2bb209e9ea73760a276.Checked = A.j.re(134348) <> 0
        Me.__n742ef2bb209e9ea73760a276.Format = HiddenPickerFormat(A.j.re(134352))
        Me.__n742ef2bb209e9ea73760a276.Location = New System.Drawing.Point(A.j.re(134356), A.j.re(134360))
        Me.__n742ef2bb209e9ea73760a276.Name = A.k.sj(309966)
        Me.__n742ef2bb209e9ea73760a276.ShowCheckBox = A.j.re(134364) <> 0
        Me.__n742ef2bb209e9ea73760a276.Size = New System.Drawing.Size(A.j.re(134368), A.j.re(134372))
        Me.__n742ef2bb209e9ea73760a276.TabIndex = A.j.re(134376)
        '
        Me.__ne52a17ac92fe77c8d553d5a4.AutoSize = A.j.re(134380) <> 0
        Me.__ne52a17ac92fe77c8d553d5a4.Font = HiddenFont(A.k.sj(214097), A.j.aaor(134384), CType(A.j.re(134388), System.Drawing.FontStyle), CType(A.j.re(134392), System.Drawing.GraphicsUnit), CByte(A.j.re(134396)))
        Me.__ne52a17ac92fe77c8d553d5a4.Location = New System.Drawing.Point(A.j.re(134400), A.j.re(134404))
        Me.__ne52a17ac92fe77c8d553d5a4.Name = A.k.sj(309781)
        Me.__ne52a17ac92fe77c8d553d5a4.Size = New System.Drawing.Size(A.j.re(134408), A.j.re(134412))
        Me.__ne52a17ac92fe77c8d553d5a4.TabIndex = A.j.re(134416)
        Me.__ne52a17ac92fe77c8d553d5a4.Tag = A.k.sj(393239)
        Me.__ne52a17ac92fe77c8d553d5a4.Text = A.k.sj(393274)
        '
        Me.__nffd2b38b328fe2e10d03587f.BackColor = System.Drawing.Color.White
        CBalloonToolTip2.BackColor = CLng(A.j.re(134420))
        CBalloonToolTip2.Centered = A.j.re(134424) <> 0
        CBalloonToolTip2.DelayTime = A.j.re(134428)
        CBalloonToolTip2.ForeColor = CLng(A.j.re(134432))
        CBalloonToolTip2.Icon = CType(A.j.re(134436), WebControl.CBalloonToolTip.ttIconType)
        CBalloonToolTip2.PopupOnDemand = A.j.re(134440) <> 0
        CBalloonToolTip2.Style = CType(A.j.re(134444), WebControl.CBalloonToolTip.ttStyleEnum)
        CBalloonToolTip2.TipFont = Nothing
        CBalloonToolTip2.TipText = Nothing
        CBalloonToolTip2.Title = Nothing
        CBalloonToolTip2.VisibleTime = A.j.re(134448)
        Me.__nffd2b38b328fe2e10d03587f.BaloonToolTip = CBalloonToolTip2
        Me.__nffd2b38b328fe2e10d03587f.DropDownStyle = CType(A.j.re(134452), System.Windows.Forms.ComboBoxStyle)
        Me.__nffd2b38b328fe2e10d03587f.EnterColor = System.Drawing.Color.Lavender
        Me.__nffd2b38b328fe2e10d03587f.EnterForeColor = System.Drawing.Color.Black
        Me.__nffd2b38b328fe2e10d03587f.ForeColor = System.Drawing.Color.Black
        Me.__nffd2b38b328fe2e10d03587f.FormattingEnabled = A.j.re(134456) <> 0
        Me.__nffd2b38b328fe2e10d03587f.LeaveColor = System.Drawing.Color.White
        Me.__nffd2b38b328fe2e10d03587f.LeaveForeColor = System.Drawing.Color.Black
        Me.__nffd2b38b328fe2e10d03587f.Location = New System.Drawing.Point(A.j.re(134460), A.j.re(134464))
        Me.__nffd2b38b328fe2e10d03587f.Name = A.k.sj(393371)
        Me.__nffd2b38b328fe2e10d03587f.Size = New System.Drawing.Size(A.j.re(134468), A.j.re(134472))
        Me.__nffd2b38b328fe2e10d03587f.TabIndex = A.j.re(134476)
        '
        Me.__na8d5dd63fba471ebcb1f3e8f.AutoSize = A.j.re(134480) <> 0
        Me.__na8d5dd63fba471ebcb1f3e8f.Font = HiddenFont(A.k.sj(214097), A.j.aaor(134484), CType(A.j.re(134488), System.Drawing.FontStyle), CType(A.j.re(134492), System.Drawing.GraphicsUnit), CByte(A.j.re(134496)))
        Me.__na8d5dd63fba471ebcb1f3e8f.Location = New System.Drawing.Point(A.j.re(134500), A.j.re(134504))
        Me.__na8d5dd63fba471ebcb1f3e8f.Name = A.k.sj(393406)
        Me.__na8d5dd63fba471ebcb1f3e8f.Size = New System.Drawing.Size(A.j.re(134508), A.j.re(134512))
        Me.__na8d5dd63fba471ebcb1f3e8f.TabIndex = A.j.re(134516)
        Me.__na8d5dd63fba471ebcb1f3e8f.Tag = A.k.sj(393441)
        Me.__na8d5dd63fba471ebcb1f3e8f.Text = A.k.sj(393476)
        '
        Me.__n2d88972e9536ba54deed37db.Checked = A.j.re(134520) <> 0
        Me.__n2d88972e9536ba54deed37db.Format = HiddenPickerFormat(A.j.re(134524))
        Me.__n2d88972e9536ba54deed37db.Location = New System.Drawing.Point(A.j.re(134528), A.j.re(134532))
        Me.__n2d88972e9536ba54deed37db.Name = A.k.sj(242330)
        Me.__n2d88972e9536ba54deed37db.ShowCheckBox = A.j.re(134536) <> 0
        Me.__n2d88972e9536ba54deed37db.Size = New System.Drawing.Size(A.j.re(134540), A.j.re(134544))
        Me.__n2d88972e9536ba54deed37db.TabIndex = A.j.re(134548)
        '
        Me.__nee9040f65c341855e070ff43.Checked = A.j.re(134552) <> 0
        Me.__nee9040f65c341855e070ff43.Format = HiddenPickerFormat(A.j.re(134556))
        Me.__nee9040f65c341855e070ff43.Location = New System.Drawing.Point(A.j.re(134560), A.j.re(134564))
        Me.__nee9040f65c341855e070ff43.Name = A.k.sj(393555)
        Me.__nee9040f65c341855e070ff43.ShowCheckBox = A.j.re(134568) <> 0
        Me.__nee9040f65c341855e070ff43.Size = New System.Drawing.Size(A.j.re(134572), A.j.re(134576))
        Me.__nee9040f65c341855e070ff43.TabIndex = A.j.re(134580)
        '
        Me.__n8655173af1ec080de2dae0c6.Checked = A.j.re(134584) <> 0
        Me.__n8655173af1ec080de2dae0c6.Format = HiddenPickerFormat(A.j.re(134588))
        Me.__n8655173af1ec080de2dae0c6.Location = New System.Drawing.Point(A.j.re(134592), A.j.re(134596))
        Me.__n8655173af1ec080de2dae0c6.Name = A.k.sj(288754)
        Me.__n8655173af1ec080de2dae0c6.ShowCheckBox = A.j.re(134600) <> 0
        Me.__n8655173af1ec080de2dae0c6.Size = New System.Drawing.Size(A.j.re(134604), A.j.re(134608))
        Me.__n8655173af1ec080de2dae0c6.TabIndex = A.j.re(134612)
        '
        Me.__n62c5e5f8411632eb7f39af42.AutoSize = A.j.re(134616) <> 0
        Me.__n62c5e5f8411632eb7f39af42.Font = HiddenFont(A.k.sj(214097), A.j.aaor(134620), CType(A.j.re(134624), System.Drawing.FontStyle), CType(A.j.re(134628), System.Drawing.GraphicsUnit), CByte(A.j.re(134632)))
        Me.__n62c5e5f8411632eb7f39af42.Location = New System.Drawing.Point(A.j.re(134636), A.j.re(134640))
        Me.__n62c5e5f8411632eb7f39af42.Name = A.k.sj(288679)
        Me.__n62c5e5f8411632eb7f39af42.Size = New System.Drawing.Size(A.j.re(134644), A.j.re(134648))
        Me.__n62c5e5f8411632eb7f39af42.TabIndex = A.j.re(134652)
        Me.__n62c5e5f8411632eb7f39af42.Tag = A.k.sj(393578)
        Me.__n62c5e5f8411632eb7f39af42.Text = A.k.sj(365444)
        '
        Me.__n88a570240d07fd1ed883b7b9.AutoSize = A.j.re(134656) <> 0
        Me.__n88a570240d07fd1ed883b7b9.Font = HiddenFont(A.k.sj(214097), A.j.aaor(134660), CType(A.j.re(134664), System.Drawing.FontStyle), CType(A.j.re(134668), System.Drawing.GraphicsUnit), CByte(A.j.re(134672)))
        Me.__n88a570240d07fd1ed883b7b9.Location = New System.Drawing.Point(A.j.re(134676), A.j.re(134680))
        Me.__n88a570240d07fd1ed883b7b9.Name = A.k.sj(227493)
        Me.__n88a570240d07fd1ed883b7b9.Size = New System.Drawing.Size(A.j.re(134684), A.j.re(134688))
        Me.__n88a570240d07fd1ed883b7b9.TabIndex = A.j.re(134692)
        Me.__n88a570240d07fd1ed883b7b9.Text = A.k.sj(226183)
        '
        Me.__n067dba1d4cb3765f24fcd163.AutoSize = A.j.re(134696) <> 0
        Me.__n067dba1d4cb3765f24fcd163.Font = HiddenFont(A.k.sj(214097), A.j.aaor(134700), CType(A.j.re(134704), System.Drawing.FontStyle), CType(A.j.re(134708), System.Drawing.GraphicsUnit), CByte(A.j.re(134712)))
        Me.__n067dba1d4cb3765f24fcd163.Location = New System.Drawing.Point(A.j.re(134716), A.j.re(134720))
        Me.__n067dba1d4cb3765f24fcd163.Name = A.k.sj(288781)
        Me.__n067dba1d4cb3765f24fcd163.Size = New System.Drawing.Size(A.j.re(134724), A.j.re(134728))
        Me.__n067dba1d4cb3765f24fcd163.TabIndex = A.j.re(134732)
        Me.__n067dba1d4cb3765f24fcd163.Tag = A.k.sj(288808)
        Me.__n067dba1d4cb3765f24fcd163.Text = A.k.sj(365365)
        '
        Me.__n434437dd2e551013d4d24b6c.AutoSize = A.j.re(134736) <> 0
        Me.__n434437dd2e551013d4d24b6c.Font = HiddenFont(A.k.sj(214097), A.j.aaor(134740), CType(A.j.re(134744), System.Drawing.FontStyle), CType(A.j.re(134748), System.Drawing.GraphicsUnit), CByte(A.j.re(134752)))
        Me.__n434437dd2e551013d4d24b6c.Location = New System.Drawing.Point(A.j.re(134756), A.j.re(134760))
        Me.__n434437dd2e551013d4d24b6c.Name = A.k.sj(227710)
        Me.__n434437dd2e551013d4d24b6c.Size = New System.Drawing.Size(A.j.re(134764), A.j.re(134768))
        Me.__n434437dd2e551013d4d24b6c.TabIndex = A.j.re(134772)
        Me.__n434437dd2e551013d4d24b6c.Text = A.k.sj(225245)
        '
        Me.__n8d7f7d4d96368539325e532f.AutoSize = A.j.re(134776) <> 0
        Me.__n8d7f7d4d96368539325e532f.Font = HiddenFont(A.k.sj(214097), A.j.aaor(134780), CType(A.j.re(134784), System.Drawing.FontStyle), CType(A.j.re(134788), System.Drawing.GraphicsUnit), CByte(A.j.re(134792)))
        Me.__n8d7f7d4d96368539325e532f.Location = New System.Drawing.Point(A.j.re(134796), A.j.re(134800))
        Me.__n8d7f7d4d96368539325e532f.Name = A.k.sj(222828)
        Me.__n8d7f7d4d96368539325e532f.Size = New System.Drawing.Size(A.j.re(134804), A.j.re(134808))
        Me.__n8d7f7d4d96368539325e532f.TabIndex = A.j.re(134812)
        Me.__n8d7f7d4d96368539325e532f.Tag = ""
        Me.__n8d7f7d4d96368539325e532f.Text = A.k.sj(393601)
        '
        Me.__nbd6e29718aa3b7dd0d1df56c.AutoSize = A.j.re(134816) <> 0
        Me.__nbd6e29718aa3b7dd0d1df56c.Font = HiddenFont(A.k.sj(214097), A.j.aaor(134820), CType(A.j.re(134824), System.Drawing.FontStyle), CType(A.j.re(134828), System.Drawing.GraphicsUnit), CByte(A.j.re(134832)))
        Me.__nbd6e29718aa3b7dd0d1df56c.Location = New System.Drawing.Point(A.j.re(134836), A.j.re(134840))
        Me.__nbd6e29718aa3b7dd0d1df56c.Name = A.k.sj(222781)
        Me.__nbd6e29718aa3b7dd0d1df56c.Size = New System.Drawing.Size(A.j.re(134844), A.j.re(134848))
        Me.__nbd6e29718aa3b7dd0d1df56c.TabIndex = A.j.re(134852)
        Me.__nbd6e29718aa3b7dd0d1df56c.Text = A.k.sj(223766)
        '
        Me.__na352b1a99ea9f8e7a2db9014.Checked = A.j.re(134856) <> 0
        Me.__na352b1a99ea9f8e7a2db9014.Format = HiddenPickerFormat(A.j.re(134860))
        Me.__na352b1a99ea9f8e7a2db9014.Location = New System.Drawing.Point(A.j.re(134864), A.j.re(134868))
        Me.__na352b1a99ea9f8e7a2db9014.Name = A.k.sj(393694)
        Me.__na352b1a99ea9f8e7a2db9014.ShowCheckBox = A.j.re(134872) <> 0
        Me.__na352b1a99ea9f8e7a2db9014.Size = New System.Drawing.Size(A.j.re(134876), A.j.re(134880))
        Me.__na352b1a99ea9f8e7a2db9014.TabIndex = A.j.re(134884)
        '
        Me.__n730cf5cef8fe9097fe1f450c.AutoSize = A.j.re(134888) <> 0
        Me.__n730cf5cef8fe9097fe1f450c.Font = HiddenFont(A.k.sj(214097), A.j.aaor(134892), CType(A.j.re(134896), System.Drawing.FontStyle), CType(A.j.re(134900), System.Drawing.GraphicsUnit), CByte(A.j.re(134904)))
        Me.__n730cf5cef8fe9097fe1f450c.ForeColor = System.Drawing.Color.Red
        Me.__n730cf5cef8fe9097fe1f450c.Location = New System.Drawing.Point(A.j.re(134908), A.j.re(134912))
        Me.__n730cf5cef8fe9097fe1f450c.Name = A.k.sj(231138)
        Me.__n730cf5cef8fe9097fe1f450c.Size = New System.Drawing.Size(A.j.re(134916), A.j.re(134920))
        Me.__n730cf5cef8fe9097fe1f450c.TabIndex = A.j.re(134924)
        Me.__n730cf5cef8fe9097fe1f450c.Text = A.k.sj(222796)
        '
        Me.__nddc33e37775dda87f02e504e.AutoSize = A.j.re(134928) <> 0
        Me.__nddc33e37775dda87f02e504e.Font = HiddenFont(A.k.sj(214097), A.j.aaor(134932), CType(A.j.re(134936), System.Drawing.FontStyle), CType(A.j.re(134940), System.Drawing.GraphicsUnit), CByte(A.j.re(134944)))
        Me.__nddc33e37775dda87f02e504e.Location = New System.Drawing.Point(A.j.re(134948), A.j.re(134952))
        Me.__nddc33e37775dda87f02e504e.Name = A.k.sj(393725)
        Me.__nddc33e37775dda87f02e504e.Size = New System.Drawing.Size(A.j.re(134956), A.j.re(134960))
        Me.__nddc33e37775dda87f02e504e.TabIndex = A.j.re(134964)
        Me.__nddc33e37775dda87f02e504e.Tag = A.k.sj(393756)
        Me.__nddc33e37775dda87f02e504e.Text = A.k.sj(393787)
        '
        Me.__n951a5261ad98036aba4de65a.AutoSize = A.j.re(134968) <> 0
        Me.__n951a5261ad98036aba4de65a.Font = HiddenFont(A.k.sj(214097), A.j.aaor(134972), CType(A.j.re(134976), System.Drawing.FontStyle), CType(A.j.re(134980), System.Drawing.GraphicsUnit), CByte(A.j.re(134984)))
        Me.__n951a5261ad98036aba4de65a.Location = New System.Drawing.Point(A.j.re(134988), A.j.re(134992))
        Me.__n951a5261ad98036aba4de65a.Name = A.k.sj(223264)
        Me.__n951a5261ad98036aba4de65a.Size = New System.Drawing.Size(A.j.re(134996), A.j.re(135000))
        Me.__n951a5261ad98036aba4de65a.TabIndex = A.j.re(135004)
        Me.__n951a5261ad98036aba4de65a.Text = A.k.sj(224384)
        '
        Me.__n4a095b18e3bbcbddb68389e0.AutoSize = A.j.re(135008) <> 0
        Me.__n4a095b18e3bbcbddb68389e0.Font = HiddenFont(A.k.sj(214097), A.j.aaor(135012), CType(A.j.re(135016), System.Drawing.FontStyle), CType(A.j.re(135020), System.Drawing.GraphicsUnit), CByte(A.j.re(135024)))
        Me.__n4a095b18e3bbcbddb68389e0.ForeColor = System.Drawing.Color.Red
        Me.__n4a095b18e3bbcbddb68389e0.Location = New System.Drawing.Point(A.j.re(135028), A.j.re(135032))
        Me.__n4a095b18e3bbcbddb68389e0.Name = A.k.sj(224727)
        Me.__n4a095b18e3bbcbddb68389e0.Size = New System.Drawing.Size(A.j.re(135036), A.j.re(135040))
        Me.__n4a095b18e3bbcbddb68389e0.TabIndex = A.j.re(135044)
        Me.__n4a095b18e3bbcbddb68389e0.Text = A.k.sj(222796)
        '
        Me.__n34d9ef9208d1b26bc3c7c614.AutoFormat = CType(A.j.re(135048), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.__n34d9ef9208d1b26bc3c7c614.BackColor = System.Drawing.Color.White
        Me.__n34d9ef9208d1b26bc3c7c614.Backcolor1 = System.Drawing.Color.White
        Me.__n34d9ef9208d1b26bc3c7c614.ConnectToListView = A.j.re(135052) <> 0
        Me.__n34d9ef9208d1b26bc3c7c614.CustomInputTypeString = Nothing
        Me.__n34d9ef9208d1b26bc3c7c614.EnterColor = System.Drawing.Color.White
        Me.__n34d9ef9208d1b26bc3c7c614.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n34d9ef9208d1b26bc3c7c614.EnterForeColor = System.Drawing.Color.Black
        Me.__n34d9ef9208d1b26bc3c7c614.ForeColor = System.Drawing.Color.Black
        Me.__n34d9ef9208d1b26bc3c7c614.HelpString = ""
        Me.__n34d9ef9208d1b26bc3c7c614.InputType = CType(A.j.re(135056), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.__n34d9ef9208d1b26bc3c7c614.IsValidated = A.j.re(135060) <> 0
        Me.__n34d9ef9208d1b26bc3c7c614.LeaveColor = System.Drawing.Color.White
        Me.__n34d9ef9208d1b26bc3c7c614.LeaveFocusColor = System.Drawing.Color.White
        Me.__n34d9ef9208d1b26bc3c7c614.LeaveForeColor = System.Drawing.Color.Black
        Me.__n34d9ef9208d1b26bc3c7c614.ListView = Nothing
        Me.__n34d9ef9208d1b26bc3c7c614.Location = New System.Drawing.Point(A.j.re(135064), A.j.re(135068))
        Me.__n34d9ef9208d1b26bc3c7c614.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n34d9ef9208d1b26bc3c7c614.MandatoryField = A.j.re(135072) <> 0
        Me.__n34d9ef9208d1b26bc3c7c614.Max = A.j.aaos(135076)
        Me.__n34d9ef9208d1b26bc3c7c614.Min = A.j.aaos(135084)
        Me.__n34d9ef9208d1b26bc3c7c614.Multiline = A.j.re(135092) <> 0
        Me.__n34d9ef9208d1b26bc3c7c614.Name = A.k.sj(393818)
        Me.__n34d9ef9208d1b26bc3c7c614.OnEnterBackMoveFocus = A.j.re(135096) <> 0
        Me.__n34d9ef9208d1b26bc3c7c614.OnLeftRightMoveFocus = A.j.re(135100) <> 0
        Me.__n34d9ef9208d1b26bc3c7c614.Precision = CType(A.j.re(135104), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.__n34d9ef9208d1b26bc3c7c614.RegularExpression = Nothing
        Me.__n34d9ef9208d1b26bc3c7c614.RegularExpressionErrorMessage = Nothing
        Me.__n34d9ef9208d1b26bc3c7c614.SearchColumnIndex = A.j.re(135108)
        Me.__n34d9ef9208d1b26bc3c7c614.ShowHelp = A.j.re(135112) <> 0
        Me.__n34d9ef9208d1b26bc3c7c614.ShowMessage = A.j.re(135116) <> 0
        Me.__n34d9ef9208d1b26bc3c7c614.Size = New System.Drawing.Size(A.j.re(135120), A.j.re(135124))
        Me.__n34d9ef9208d1b26bc3c7c614.TabIndex = A.j.re(135128)
        '
        Me.__n3da5c199770b6698291ece54.AutoSize = A.j.re(135132) <> 0
        Me.__n3da5c199770b6698291ece54.Font = HiddenFont(A.k.sj(214097), A.j.aaor(135136), CType(A.j.re(135140), System.Drawing.FontStyle), CType(A.j.re(135144), System.Drawing.GraphicsUnit), CByte(A.j.re(135148)))
        Me.__n3da5c199770b6698291ece54.Location = New System.Drawing.Point(A.j.re(135152), A.j.re(135156))
        Me.__n3da5c199770b6698291ece54.Name = A.k.sj(393847)
        Me.__n3da5c199770b6698291ece54.Size = New System.Drawing.Size(A.j.re(135160), A.j.re(135164))
        Me.__n3da5c199770b6698291ece54.TabIndex = A.j.re(135168)
        Me.__n3da5c199770b6698291ece54.Tag = A.k.sj(393876)
        Me.__n3da5c199770b6698291ece54.Text = A.k.sj(393905)
        '
        Me.__nc79b932e1e1da3c0e098e5ad.AutoSize = A.j.re(135172) <> 0
        Me.__nc79b932e1e1da3c0e098e5ad.Font = HiddenFont(A.k.sj(214097), A.j.aaor(135176), CType(A.j.re(135180), System.Drawing.FontStyle), CType(A.j.re(135184), System.Drawing.GraphicsUnit), CByte(A.j.re(135188)))
        Me.__nc79b932e1e1da3c0e098e5ad.Location = New System.Drawing.Point(A.j.re(135192), A.j.re(135196))
        Me.__nc79b932e1e1da3c0e098e5ad.Name = A.k.sj(226168)
        Me.__nc79b932e1e1da3c0e098e5ad.Size = New System.Drawing.Size(A.j.re(135200), A.j.re(135204))
        Me.__nc79b932e1e1da3c0e098e5ad.TabIndex = A.j.re(135208)
        Me.__nc79b932e1e1da3c0e098e5ad.Text = A.k.sj(225203)
        '
        Me.__n452ba1ddef80246c48be7690.AutoSize = A.j.re(135212) <> 0
        Me.__n452ba1ddef80246c48be7690.Font = HiddenFont(A.k.sj(214097), A.j.aaor(135216), CType(A.j.re(135220), System.Drawing.FontStyle), CType(A.j.re(135224), System.Drawing.GraphicsUnit), CByte(A.j.re(135228)))
        Me.__n452ba1ddef80246c48be7690.ForeColor = System.Drawing.Color.Red
        Me.__n452ba1ddef80246c48be7690.Location = New System.Drawing.Point(A.j.re(135232), A.j.re(135236))
        Me.__n452ba1ddef80246c48be7690.Name = A.k.sj(233613)
        Me.__n452ba1ddef80246c48be7690.Size = New System.Drawing.Size(A.j.re(135240), A.j.re(135244))
        Me.__n452ba1ddef80246c48be7690.TabIndex = A.j.re(135248)
        Me.__n452ba1ddef80246c48be7690.Text = A.k.sj(222796)
        '
        Me.__n68aa2e2ee5dff96e3355e6c7.AutoSize = A.j.re(135252) <> 0
        Me.__n68aa2e2ee5dff96e3355e6c7.Font = HiddenFont(A.k.sj(214097), A.j.aaor(135256), CType(A.j.re(135260), System.Drawing.FontStyle), CType(A.j.re(135264), System.Drawing.GraphicsUnit), CByte(A.j.re(135268)))
        Me.__n68aa2e2ee5dff96e3355e6c7.ForeColor = System.Drawing.Color.Red
        Me.__n68aa2e2ee5dff96e3355e6c7.Location = New System.Drawing.Point(A.j.re(135272), A.j.re(135276))
        Me.__n68aa2e2ee5dff96e3355e6c7.Name = A.k.sj(230435)
        Me.__n68aa2e2ee5dff96e3355e6c7.Size = New System.Drawing.Size(A.j.re(135280), A.j.re(135284))
        Me.__n68aa2e2ee5dff96e3355e6c7.TabIndex = A.j.re(135288)
        Me.__n68aa2e2ee5dff96e3355e6c7.Text = A.k.sj(222796)
        '
        Me.__n83891d7fe85c33e52c8b4e58.BackColor = System.Drawing.Color.White
        CBalloonToolTip3.BackColor = CLng(A.j.re(135292))
        CBalloonToolTip3.Centered = A.j.re(135296) <> 0
        CBalloonToolTip3.DelayTime = A.j.re(135300)
        CBalloonToolTip3.ForeColor = CLng(A.j.re(135304))
        CBalloonToolTip3.Icon = CType(A.j.re(135308), WebControl.CBalloonToolTip.ttIconType)
        CBalloonToolTip3.PopupOnDemand = A.j.re(135312) <> 0
        CBalloonToolTip3.Style = CType(A.j.re(135316), WebControl.CBalloonToolTip.ttStyleEnum)
        CBalloonToolTip3.TipFont = Nothing
        CBalloonToolTip3.TipText = Nothing
        CBalloonToolTip3.Title = Nothing
        CBalloonToolTip3.VisibleTime = A.j.re(135320)
        Me.__n83891d7fe85c33e52c8b4e58.BaloonToolTip = CBalloonToolTip3
        Me.__n83891d7fe85c33e52c8b4e58.DropDownStyle = CType(A.j.re(135324), System.Windows.Forms.ComboBoxStyle)
        Me.__n83891d7fe85c33e52c8b4e58.EnterColor = System.Drawing.Color.Lavender
        Me.__n83891d7fe85c33e52c8b4e58.EnterForeColor = System.Drawing.Color.Black
        Me.__n83891d7fe85c33e52c8b4e58.ForeColor = System.Drawing.Color.Black
        Me.__n83891d7fe85c33e52c8b4e58.FormattingEnabled = A.j.re(135328) <> 0
        Me.__n83891d7fe85c33e52c8b4e58.LeaveColor = System.Drawing.Color.White
        Me.__n83891d7fe85c33e52c8b4e58.LeaveForeColor = System.Drawing.Color.Black
        Me.__n83891d7fe85c33e52c8b4e58.Location = New System.Drawing.Point(A.j.re(135332), A.j.re(135336))
        Me.__n83891d7fe85c33e52c8b4e58.Name = A.k.sj(242196)
        Me.__n83891d7fe85c33e52c8b4e58.Size = New System.Drawing.Size(A.j.re(135340), A.j.re(135344))
        Me.__n83891d7fe85c33e52c8b4e58.TabIndex = A.j.re(135348)
        '
        Me.__n2f0fd1e89b8de1d57292742e.Font = HiddenFont(A.k.sj(214097), A.j.aaor(135352), CType(A.j.re(135356), System.Drawing.FontStyle), CType(A.j.re(135360), System.Drawing.GraphicsUnit), CByte(A.j.re(135364)))
        Me.__n2f0fd1e89b8de1d57292742e.Location = New System.Drawing.Point(A.j.re(135368), A.j.re(135372))
        Me.__n2f0fd1e89b8de1d57292742e.Name = A.k.sj(393982)
        Me.__n2f0fd1e89b8de1d57292742e.Size = New System.Drawing.Size(A.j.re(135376), A.j.re(135380))
        Me.__n2f0fd1e89b8de1d57292742e.TabIndex = A.j.re(135384)
        Me.__n2f0fd1e89b8de1d57292742e.Tag = A.k.sj(242254)
        Me.__n2f0fd1e89b8de1d57292742e.Text = A.k.sj(242287)
        '
        Me.__n7cb7c4547cf2653590d7a9ac.Font = HiddenFont(A.k.sj(214097), A.j.aaor(135388), CType(A.j.re(135392), System.Drawing.FontStyle), CType(A.j.re(135396), System.Drawing.GraphicsUnit), CByte(A.j.re(135400)))
        Me.__n7cb7c4547cf2653590d7a9ac.Location = New System.Drawing.Point(A.j.re(135404), A.j.re(135408))
        Me.__n7cb7c4547cf2653590d7a9ac.Name = A.k.sj(242349)
        Me.__n7cb7c4547cf2653590d7a9ac.Size = New System.Drawing.Size(A.j.re(135412), A.j.re(135416))
        Me.__n7cb7c4547cf2653590d7a9ac.TabIndex = A.j.re(135420)
        Me.__n7cb7c4547cf2653590d7a9ac.Tag = A.k.sj(242368)
        Me.__n7cb7c4547cf2653590d7a9ac.Text = A.k.sj(242387)
        '
        Me.__n8f11b05da785e43e713d0377.AutoSize = A.j.re(135424) <> 0
        Me.__n8f11b05da785e43e713d0377.Font = HiddenFont(A.k.sj(214097), A.j.aaor(135428), CType(A.j.re(135432), System.Drawing.FontStyle), CType(A.j.re(135436), System.Drawing.GraphicsUnit), CByte(A.j.re(135440)))
        Me.__n8f11b05da785e43e713d0377.Location = New System.Drawing.Point(A.j.re(135444), A.j.re(135448))
        Me.__n8f11b05da785e43e713d0377.Name = A.k.sj(237294)
        Me.__n8f11b05da785e43e713d0377.Size = New System.Drawing.Size(A.j.re(135452), A.j.re(135456))
        Me.__n8f11b05da785e43e713d0377.TabIndex = A.j.re(135460)
        Me.__n8f11b05da785e43e713d0377.Text = A.k.sj(242541)
        Me.__n8f11b05da785e43e713d0377.TextAlign = HiddenAlignment(A.j.re(135464))
        '
        Me.__ne77b9a9ae9e30b0dbdb6f510.AutoSize = A.j.re(135468) <> 0
        Me.__ne77b9a9ae9e30b0dbdb6f510.Font = HiddenFont(A.k.sj(214836), A.j.aaor(135472), CType(A.j.re(135476), System.Drawing.FontStyle), CType(A.j.re(135480), System.Drawing.GraphicsUnit), CByte(A.j.re(135484)))
        Me.__ne77b9a9ae9e30b0dbdb6f510.ForeColor = System.Drawing.Color.Green
        Me.__ne77b9a9ae9e30b0dbdb6f510.Location = New System.Drawing.Point(A.j.re(135488), A.j.re(135492))
        Me.__ne77b9a9ae9e30b0dbdb6f510.Margin = New System.Windows.Forms.Padding(A.j.re(135496), A.j.re(135500), A.j.re(135504), A.j.re(135508))
        Me.__ne77b9a9ae9e30b0dbdb6f510.Name = A.k.sj(221718)
        Me.__ne77b9a9ae9e30b0dbdb6f510.Size = New System.Drawing.Size(A.j.re(135512), A.j.re(135516))
        Me.__ne77b9a9ae9e30b0dbdb6f510.TabIndex = A.j.re(135520)
        Me.__ne77b9a9ae9e30b0dbdb6f510.Text = A.k.sj(394015)
        Me.__ne77b9a9ae9e30b0dbdb6f510.TextAlign = HiddenAlignment(A.j.re(135524))
        '
        Me.__n67586e98fad27da0b9968bc0.BackColor = System.Drawing.Color.Transparent
        Me.__n67586e98fad27da0b9968bc0.Font = HiddenFont(A.k.sj(214836), A.j.aaor(135528), CType(A.j.re(135532), System.Drawing.FontStyle), CType(A.j.re(135536), System.Drawing.GraphicsUnit), CByte(A.j.re(135540)))
        Me.__n67586e98fad27da0b9968bc0.Image = My.Resources.save
        Me.__n67586e98fad27da0b9968bc0.ImageAlign = HiddenAlignment(A.j.re(135544))
        Me.__n67586e98fad27da0b9968bc0.Location = New System.Drawing.Point(A.j.re(135548), A.j.re(135552))
        Me.__n67586e98fad27da0b9968bc0.Name = A.k.sj(218966)
        Me.__n67586e98fad27da0b9968bc0.Size = New System.Drawing.Size(A.j.re(135556), A.j.re(135560))
        Me.__n67586e98fad27da0b9968bc0.TabIndex = A.j.re(135564)
        Me.__n67586e98fad27da0b9968bc0.Text = A.k.sj(218983)
        Me.__n67586e98fad27da0b9968bc0.UseVisualStyleBackColor = A.j.re(135568) <> 0
        '
        Me.__nca358758f6d27e6cf4527293.BackColor = System.Drawing.Color.Transparent
        Me.__nca358758f6d27e6cf4527293.Font = HiddenFont(A.k.sj(214836), A.j.aaor(135572), CType(A.j.re(135576), System.Drawing.FontStyle), CType(A.j.re(135580), System.Drawing.GraphicsUnit), CByte(A.j.re(135584)))
        Me.__nca358758f6d27e6cf4527293.Image = My.Resources.close
        Me.__nca358758f6d27e6cf4527293.ImageAlign = HiddenAlignment(A.j.re(135588))
        Me.__nca358758f6d27e6cf4527293.Location = New System.Drawing.Point(A.j.re(135592), A.j.re(135596))
        Me.__nca358758f6d27e6cf4527293.Name = A.k.sj(242637)
        Me.__nca358758f6d27e6cf4527293.Size = New System.Drawing.Size(A.j.re(135600), A.j.re(135604))
        Me.__nca358758f6d27e6cf4527293.TabIndex = A.j.re(135608)
        Me.__nca358758f6d27e6cf4527293.Text = A.k.sj(221914)
        Me.__nca358758f6d27e6cf4527293.UseVisualStyleBackColor = A.j.re(135612) <> 0
        '
        Me.__n0ce3940bebf2b22a5d2108ec.WorkerSupportsCancellation = A.j.re(135616) <> 0
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(A.j.aaor(135620), A.j.aaor(135624))
        Me.AutoScaleMode = CType(A.j.re(135628), System.Windows.Forms.AutoScaleMode)
        Me.ClientSize = New System.Drawing.Size(A.j.re(135632), A.j.re(135636))
        Me.Controls.Add(Me.__n4bf5122f344554c53bde2ebb)
        Me.Icon = CType(resources.GetObject(A.k.sj(242656)), System.Drawing.Icon)
        Me.KeyPreview = A.j.re(135640) <> 0
        Me.Name = A.k.sj(394118)
        Me.Text = A.k.sj(389656)
        Me.__n4bf5122f344554c53bde2ebb.ResumeLayout(A.j.re(135644) <> 0)
        Me.__n4bf5122f344554c53bde2ebb.PerformLayout()
        Me.__ndbc1b4c900ffe48d575b5da5.ResumeLayout(A.j.re(135648) <> 0)
        Me.__n084fed08b978af4d7d196a74.ResumeLayout(A.j.re(135652) <> 0)
        Me.__n01ba4719c80b6fe911b091a7.ResumeLayout(A.j.re(135656) <> 0)
        Me.__n01ba4719c80b6fe911b091a7.PerformLayout()
        Me.__nef6cbd2161eaea7943ce8693.ResumeLayout(A.j.re(135660) <> 0)
        Me.__nef6cbd2161eaea7943ce8693.PerformLayout()
        Me.__ne52d9c508c502347344d8c07.ResumeLayout(A.j.re(135664) <> 0)
        Me.__ne7cf46a078fed4fafd0b5e3a.ResumeLayout(A.j.re(135668) <> 0)
        Me.__ne7cf46a078fed4fafd0b5e3a.PerformLayout()
        Me.__ne707bb0255363ce4af4d59c8.ResumeLayout(A.j.re(135672) <> 0)
        Me.__ne707bb0255363ce4af4d59c8.PerformLayout()
        Me.ResumeLayout(A.j.re(135676) <> 0)
        Me.btn_xbrl = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_xbrl)
        Me.chk_option1 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_option1)
        Me.chk_option2 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_option2)
        Me.chk_option3 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_option3)
        Me.chk_option4 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_option4)
        Me.chk_option5 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_option5)
        Me.chk_option6 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_option6)
        Me.chk_option7 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_option7)
        Me.chk_option8 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_option8)
        Me.chk_option9 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_option9)
        Me.chk_option10 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_option10)
        Me.chk_option11 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_option11)
        Me.rbt_other = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbt_other)
        Me.chk_option12 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_option12)
        Me.chk_option13 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_option13)
        Me.chk_option14 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_option14)
        Me.chk_option15 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_option15)
        Me.rbt_lumpsum = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbt_lumpsum)
        Me.txt_hire_date = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.txt_hire_date)
        Me.txt_signature = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_signature)
        Me.bgr_Costruisci = New System.ComponentModel.BackgroundWorker()
        Me.pnl_main = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnl_main)
        Me.btn_Flow = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Flow)
        Me.btn_WordUploadtemp = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_WordUploadtemp)
        Me.TextBox14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox14)
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker2)
        Me.dqs = New UIComponents.GradientPanel()
        Me.dqt = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.dqt)
        Me.dqu = New System.Windows.Forms.TabPage()
        Me.dqv = New System.Windows.Forms.TabPage()
        Me.dqw = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dqw)
        Me.dqx = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.dqx)
        Me.dqy = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.dqy)
        Me.dqz = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dqz)
        Me.dra = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dra)
        Me.drb = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.drb)
        Me.drc = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.drc)
        Me.drd = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.drd)
        Me.dre = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.dre)
        Me.drf = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.drf)
        Me.drg = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.drg)
        Me.drh = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.drh)
        Me.dri = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.dri)
        Me.drj = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.drj)
        Me.drk = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.drk)
        Me.drl = New WebControl.WebCombo()
        Me.Controls.Add(Me.drl)
        Me.drm = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.drm)
        Me.drn = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.drn)
        Me.dro = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dro)
        Me.drp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.drp)
        Me.drq = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.drq)
        Me.drr = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.drr)
        Me.drs = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.drs)
        Me.drt = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.drt)
        Me.dru = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dru)
        Me.drv = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.drv)
        Me.drw = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.drw)
        Me.drx = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.drx)
        Me.dry = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.dry)
        Me.drz = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.drz)
        Me.dsa = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.dsa)
        Me.dsb = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.dsb)
        Me.dsc = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.dsc)
        Me.dsd = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.dsd)
        Me.dse = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.dse)
        Me.dsf = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.dsf)
        Me.dsg = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.dsg)
        Me.dsh = New WebControl.WebTextBox()
        Me.Controls.Add(Me.dsh)
        Me.dsi = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dsi)
        Me.dsj = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dsj)
        Me.dsk = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dsk)
        Me.dsl = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dsl)
        Me.dsm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.dsm)
        Me.dsn = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dsn)
        Me.dso = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dso)
        Me.dsp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dsp)
        Me.dsq = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dsq)
        Me.dsr = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dsr)
        Me.dss = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dss)
        Me.dst = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dst)
        Me.dsu = New WebControl.WebTextBox()
        Me.Controls.Add(Me.dsu)
        Me.dsv = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dsv)
        Me.dsw = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dsw)
        Me.dsx = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dsx)
        Me.dsy = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dsy)
        Me.dsz = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dsz)
        Me.dta = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dta)
        Me.dtb = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dtb)
        Me.dtc = New WebControl.WebTextBox()
        Me.Controls.Add(Me.dtc)
        Me.dtd = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dtd)
        Me.dte = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dte)
        Me.dtf = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtf)
        Me.dtg = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtg)
        Me.dth = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dth)
        Me.dti = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dti)
        Me.dtj = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dtj)
        Me.dtk = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dtk)
        Me.dtl = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtl)
        Me.dtm = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.dtm)
        Me.dtn = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dtn)
        Me.dto = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dto)
        Me.dtq = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dtq)
        Me.dtr = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dtr)
        Me.dts = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dts)
        Me.dtt = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dtt)
        Me.dtu = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dtu)
        Me.dtv = New WebControl.WebCombo()
        Me.Controls.Add(Me.dtv)
        Me.dtw = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.dtw)
        Me.dtx = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtx)
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.TabControl1)
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox3)
        Me.grpBox_DocBeingFiled = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_DocBeingFiled)
        Me.rdb_Circular = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Circular)
        Me.rdb_RecrdOfPrvtPlcmnt = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_RecrdOfPrvtPlcmnt)
        Me.rdb_PrvtPlacement = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_PrvtPlacement)
        Me.rdb_Prospectus = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Prospectus)
        Me.rdb_InfoMemo = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_InfoMemo)
        Me.lbl_DocBeingFiled = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DocBeingFiled)
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label70)
        Me.cmb_DigiSignBy = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_DigiSignBy)
        Me.lbl_DigiSignedBy = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DigiSignedBy)
        Me.lbl_Dated = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Dated)
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label47)
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label33)
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label28)
        Me.btn_GeneratePDF = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_GeneratePDF)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.lbl_Others = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Others)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.rdb_Form159 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Form159)
        Me.rdb_Form157 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Form157)
        Me.rdb_Form158 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Form158)
        Me.rdb_Form156 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Form156)
        Me.rdb_Form154 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Form154)
        Me.rdb_Form153 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Form153)
        Me.rdb_Others = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Others)
        Me.rdb_Form152 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Form152)
        Me.rdb_Form149 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Form149)
        Me.rdb_DeclrtnOfSolvency = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_DeclrtnOfSolvency)
        Me.rdb_CircularAdvrtsmnt = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_CircularAdvrtsmnt)
        Me.rdb_ReturnOfDeposits = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ReturnOfDeposits)
        Me.txt_Section = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Section)
        Me.lbl_Section = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Section)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.dtp_DateOfFilingMGT14 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOfFilingMGT14)
        Me.dtp_DateOfPassingReso = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOfPassingReso)
        Me.txt_SRNOfMGT14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SRNOfMGT14)
        Me.lbl_DateOfFilingMGT14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DateOfFilingMGT14)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.lbl_DateOfPassingReso = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DateOfPassingReso)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.lbl_SRNOfMGT14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SRNOfMGT14)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.txt_Others = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Others)
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label22)
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label23)
        Me.dtp_DateOfEvent = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOfEvent)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label21)
        Me.lbl_DateOfEvent = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DateOfEvent)
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label20)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label18)
        Me.txt_DtlsOfDocs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DtlsOfDocs)
        Me.lbl_DtlsOfDocs = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DtlsOfDocs)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label17)
        Me.dtp_Date_To = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Date_To)
        Me.dtp_Date_From = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Date_From)
        Me.lbl_Date_To = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Date_To)
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label27)
        Me.lbl_Date_From = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Date_From)
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label25)
        Me.dtp_Dated = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Dated)
        Me.grpBox_ADT1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_ADT1)
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label37)
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label36)
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label35)
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label34)
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label32)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label31)
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label30)
        Me.cmb_DigiSignBy_ADT1 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_DigiSignBy_ADT1)
        Me.lbl_DigiSignBy_ADT1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DigiSignBy_ADT1)
        Me.dtp_Dated_ADT1 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Dated_ADT1)
        Me.lbl_Dated_ADT1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Dated_ADT1)
        Me.txt_ResoNum = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ResoNum)
        Me.lbl_ResoNum = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ResoNum)
        Me.dtp_Date = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Date)
        Me.lbl_Date = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Date)
        Me.txt_Place = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Place)
        Me.lbl_Place = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Place)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.dtp_DateOfMeeting = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOfMeeting)
        Me.lbl_DateOfMeeting = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DateOfMeeting)
        Me.cmb_NameOfAuditor = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_NameOfAuditor)
        Me.lbl_NameOfAuditor = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NameOfAuditor)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.bkw_loaddata = New System.ComponentModel.BackgroundWorker()
        Me.btn_UplTemp = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_UplTemp)
        Me.tbxCodfisc = New WebControl.WebTextBox()
        Me.Controls.Add(Me.tbxCodfisc)
        Me.tbxNumRi = New WebControl.WebTextBox()
        Me.Controls.Add(Me.tbxNumRi)
        Me.dtpDData_inputDt1 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpDData_inputDt1)
        Me.dtpDData_inputDt2 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpDData_inputDt2)
        Me.tbxCodpiva = New WebControl.WebTextBox()
        Me.Controls.Add(Me.tbxCodpiva)
        Me.tbxNomeRap = New WebControl.WebTextBox()
        Me.Controls.Add(Me.tbxNomeRap)
        Me.dtpDataChiusura = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpDataChiusura)
        Me.dtpDataApprovazione = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpDataApprovazione)
        Me.dtpDataDeposito = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpDataDeposito)
        Me.cbxStatoRap = New WebControl.WebTextBox()
        Me.Controls.Add(Me.cbxStatoRap)
        Me.dtpDataFirma = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpDataFirma)
        Me.txt_trip_number = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_trip_number)
        Me.txt_entry_duration = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_entry_duration)
        Me.frmdate1 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.frmdate1)
        Me.todate1 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.todate1)
        Me.hireDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.hireDate)
        Me.cmb_NameAll = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_NameAll)
        Me.cmb_NameThai = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_NameThai)
        Me.dtp_AdtYrEndDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_AdtYrEndDate)
        Me.lbl_AdtYrEndDate = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_AdtYrEndDate)
        Me.rdbP6Grp2 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbP6Grp2)
        Me.rdbP1Grp1 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbP1Grp1)
        Me.rdbB1cprGrp1 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbB1cprGrp1)
        Me.rdbP8Grp1 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbP8Grp1)
        Me.rdbP1Grp2 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbP1Grp2)
        Me.rdbP6Grp1 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbP6Grp1)
        Me.rdbP16Grp1 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbP16Grp1)
        Me.rdbP13Grp2 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbP13Grp2)
        Me.rdbP2Grp2 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbP2Grp2)
        Me.rdbP3Grp2 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbP3Grp2)
        Me.rdbP5Grp2 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbP5Grp2)
        Me.rdbP7Grp2 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbP7Grp2)
        Me.rdbP4Grp2 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbP4Grp2)
        Me.rdbP11Grp2 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbP11Grp2)
        Me.rdbP8Grp2 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbP8Grp2)
        Me.rdbP9Grp2 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbP9Grp2)
        Me.rdbP10Grp2 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdbP10Grp2)
        Me.DateTimePicker7 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker7)
        Me.TextBox15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox15)
        Me.TextBox16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox16)
        Me.DateTimePicker8 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker8)
        Me.ComboBox4 = New WebControl.WebCombo()
        Me.Controls.Add(Me.ComboBox4)
        Me.RadioButton2 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.RadioButton2)
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker1)
        Me.ComboBox9 = New WebControl.WebCombo()
        Me.Controls.Add(Me.ComboBox9)
        Me.DateTimePicker29 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker29)
        Me.TextBox1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox1)
        Me.DateTimePicker31 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker31)
        Me.TextBox4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox4)
        Me.RadioButton4 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.RadioButton4)
        Me.ComboBox7 = New WebControl.WebCombo()
        Me.Controls.Add(Me.ComboBox7)
        Me.TextBox13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox13)
        Me.DateTimePicker5 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker5)
        Me.rd6 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd6)
        Me.rd7 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd7)
        Me.rd8 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd8)
        Me.rd9 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd9)
        Me.rd10 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd10)
        Me.rd11 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd11)
        Me.rd12 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd12)
        Me.rd13 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd13)
        Me.rd14 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd14)
        Me.rd15 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd15)
        Me.rd16 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd16)
        Me.rd17 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd17)
        Me.rd18 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd18)
        Me.rd19 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd19)
        Me.rd20 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd20)
        Me.rd21 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd21)
        Me.rd22 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rd22)

    End Sub

    Friend WithEvents __n4bf5122f344554c53bde2ebb As UIComponents.GradientPanel
    Friend WithEvents __nb4cc09a903fa62a167ff8ad0 As System.Windows.Forms.Button
    Friend WithEvents __n421dd6c30feb9149b349ae67 As System.Windows.Forms.Label
    Friend WithEvents __n58f7b0780592032e4d8602a3 As System.Windows.Forms.Button
    Friend WithEvents __n2b4c342f5433ebe591a1da77 As System.Windows.Forms.Label
    Friend WithEvents __nbeead77994cf573341ec17b5 As System.Windows.Forms.Label
    Friend WithEvents __ndbc1b4c900ffe48d575b5da5 As System.Windows.Forms.TabControl
    Friend WithEvents __n084fed08b978af4d7d196a74 As System.Windows.Forms.TabPage
    Friend WithEvents __n01ba4719c80b6fe911b091a7 As System.Windows.Forms.GroupBox
    Friend WithEvents __nad406961a6518e07ac4e4003 As WebControl.WebTextBox
    Friend WithEvents __ne8546cc76760ca144478fd5a As System.Windows.Forms.Label
    Friend WithEvents __n988af319139bfea146ca2abd As System.Windows.Forms.Label
    Friend WithEvents __nd2b626dae0c97499d0cc2bdc As System.Windows.Forms.DateTimePicker
    Friend WithEvents __n76041893ded822cad95e7825 As System.Windows.Forms.DateTimePicker
    Friend WithEvents __nd26b715881de3752c4e857a1 As WebControl.WebTextBox
    Friend WithEvents __n5c6037e17112ad2502ced33a As System.Windows.Forms.Label
    Friend WithEvents __necabcf9456f655b8133caeb0 As System.Windows.Forms.Label
    Friend WithEvents __na8b1b4fe0930de4baff9b552 As System.Windows.Forms.Label
    Friend WithEvents __n75046585de3d1d05fdf793a3 As System.Windows.Forms.Label
    Friend WithEvents __n57a811f1ed181bb2fd2786c1 As System.Windows.Forms.Label
    Friend WithEvents __ndf5a59a3fc11519aaa5e9566 As System.Windows.Forms.Label
    Friend WithEvents __n4e354948009000152409650b As System.Windows.Forms.Label
    Friend WithEvents __ndffc5883aeb580c84ea339b2 As WebControl.WebTextBox
    Friend WithEvents __nbd4fc42a21f1f860a1030e6e As System.Windows.Forms.Label
    Friend WithEvents __n1f18d650d205d71d934c3646 As System.Windows.Forms.Label
    Friend WithEvents __n77adfc95029e73b173f60e55 As System.Windows.Forms.Label
    Friend WithEvents __nef6cbd2161eaea7943ce8693 As System.Windows.Forms.GroupBox
    Friend WithEvents __n9652595f37edd08c51dfa265 As WebControl.WebRadioButton
    Friend WithEvents __nffe679bb831c95b67dc17819 As WebControl.WebRadioButton
    Friend WithEvents __n36a9e7f1c95b82ffb99743e0 As WebControl.WebRadioButton
    Friend WithEvents __na12871fee210fb8619291eae As WebControl.WebRadioButton
    Friend WithEvents __n50cff72c8e550546d661ec23 As WebControl.WebRadioButton
    Friend WithEvents __nd4ea3fc5537ce615543ea44f As WebControl.WebRadioButton
    Friend WithEvents __nb7586d310e5efb1b7d10a917 As WebControl.WebRadioButton
    Friend WithEvents __n7c2f2290b282a9630f38a244 As WebControl.WebRadioButton
    Friend WithEvents __nf94d7226f46fe9ddfec9f135 As WebControl.WebRadioButton
    Friend WithEvents __n70e34c863b2cd26829ca7eaf As WebControl.WebRadioButton
    Friend WithEvents __n7a53cc5deb60512f3dacacc7 As WebControl.WebRadioButton
    Friend WithEvents __nf9535535516e208e35e9c0e7 As WebControl.WebRadioButton
    Friend WithEvents __n9d1e0e2d9459d06523ad13e2 As WebControl.WebRadioButton
    Friend WithEvents __n4d7b3ef7300acf70c892d832 As WebControl.WebRadioButton
    Friend WithEvents __ndc0e9c3658a1a3ed1ec94274 As WebControl.WebRadioButton
    Friend WithEvents __nc555eab45d08845ae9f10d45 As WebControl.WebRadioButton
    Friend WithEvents __n4a64a107f0cb32536e5bce6c As WebControl.WebRadioButton
    Friend WithEvents __nf299791cddd3d6664f667084 As System.Windows.Forms.Label
    Friend WithEvents __nab897fbdedfa502b2d839b6a As System.Windows.Forms.Label
    Friend WithEvents __ne52d9c508c502347344d8c07 As System.Windows.Forms.TabPage
    Friend WithEvents __ne7cf46a078fed4fafd0b5e3a As System.Windows.Forms.GroupBox
    Friend WithEvents __ne707bb0255363ce4af4d59c8 As System.Windows.Forms.GroupBox
    Friend WithEvents __nf5ced90fd1be73a76a863237 As System.Windows.Forms.Label
    Friend WithEvents __nc8375c97ff4de7ffd388c9d4 As System.Windows.Forms.Label
    Friend WithEvents __n3ff9292ba5f21031dff50cc2 As System.Windows.Forms.Label
    Friend WithEvents __nbd3dd7a61e34584edd374ac1 As System.Windows.Forms.Label
    Friend WithEvents __n332078622e9d44ebffd2e1df As System.Windows.Forms.Label
    Friend WithEvents __n5ef358b2b0d9ec7733f53e68 As System.Windows.Forms.Label
    Friend WithEvents __n14016934aaeb3931346dc771 As System.Windows.Forms.Label
    Friend WithEvents __n690ba5b8a42559f61d848e99 As WebControl.WebCombo
    Friend WithEvents __n3d73c0c831c942c1996ca667 As System.Windows.Forms.Label
    Friend WithEvents __n19d2caac5b173e21e7f0e6a7 As System.Windows.Forms.DateTimePicker
    Friend WithEvents __n907fc8ee5625eb4ce539e155 As System.Windows.Forms.Label
    Friend WithEvents __n873003201bf934ec46e1bb3e As WebControl.WebTextBox
    Friend WithEvents __nf25a3ecbac0116fdbb747757 As System.Windows.Forms.Label
    Friend WithEvents __nae592fea7a46588094901044 As System.Windows.Forms.DateTimePicker
    Friend WithEvents __n0cbe2530826620a35c083d1e As System.Windows.Forms.Label
    Friend WithEvents __n2d37035d29adb13da1bc43a5 As WebControl.WebTextBox
    Friend WithEvents __nf038decc242e73ab95e6a7bc As System.Windows.Forms.Label
    Friend WithEvents __nba3f41a0f9a89d07b7bfb26e As System.Windows.Forms.Label
    Friend WithEvents __nb0dc5c381a7c21a3fa9fdc2b As System.Windows.Forms.Label
    Friend WithEvents __n556fc67dccaa745d4770d698 As System.Windows.Forms.Label
    Friend WithEvents __n742ef2bb209e9ea73760a276 As System.Windows.Forms.DateTimePicker
    Friend WithEvents __ne52a17ac92fe77c8d553d5a4 As System.Windows.Forms.Label
    Friend WithEvents __nffd2b38b328fe2e10d03587f As WebControl.WebCombo
    Friend WithEvents __na8d5dd63fba471ebcb1f3e8f As System.Windows.Forms.Label
    Friend WithEvents __n2d88972e9536ba54deed37db As System.Windows.Forms.DateTimePicker
    Friend WithEvents __nee9040f65c341855e070ff43 As System.Windows.Forms.DateTimePicker
    Friend WithEvents __n8655173af1ec080de2dae0c6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents __n62c5e5f8411632eb7f39af42 As System.Windows.Forms.Label
    Friend WithEvents __n88a570240d07fd1ed883b7b9 As System.Windows.Forms.Label
    Friend WithEvents __n067dba1d4cb3765f24fcd163 As System.Windows.Forms.Label
    Friend WithEvents __n434437dd2e551013d4d24b6c As System.Windows.Forms.Label
    Friend WithEvents __n8d7f7d4d96368539325e532f As System.Windows.Forms.Label
    Friend WithEvents __nbd6e29718aa3b7dd0d1df56c As System.Windows.Forms.Label
    Friend WithEvents __na352b1a99ea9f8e7a2db9014 As System.Windows.Forms.DateTimePicker
    Friend WithEvents __n730cf5cef8fe9097fe1f450c As System.Windows.Forms.Label
    Friend WithEvents __nddc33e37775dda87f02e504e As System.Windows.Forms.Label
    Friend WithEvents __n951a5261ad98036aba4de65a As System.Windows.Forms.Label
    Friend WithEvents __n4a095b18e3bbcbddb68389e0 As System.Windows.Forms.Label
    Friend WithEvents __n34d9ef9208d1b26bc3c7c614 As WebControl.WebTextBox
    Friend WithEvents __n3da5c199770b6698291ece54 As System.Windows.Forms.Label
    Friend WithEvents __nc79b932e1e1da3c0e098e5ad As System.Windows.Forms.Label
    Friend WithEvents __n452ba1ddef80246c48be7690 As System.Windows.Forms.Label
    Friend WithEvents __n68aa2e2ee5dff96e3355e6c7 As System.Windows.Forms.Label
    Friend WithEvents __n83891d7fe85c33e52c8b4e58 As WebControl.WebCombo
    Friend WithEvents __n2f0fd1e89b8de1d57292742e As System.Windows.Forms.Label
    Friend WithEvents __n7cb7c4547cf2653590d7a9ac As System.Windows.Forms.Label
    Friend WithEvents __n8f11b05da785e43e713d0377 As System.Windows.Forms.Label
    Friend WithEvents __ne77b9a9ae9e30b0dbdb6f510 As System.Windows.Forms.Label
    Friend WithEvents __n67586e98fad27da0b9968bc0 As System.Windows.Forms.Button
    Friend WithEvents __nca358758f6d27e6cf4527293 As System.Windows.Forms.Button
    Friend WithEvents __n0ce3940bebf2b22a5d2108ec As System.ComponentModel.BackgroundWorker
    Friend WithEvents btn_xbrl As System.Windows.Forms.Button
    Friend WithEvents chk_option1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_option2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_option3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_option4 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_option5 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_option6 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_option7 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_option8 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_option9 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_option10 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_option11 As System.Windows.Forms.CheckBox
    Friend WithEvents rbt_other As WebControl.WebRadioButton
    Friend WithEvents chk_option12 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_option13 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_option14 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_option15 As System.Windows.Forms.CheckBox
    Friend WithEvents rbt_lumpsum As WebControl.WebRadioButton
    Friend WithEvents txt_hire_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_signature As WebControl.WebTextBox
    Friend WithEvents bgr_Costruisci As System.ComponentModel.BackgroundWorker
    Friend WithEvents pnl_main As System.Windows.Forms.Panel
    Friend WithEvents btn_Flow As System.Windows.Forms.Button
    Friend WithEvents btn_WordUploadtemp As System.Windows.Forms.Button
    Friend WithEvents TextBox14 As WebControl.WebTextBox
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents tbxCodfisc As WebControl.WebTextBox
    Friend WithEvents tbxNumRi As WebControl.WebTextBox
    Friend WithEvents dtpDData_inputDt1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDData_inputDt2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents tbxCodpiva As WebControl.WebTextBox
    Friend WithEvents tbxNomeRap As WebControl.WebTextBox
    Friend WithEvents dtpDataChiusura As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDataApprovazione As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDataDeposito As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbxStatoRap As WebControl.WebTextBox
    Friend WithEvents dtpDataFirma As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_trip_number As WebControl.WebTextBox
    Friend WithEvents txt_entry_duration As WebControl.WebTextBox
    Friend WithEvents frmdate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents todate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents hireDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmb_NameAll As WebControl.WebCombo
    Friend WithEvents cmb_NameThai As WebControl.WebCombo
    Friend WithEvents dtp_AdtYrEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_AdtYrEndDate As System.Windows.Forms.Label
    Friend WithEvents rdbP6Grp2 As WebControl.WebRadioButton
    Friend WithEvents rdbP1Grp1 As WebControl.WebRadioButton
    Friend WithEvents rdbB1cprGrp1 As WebControl.WebRadioButton
    Friend WithEvents rdbP8Grp1 As WebControl.WebRadioButton
    Friend WithEvents rdbP1Grp2 As WebControl.WebRadioButton
    Friend WithEvents rdbP6Grp1 As WebControl.WebRadioButton
    Friend WithEvents rdbP16Grp1 As WebControl.WebRadioButton
    Friend WithEvents rdbP13Grp2 As WebControl.WebRadioButton
    Friend WithEvents rdbP2Grp2 As WebControl.WebRadioButton
    Friend WithEvents rdbP3Grp2 As WebControl.WebRadioButton
    Friend WithEvents rdbP5Grp2 As WebControl.WebRadioButton
    Friend WithEvents rdbP7Grp2 As WebControl.WebRadioButton
    Friend WithEvents rdbP4Grp2 As WebControl.WebRadioButton
    Friend WithEvents rdbP11Grp2 As WebControl.WebRadioButton
    Friend WithEvents rdbP8Grp2 As WebControl.WebRadioButton
    Friend WithEvents rdbP9Grp2 As WebControl.WebRadioButton
    Friend WithEvents rdbP10Grp2 As WebControl.WebRadioButton
    Friend WithEvents DateTimePicker7 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox15 As WebControl.WebTextBox
    Friend WithEvents TextBox16 As WebControl.WebTextBox
    Friend WithEvents DateTimePicker8 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboBox4 As WebControl.WebCombo
    Friend WithEvents RadioButton2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboBox9 As WebControl.WebCombo
    Friend WithEvents DateTimePicker29 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox1 As WebControl.WebTextBox
    Friend WithEvents DateTimePicker31 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox4 As WebControl.WebTextBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboBox7 As WebControl.WebCombo
    Friend WithEvents TextBox13 As WebControl.WebTextBox
    Friend WithEvents DateTimePicker5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents rd6 As WebControl.WebCheckBox
    Friend WithEvents rd7 As WebControl.WebCheckBox
    Friend WithEvents rd8 As WebControl.WebCheckBox
    Friend WithEvents rd9 As WebControl.WebCheckBox
    Friend WithEvents rd10 As WebControl.WebCheckBox
    Friend WithEvents rd11 As WebControl.WebCheckBox
    Friend WithEvents rd12 As WebControl.WebCheckBox
    Friend WithEvents rd13 As WebControl.WebCheckBox
    Friend WithEvents rd14 As WebControl.WebCheckBox
    Friend WithEvents rd15 As WebControl.WebCheckBox
    Friend WithEvents rd16 As WebControl.WebCheckBox
    Friend WithEvents rd17 As WebControl.WebCheckBox
    Friend WithEvents rd18 As WebControl.WebCheckBox
    Friend WithEvents rd19 As WebControl.WebCheckBox
    Friend WithEvents rd20 As WebControl.WebCheckBox
    Friend WithEvents rd21 As WebControl.WebCheckBox
    Friend WithEvents rd22 As WebControl.WebCheckBox
End Class
