Partial Class frm_ShareCapital
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.__n4bf5122f344554c53bde2ebb = New UIComponents.GradientPanel
        Me.__n34d9ef9208d1b26bc3c7c614 = New System.Windows.Forms.Button
        Me.__n4a095b18e3bbcbddb68389e0 = New WebControl.WebTextBox
        Me.__n951a5261ad98036aba4de65a = New System.Windows.Forms.Label
        Me.__n730cf5cef8fe9097fe1f450c = New System.Windows.Forms.Label
        Me.__ndbc1b4c900ffe48d575b5da5 = New System.Windows.Forms.GroupBox
        Me.__nab897fbdedfa502b2d839b6a = New WebControl.WebTextBox
        Me.__n83891d7fe85c33e52c8b4e58 = New WebControl.WebTextBox
        Me.__n2f0fd1e89b8de1d57292742e = New WebControl.WebTextBox
        Me.__n7cb7c4547cf2653590d7a9ac = New WebControl.WebTextBox
        Me.__n8f11b05da785e43e713d0377 = New WebControl.WebTextBox
        Me.__n452ba1ddef80246c48be7690 = New WebControl.WebTextBox
        Me.__n68aa2e2ee5dff96e3355e6c7 = New WebControl.WebTextBox
        Me.__n58f7b0780592032e4d8602a3 = New WebControl.WebTextBox
        Me.__n77adfc95029e73b173f60e55 = New WebControl.WebTextBox
        Me.__nbd4fc42a21f1f860a1030e6e = New WebControl.WebTextBox
        Me.__n1f18d650d205d71d934c3646 = New WebControl.WebTextBox
        Me.__n9652595f37edd08c51dfa265 = New WebControl.WebTextBox
        Me.__nffe679bb831c95b67dc17819 = New WebControl.WebTextBox
        Me.__n36a9e7f1c95b82ffb99743e0 = New WebControl.WebTextBox
        Me.__na12871fee210fb8619291eae = New WebControl.WebTextBox
        Me.__n50cff72c8e550546d661ec23 = New WebControl.WebTextBox
        Me.__nd4ea3fc5537ce615543ea44f = New WebControl.WebTextBox
        Me.__nb7586d310e5efb1b7d10a917 = New WebControl.WebTextBox
        Me.__n7c2f2290b282a9630f38a244 = New WebControl.WebTextBox
        Me.__nf94d7226f46fe9ddfec9f135 = New WebControl.WebTextBox
        Me.__n70e34c863b2cd26829ca7eaf = New WebControl.WebTextBox
        Me.__n7a53cc5deb60512f3dacacc7 = New WebControl.WebTextBox
        Me.__nf9535535516e208e35e9c0e7 = New WebControl.WebTextBox
        Me.__nad406961a6518e07ac4e4003 = New WebControl.WebTextBox
        Me.__ne8546cc76760ca144478fd5a = New WebControl.WebTextBox
        Me.__n988af319139bfea146ca2abd = New WebControl.WebTextBox
        Me.__nd2b626dae0c97499d0cc2bdc = New WebControl.WebTextBox
        Me.__n76041893ded822cad95e7825 = New WebControl.WebTextBox
        Me.__nd26b715881de3752c4e857a1 = New WebControl.WebTextBox
        Me.__n5c6037e17112ad2502ced33a = New WebControl.WebTextBox
        Me.__n084fed08b978af4d7d196a74 = New System.Windows.Forms.Label
        Me.__ne52d9c508c502347344d8c07 = New System.Windows.Forms.Label
        Me.__ne77b9a9ae9e30b0dbdb6f510 = New System.Windows.Forms.Label
        Me.__n67586e98fad27da0b9968bc0 = New System.Windows.Forms.Label
        Me.__nca358758f6d27e6cf4527293 = New System.Windows.Forms.Label
        Me.__nbeead77994cf573341ec17b5 = New System.Windows.Forms.Label
        Me.__n2b4c342f5433ebe591a1da77 = New System.Windows.Forms.Label
        Me.__n01ba4719c80b6fe911b091a7 = New System.Windows.Forms.Label
        Me.__ne7cf46a078fed4fafd0b5e3a = New System.Windows.Forms.Label
        Me.__nef6cbd2161eaea7943ce8693 = New System.Windows.Forms.Label
        Me.__n9d1e0e2d9459d06523ad13e2 = New System.Windows.Forms.Label
        Me.__n4d7b3ef7300acf70c892d832 = New System.Windows.Forms.Label
        Me.__necabcf9456f655b8133caeb0 = New System.Windows.Forms.Label
        Me.__na8b1b4fe0930de4baff9b552 = New System.Windows.Forms.Label
        Me.__n75046585de3d1d05fdf793a3 = New System.Windows.Forms.Label
        Me.__n57a811f1ed181bb2fd2786c1 = New System.Windows.Forms.Label
        Me.__ndf5a59a3fc11519aaa5e9566 = New System.Windows.Forms.Label
        Me.__n4e354948009000152409650b = New System.Windows.Forms.Label
        Me.__ndffc5883aeb580c84ea339b2 = New System.Windows.Forms.Label
        Me.__n8d7f7d4d96368539325e532f = New System.Windows.Forms.Label
        Me.__nbd6e29718aa3b7dd0d1df56c = New System.Windows.Forms.Label
        Me.__na352b1a99ea9f8e7a2db9014 = New System.Windows.Forms.Label
        Me.__ndc0e9c3658a1a3ed1ec94274 = New System.Windows.Forms.Label
        Me.__nc555eab45d08845ae9f10d45 = New System.Windows.Forms.Label
        Me.__n4a64a107f0cb32536e5bce6c = New System.Windows.Forms.Button
        Me.__nf299791cddd3d6664f667084 = New System.Windows.Forms.Button
        Me.__nddc33e37775dda87f02e504e = New System.ComponentModel.BackgroundWorker
        Me.__n3da5c199770b6698291ece54 = New System.Windows.Forms.Button
        Me.__n4bf5122f344554c53bde2ebb.SuspendLayout()
        Me.__ndbc1b4c900ffe48d575b5da5.SuspendLayout()
        Me.SuspendLayout()
        '
        '__n4bf5122f344554c53bde2ebb
        '
        Me.__n4bf5122f344554c53bde2ebb.BackColor = System.Drawing.Color.Transparent
        Me.__n4bf5122f344554c53bde2ebb.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.__n4bf5122f344554c53bde2ebb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__n3da5c199770b6698291ece54)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__n34d9ef9208d1b26bc3c7c614)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__n4a095b18e3bbcbddb68389e0)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__n951a5261ad98036aba4de65a)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__n730cf5cef8fe9097fe1f450c)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__ndbc1b4c900ffe48d575b5da5)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__nc555eab45d08845ae9f10d45)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__n4a64a107f0cb32536e5bce6c)
        Me.__n4bf5122f344554c53bde2ebb.Controls.Add(Me.__nf299791cddd3d6664f667084)
        Me.__n4bf5122f344554c53bde2ebb.CornerType = UIComponents.CornerType.Uniform
        Me.__n4bf5122f344554c53bde2ebb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.__n4bf5122f344554c53bde2ebb.Gradient.End = System.Drawing.Color.White
        Me.__n4bf5122f344554c53bde2ebb.Gradient.Start = System.Drawing.Color.Silver
        Me.__n4bf5122f344554c53bde2ebb.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.__n4bf5122f344554c53bde2ebb.Location = New System.Drawing.Point(0, 0)
        Me.__n4bf5122f344554c53bde2ebb.Name = "gpButton"
        Me.__n4bf5122f344554c53bde2ebb.Size = New System.Drawing.Size(785, 438)
        Me.__n4bf5122f344554c53bde2ebb.TabIndex = 8
        '
        '__n34d9ef9208d1b26bc3c7c614
        '
        Me.__n34d9ef9208d1b26bc3c7c614.Font = New System.Drawing.Font("Verdana", 10.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n34d9ef9208d1b26bc3c7c614.Image = Global.NORROTIA.My.Resources.Resources.right
        Me.__n34d9ef9208d1b26bc3c7c614.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.__n34d9ef9208d1b26bc3c7c614.Location = New System.Drawing.Point(100, 3)
        Me.__n34d9ef9208d1b26bc3c7c614.Name = "btn_pdf"
        Me.__n34d9ef9208d1b26bc3c7c614.Size = New System.Drawing.Size(82, 25)
        Me.__n34d9ef9208d1b26bc3c7c614.TabIndex = 2
        Me.__n34d9ef9208d1b26bc3c7c614.Text = "PDF"
        Me.__n34d9ef9208d1b26bc3c7c614.UseVisualStyleBackColor = True
        '
        '__n4a095b18e3bbcbddb68389e0
        '
        Me.__n4a095b18e3bbcbddb68389e0.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__n4a095b18e3bbcbddb68389e0.BackColor = System.Drawing.Color.White
        Me.__n4a095b18e3bbcbddb68389e0.Backcolor1 = System.Drawing.Color.White
        Me.__n4a095b18e3bbcbddb68389e0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__n4a095b18e3bbcbddb68389e0.ConnectToListView = False
        Me.__n4a095b18e3bbcbddb68389e0.CustomInputTypeString = Nothing
        Me.__n4a095b18e3bbcbddb68389e0.EnterColor = System.Drawing.Color.White
        Me.__n4a095b18e3bbcbddb68389e0.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n4a095b18e3bbcbddb68389e0.EnterForeColor = System.Drawing.Color.Black
        Me.__n4a095b18e3bbcbddb68389e0.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n4a095b18e3bbcbddb68389e0.ForeColor = System.Drawing.Color.Black
        Me.__n4a095b18e3bbcbddb68389e0.HelpString = ""
        Me.__n4a095b18e3bbcbddb68389e0.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__n4a095b18e3bbcbddb68389e0.IsValidated = False
        Me.__n4a095b18e3bbcbddb68389e0.LeaveColor = System.Drawing.Color.White
        Me.__n4a095b18e3bbcbddb68389e0.LeaveFocusColor = System.Drawing.Color.White
        Me.__n4a095b18e3bbcbddb68389e0.LeaveForeColor = System.Drawing.Color.Black
        Me.__n4a095b18e3bbcbddb68389e0.ListView = Nothing
        Me.__n4a095b18e3bbcbddb68389e0.Location = New System.Drawing.Point(7, 31)
        Me.__n4a095b18e3bbcbddb68389e0.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n4a095b18e3bbcbddb68389e0.MandatoryField = False
        Me.__n4a095b18e3bbcbddb68389e0.Max = 0
        Me.__n4a095b18e3bbcbddb68389e0.Min = 0
        Me.__n4a095b18e3bbcbddb68389e0.Name = "txt_dtl_sheet_id"
        Me.__n4a095b18e3bbcbddb68389e0.OnEnterBackMoveFocus = False
        Me.__n4a095b18e3bbcbddb68389e0.OnLeftRightMoveFocus = False
        Me.__n4a095b18e3bbcbddb68389e0.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__n4a095b18e3bbcbddb68389e0.RegularExpression = Nothing
        Me.__n4a095b18e3bbcbddb68389e0.RegularExpressionErrorMessage = Nothing
        Me.__n4a095b18e3bbcbddb68389e0.SearchColumnIndex = 0
        Me.__n4a095b18e3bbcbddb68389e0.ShowHelp = False
        Me.__n4a095b18e3bbcbddb68389e0.ShowMessage = False
        Me.__n4a095b18e3bbcbddb68389e0.Size = New System.Drawing.Size(124, 25)
        Me.__n4a095b18e3bbcbddb68389e0.TabIndex = 59
        Me.__n4a095b18e3bbcbddb68389e0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__n951a5261ad98036aba4de65a
        '
        Me.__n951a5261ad98036aba4de65a.AutoSize = True
        Me.__n951a5261ad98036aba4de65a.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n951a5261ad98036aba4de65a.Location = New System.Drawing.Point(62, 10)
        Me.__n951a5261ad98036aba4de65a.Name = "Label1"
        Me.__n951a5261ad98036aba4de65a.Size = New System.Drawing.Size(114, 16)
        Me.__n951a5261ad98036aba4de65a.TabIndex = 60
        Me.__n951a5261ad98036aba4de65a.Tag = "lbl_det_sheet_id"
        Me.__n951a5261ad98036aba4de65a.Text = "DETAIL SHEET ID"
        '
        '__n730cf5cef8fe9097fe1f450c
        '
        Me.__n730cf5cef8fe9097fe1f450c.AutoSize = True
        Me.__n730cf5cef8fe9097fe1f450c.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n730cf5cef8fe9097fe1f450c.ForeColor = System.Drawing.Color.Green
        Me.__n730cf5cef8fe9097fe1f450c.Location = New System.Drawing.Point(6, 10)
        Me.__n730cf5cef8fe9097fe1f450c.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.__n730cf5cef8fe9097fe1f450c.Name = "Label27"
        Me.__n730cf5cef8fe9097fe1f450c.Size = New System.Drawing.Size(51, 16)
        Me.__n730cf5cef8fe9097fe1f450c.TabIndex = 61
        Me.__n730cf5cef8fe9097fe1f450c.Text = "Create:"
        '
        '__ndbc1b4c900ffe48d575b5da5
        '
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__nab897fbdedfa502b2d839b6a)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n83891d7fe85c33e52c8b4e58)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n2f0fd1e89b8de1d57292742e)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n7cb7c4547cf2653590d7a9ac)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n8f11b05da785e43e713d0377)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n452ba1ddef80246c48be7690)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n68aa2e2ee5dff96e3355e6c7)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n58f7b0780592032e4d8602a3)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n77adfc95029e73b173f60e55)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__nbd4fc42a21f1f860a1030e6e)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n1f18d650d205d71d934c3646)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n9652595f37edd08c51dfa265)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__nffe679bb831c95b67dc17819)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n36a9e7f1c95b82ffb99743e0)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__na12871fee210fb8619291eae)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n50cff72c8e550546d661ec23)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__nd4ea3fc5537ce615543ea44f)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__nb7586d310e5efb1b7d10a917)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n7c2f2290b282a9630f38a244)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__nf94d7226f46fe9ddfec9f135)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n70e34c863b2cd26829ca7eaf)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n7a53cc5deb60512f3dacacc7)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__nf9535535516e208e35e9c0e7)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__nad406961a6518e07ac4e4003)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__ne8546cc76760ca144478fd5a)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n988af319139bfea146ca2abd)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__nd2b626dae0c97499d0cc2bdc)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n76041893ded822cad95e7825)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__nd26b715881de3752c4e857a1)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n5c6037e17112ad2502ced33a)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n084fed08b978af4d7d196a74)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__ne52d9c508c502347344d8c07)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__ne77b9a9ae9e30b0dbdb6f510)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n67586e98fad27da0b9968bc0)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__nca358758f6d27e6cf4527293)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__nbeead77994cf573341ec17b5)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n2b4c342f5433ebe591a1da77)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n01ba4719c80b6fe911b091a7)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__ne7cf46a078fed4fafd0b5e3a)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__nef6cbd2161eaea7943ce8693)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n9d1e0e2d9459d06523ad13e2)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n4d7b3ef7300acf70c892d832)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__necabcf9456f655b8133caeb0)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__na8b1b4fe0930de4baff9b552)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n75046585de3d1d05fdf793a3)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n57a811f1ed181bb2fd2786c1)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__ndf5a59a3fc11519aaa5e9566)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n4e354948009000152409650b)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__ndffc5883aeb580c84ea339b2)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__n8d7f7d4d96368539325e532f)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__nbd6e29718aa3b7dd0d1df56c)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__na352b1a99ea9f8e7a2db9014)
        Me.__ndbc1b4c900ffe48d575b5da5.Controls.Add(Me.__ndc0e9c3658a1a3ed1ec94274)
        Me.__ndbc1b4c900ffe48d575b5da5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__ndbc1b4c900ffe48d575b5da5.Location = New System.Drawing.Point(3, 53)
        Me.__ndbc1b4c900ffe48d575b5da5.Name = "GroupBox1"
        Me.__ndbc1b4c900ffe48d575b5da5.Size = New System.Drawing.Size(779, 381)
        Me.__ndbc1b4c900ffe48d575b5da5.TabIndex = 66
        Me.__ndbc1b4c900ffe48d575b5da5.TabStop = False
        '
        '__nab897fbdedfa502b2d839b6a
        '
        Me.__nab897fbdedfa502b2d839b6a.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__nab897fbdedfa502b2d839b6a.BackColor = System.Drawing.Color.LightGray
        Me.__nab897fbdedfa502b2d839b6a.Backcolor1 = System.Drawing.Color.LightGray
        Me.__nab897fbdedfa502b2d839b6a.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__nab897fbdedfa502b2d839b6a.ConnectToListView = False
        Me.__nab897fbdedfa502b2d839b6a.CustomInputTypeString = Nothing
        Me.__nab897fbdedfa502b2d839b6a.EnterColor = System.Drawing.Color.White
        Me.__nab897fbdedfa502b2d839b6a.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__nab897fbdedfa502b2d839b6a.EnterForeColor = System.Drawing.Color.Black
        Me.__nab897fbdedfa502b2d839b6a.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__nab897fbdedfa502b2d839b6a.ForeColor = System.Drawing.Color.Black
        Me.__nab897fbdedfa502b2d839b6a.HelpString = ""
        Me.__nab897fbdedfa502b2d839b6a.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__nab897fbdedfa502b2d839b6a.IsValidated = False
        Me.__nab897fbdedfa502b2d839b6a.LeaveColor = System.Drawing.Color.White
        Me.__nab897fbdedfa502b2d839b6a.LeaveFocusColor = System.Drawing.Color.White
        Me.__nab897fbdedfa502b2d839b6a.LeaveForeColor = System.Drawing.Color.Black
        Me.__nab897fbdedfa502b2d839b6a.ListView = Nothing
        Me.__nab897fbdedfa502b2d839b6a.Location = New System.Drawing.Point(6, 27)
        Me.__nab897fbdedfa502b2d839b6a.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__nab897fbdedfa502b2d839b6a.MandatoryField = False
        Me.__nab897fbdedfa502b2d839b6a.Max = 0
        Me.__nab897fbdedfa502b2d839b6a.Min = 0
        Me.__nab897fbdedfa502b2d839b6a.Name = "txt_dtl_refno"
        Me.__nab897fbdedfa502b2d839b6a.OnEnterBackMoveFocus = False
        Me.__nab897fbdedfa502b2d839b6a.OnLeftRightMoveFocus = False
        Me.__nab897fbdedfa502b2d839b6a.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__nab897fbdedfa502b2d839b6a.ReadOnly = False
        Me.__nab897fbdedfa502b2d839b6a.RegularExpression = Nothing
        Me.__nab897fbdedfa502b2d839b6a.RegularExpressionErrorMessage = Nothing
        Me.__nab897fbdedfa502b2d839b6a.SearchColumnIndex = 0
        Me.__nab897fbdedfa502b2d839b6a.ShowHelp = False
        Me.__nab897fbdedfa502b2d839b6a.ShowMessage = False
        Me.__nab897fbdedfa502b2d839b6a.Size = New System.Drawing.Size(120, 25)
        Me.__nab897fbdedfa502b2d839b6a.TabIndex = 0
        Me.__nab897fbdedfa502b2d839b6a.TabStop = False
        Me.__nab897fbdedfa502b2d839b6a.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__n83891d7fe85c33e52c8b4e58
        '
        Me.__n83891d7fe85c33e52c8b4e58.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__n83891d7fe85c33e52c8b4e58.BackColor = System.Drawing.Color.LightGray
        Me.__n83891d7fe85c33e52c8b4e58.Backcolor1 = System.Drawing.Color.LightGray
        Me.__n83891d7fe85c33e52c8b4e58.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__n83891d7fe85c33e52c8b4e58.ConnectToListView = False
        Me.__n83891d7fe85c33e52c8b4e58.CustomInputTypeString = Nothing
        Me.__n83891d7fe85c33e52c8b4e58.EnterColor = System.Drawing.Color.White
        Me.__n83891d7fe85c33e52c8b4e58.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n83891d7fe85c33e52c8b4e58.EnterForeColor = System.Drawing.Color.Black
        Me.__n83891d7fe85c33e52c8b4e58.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n83891d7fe85c33e52c8b4e58.ForeColor = System.Drawing.Color.Black
        Me.__n83891d7fe85c33e52c8b4e58.HelpString = ""
        Me.__n83891d7fe85c33e52c8b4e58.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__n83891d7fe85c33e52c8b4e58.IsValidated = False
        Me.__n83891d7fe85c33e52c8b4e58.LeaveColor = System.Drawing.Color.White
        Me.__n83891d7fe85c33e52c8b4e58.LeaveFocusColor = System.Drawing.Color.White
        Me.__n83891d7fe85c33e52c8b4e58.LeaveForeColor = System.Drawing.Color.Black
        Me.__n83891d7fe85c33e52c8b4e58.ListView = Nothing
        Me.__n83891d7fe85c33e52c8b4e58.Location = New System.Drawing.Point(130, 53)
        Me.__n83891d7fe85c33e52c8b4e58.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n83891d7fe85c33e52c8b4e58.MandatoryField = False
        Me.__n83891d7fe85c33e52c8b4e58.Max = 0
        Me.__n83891d7fe85c33e52c8b4e58.Min = 0
        Me.__n83891d7fe85c33e52c8b4e58.Name = "txt_dtl_item"
        Me.__n83891d7fe85c33e52c8b4e58.OnEnterBackMoveFocus = False
        Me.__n83891d7fe85c33e52c8b4e58.OnLeftRightMoveFocus = False
        Me.__n83891d7fe85c33e52c8b4e58.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__n83891d7fe85c33e52c8b4e58.ReadOnly = False
        Me.__n83891d7fe85c33e52c8b4e58.RegularExpression = Nothing
        Me.__n83891d7fe85c33e52c8b4e58.RegularExpressionErrorMessage = Nothing
        Me.__n83891d7fe85c33e52c8b4e58.SearchColumnIndex = 0
        Me.__n83891d7fe85c33e52c8b4e58.ShowHelp = False
        Me.__n83891d7fe85c33e52c8b4e58.ShowMessage = False
        Me.__n83891d7fe85c33e52c8b4e58.Size = New System.Drawing.Size(244, 25)
        Me.__n83891d7fe85c33e52c8b4e58.TabIndex = 1
        Me.__n83891d7fe85c33e52c8b4e58.TabStop = False
        Me.__n83891d7fe85c33e52c8b4e58.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__n2f0fd1e89b8de1d57292742e
        '
        Me.__n2f0fd1e89b8de1d57292742e.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__n2f0fd1e89b8de1d57292742e.BackColor = System.Drawing.Color.LightGray
        Me.__n2f0fd1e89b8de1d57292742e.Backcolor1 = System.Drawing.Color.LightGray
        Me.__n2f0fd1e89b8de1d57292742e.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__n2f0fd1e89b8de1d57292742e.ConnectToListView = False
        Me.__n2f0fd1e89b8de1d57292742e.CustomInputTypeString = Nothing
        Me.__n2f0fd1e89b8de1d57292742e.EnterColor = System.Drawing.Color.White
        Me.__n2f0fd1e89b8de1d57292742e.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n2f0fd1e89b8de1d57292742e.EnterForeColor = System.Drawing.Color.Black
        Me.__n2f0fd1e89b8de1d57292742e.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n2f0fd1e89b8de1d57292742e.ForeColor = System.Drawing.Color.Black
        Me.__n2f0fd1e89b8de1d57292742e.HelpString = ""
        Me.__n2f0fd1e89b8de1d57292742e.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__n2f0fd1e89b8de1d57292742e.IsValidated = False
        Me.__n2f0fd1e89b8de1d57292742e.LeaveColor = System.Drawing.Color.White
        Me.__n2f0fd1e89b8de1d57292742e.LeaveFocusColor = System.Drawing.Color.White
        Me.__n2f0fd1e89b8de1d57292742e.LeaveForeColor = System.Drawing.Color.Black
        Me.__n2f0fd1e89b8de1d57292742e.ListView = Nothing
        Me.__n2f0fd1e89b8de1d57292742e.Location = New System.Drawing.Point(376, 53)
        Me.__n2f0fd1e89b8de1d57292742e.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n2f0fd1e89b8de1d57292742e.MandatoryField = False
        Me.__n2f0fd1e89b8de1d57292742e.Max = 0
        Me.__n2f0fd1e89b8de1d57292742e.Min = 0
        Me.__n2f0fd1e89b8de1d57292742e.Name = "txt_dtl_company"
        Me.__n2f0fd1e89b8de1d57292742e.OnEnterBackMoveFocus = False
        Me.__n2f0fd1e89b8de1d57292742e.OnLeftRightMoveFocus = False
        Me.__n2f0fd1e89b8de1d57292742e.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__n2f0fd1e89b8de1d57292742e.ReadOnly = False
        Me.__n2f0fd1e89b8de1d57292742e.RegularExpression = Nothing
        Me.__n2f0fd1e89b8de1d57292742e.RegularExpressionErrorMessage = Nothing
        Me.__n2f0fd1e89b8de1d57292742e.SearchColumnIndex = 0
        Me.__n2f0fd1e89b8de1d57292742e.ShowHelp = False
        Me.__n2f0fd1e89b8de1d57292742e.ShowMessage = False
        Me.__n2f0fd1e89b8de1d57292742e.Size = New System.Drawing.Size(244, 25)
        Me.__n2f0fd1e89b8de1d57292742e.TabIndex = 1
        Me.__n2f0fd1e89b8de1d57292742e.TabStop = False
        Me.__n2f0fd1e89b8de1d57292742e.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__n7cb7c4547cf2653590d7a9ac
        '
        Me.__n7cb7c4547cf2653590d7a9ac.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__n7cb7c4547cf2653590d7a9ac.BackColor = System.Drawing.Color.LightGray
        Me.__n7cb7c4547cf2653590d7a9ac.Backcolor1 = System.Drawing.Color.LightGray
        Me.__n7cb7c4547cf2653590d7a9ac.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__n7cb7c4547cf2653590d7a9ac.ConnectToListView = False
        Me.__n7cb7c4547cf2653590d7a9ac.CustomInputTypeString = Nothing
        Me.__n7cb7c4547cf2653590d7a9ac.EnterColor = System.Drawing.Color.White
        Me.__n7cb7c4547cf2653590d7a9ac.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n7cb7c4547cf2653590d7a9ac.EnterForeColor = System.Drawing.Color.Black
        Me.__n7cb7c4547cf2653590d7a9ac.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n7cb7c4547cf2653590d7a9ac.ForeColor = System.Drawing.Color.Black
        Me.__n7cb7c4547cf2653590d7a9ac.HelpString = ""
        Me.__n7cb7c4547cf2653590d7a9ac.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__n7cb7c4547cf2653590d7a9ac.IsValidated = False
        Me.__n7cb7c4547cf2653590d7a9ac.LeaveColor = System.Drawing.Color.White
        Me.__n7cb7c4547cf2653590d7a9ac.LeaveFocusColor = System.Drawing.Color.White
        Me.__n7cb7c4547cf2653590d7a9ac.LeaveForeColor = System.Drawing.Color.Black
        Me.__n7cb7c4547cf2653590d7a9ac.ListView = Nothing
        Me.__n7cb7c4547cf2653590d7a9ac.Location = New System.Drawing.Point(130, 27)
        Me.__n7cb7c4547cf2653590d7a9ac.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n7cb7c4547cf2653590d7a9ac.MandatoryField = False
        Me.__n7cb7c4547cf2653590d7a9ac.Max = 0
        Me.__n7cb7c4547cf2653590d7a9ac.Min = 0
        Me.__n7cb7c4547cf2653590d7a9ac.Name = "txt_dtl_chinese_name"
        Me.__n7cb7c4547cf2653590d7a9ac.OnEnterBackMoveFocus = False
        Me.__n7cb7c4547cf2653590d7a9ac.OnLeftRightMoveFocus = False
        Me.__n7cb7c4547cf2653590d7a9ac.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__n7cb7c4547cf2653590d7a9ac.ReadOnly = False
        Me.__n7cb7c4547cf2653590d7a9ac.RegularExpression = Nothing
        Me.__n7cb7c4547cf2653590d7a9ac.RegularExpressionErrorMessage = Nothing
        Me.__n7cb7c4547cf2653590d7a9ac.SearchColumnIndex = 0
        Me.__n7cb7c4547cf2653590d7a9ac.ShowHelp = False
        Me.__n7cb7c4547cf2653590d7a9ac.ShowMessage = False
        Me.__n7cb7c4547cf2653590d7a9ac.Size = New System.Drawing.Size(244, 25)
        Me.__n7cb7c4547cf2653590d7a9ac.TabIndex = 1
        Me.__n7cb7c4547cf2653590d7a9ac.TabStop = False
        Me.__n7cb7c4547cf2653590d7a9ac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__n8f11b05da785e43e713d0377
        '
        Me.__n8f11b05da785e43e713d0377.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__n8f11b05da785e43e713d0377.BackColor = System.Drawing.Color.LightGray
        Me.__n8f11b05da785e43e713d0377.Backcolor1 = System.Drawing.Color.LightGray
        Me.__n8f11b05da785e43e713d0377.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__n8f11b05da785e43e713d0377.ConnectToListView = False
        Me.__n8f11b05da785e43e713d0377.CustomInputTypeString = Nothing
        Me.__n8f11b05da785e43e713d0377.EnterColor = System.Drawing.Color.White
        Me.__n8f11b05da785e43e713d0377.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n8f11b05da785e43e713d0377.EnterForeColor = System.Drawing.Color.Black
        Me.__n8f11b05da785e43e713d0377.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n8f11b05da785e43e713d0377.ForeColor = System.Drawing.Color.Black
        Me.__n8f11b05da785e43e713d0377.HelpString = ""
        Me.__n8f11b05da785e43e713d0377.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__n8f11b05da785e43e713d0377.IsValidated = False
        Me.__n8f11b05da785e43e713d0377.LeaveColor = System.Drawing.Color.White
        Me.__n8f11b05da785e43e713d0377.LeaveFocusColor = System.Drawing.Color.White
        Me.__n8f11b05da785e43e713d0377.LeaveForeColor = System.Drawing.Color.Black
        Me.__n8f11b05da785e43e713d0377.ListView = Nothing
        Me.__n8f11b05da785e43e713d0377.Location = New System.Drawing.Point(130, 79)
        Me.__n8f11b05da785e43e713d0377.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n8f11b05da785e43e713d0377.MandatoryField = False
        Me.__n8f11b05da785e43e713d0377.Max = 0
        Me.__n8f11b05da785e43e713d0377.Min = 0
        Me.__n8f11b05da785e43e713d0377.Name = "txt_dtl_related_party"
        Me.__n8f11b05da785e43e713d0377.OnEnterBackMoveFocus = False
        Me.__n8f11b05da785e43e713d0377.OnLeftRightMoveFocus = False
        Me.__n8f11b05da785e43e713d0377.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__n8f11b05da785e43e713d0377.ReadOnly = False
        Me.__n8f11b05da785e43e713d0377.RegularExpression = Nothing
        Me.__n8f11b05da785e43e713d0377.RegularExpressionErrorMessage = Nothing
        Me.__n8f11b05da785e43e713d0377.SearchColumnIndex = 0
        Me.__n8f11b05da785e43e713d0377.ShowHelp = False
        Me.__n8f11b05da785e43e713d0377.ShowMessage = False
        Me.__n8f11b05da785e43e713d0377.Size = New System.Drawing.Size(244, 25)
        Me.__n8f11b05da785e43e713d0377.TabIndex = 1
        Me.__n8f11b05da785e43e713d0377.TabStop = False
        Me.__n8f11b05da785e43e713d0377.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__n452ba1ddef80246c48be7690
        '
        Me.__n452ba1ddef80246c48be7690.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__n452ba1ddef80246c48be7690.BackColor = System.Drawing.Color.LightGray
        Me.__n452ba1ddef80246c48be7690.Backcolor1 = System.Drawing.Color.LightGray
        Me.__n452ba1ddef80246c48be7690.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__n452ba1ddef80246c48be7690.ConnectToListView = False
        Me.__n452ba1ddef80246c48be7690.CustomInputTypeString = Nothing
        Me.__n452ba1ddef80246c48be7690.EnterColor = System.Drawing.Color.White
        Me.__n452ba1ddef80246c48be7690.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n452ba1ddef80246c48be7690.EnterForeColor = System.Drawing.Color.Black
        Me.__n452ba1ddef80246c48be7690.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n452ba1ddef80246c48be7690.ForeColor = System.Drawing.Color.Black
        Me.__n452ba1ddef80246c48be7690.HelpString = ""
        Me.__n452ba1ddef80246c48be7690.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__n452ba1ddef80246c48be7690.IsValidated = False
        Me.__n452ba1ddef80246c48be7690.LeaveColor = System.Drawing.Color.White
        Me.__n452ba1ddef80246c48be7690.LeaveFocusColor = System.Drawing.Color.White
        Me.__n452ba1ddef80246c48be7690.LeaveForeColor = System.Drawing.Color.Black
        Me.__n452ba1ddef80246c48be7690.ListView = Nothing
        Me.__n452ba1ddef80246c48be7690.Location = New System.Drawing.Point(253, 79)
        Me.__n452ba1ddef80246c48be7690.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n452ba1ddef80246c48be7690.MandatoryField = False
        Me.__n452ba1ddef80246c48be7690.Max = 0
        Me.__n452ba1ddef80246c48be7690.Min = 0
        Me.__n452ba1ddef80246c48be7690.Name = "txt_dtl_party_others"
        Me.__n452ba1ddef80246c48be7690.OnEnterBackMoveFocus = False
        Me.__n452ba1ddef80246c48be7690.OnLeftRightMoveFocus = False
        Me.__n452ba1ddef80246c48be7690.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__n452ba1ddef80246c48be7690.ReadOnly = False
        Me.__n452ba1ddef80246c48be7690.RegularExpression = Nothing
        Me.__n452ba1ddef80246c48be7690.RegularExpressionErrorMessage = Nothing
        Me.__n452ba1ddef80246c48be7690.SearchColumnIndex = 0
        Me.__n452ba1ddef80246c48be7690.ShowHelp = False
        Me.__n452ba1ddef80246c48be7690.ShowMessage = False
        Me.__n452ba1ddef80246c48be7690.Size = New System.Drawing.Size(121, 25)
        Me.__n452ba1ddef80246c48be7690.TabIndex = 1
        Me.__n452ba1ddef80246c48be7690.TabStop = False
        Me.__n452ba1ddef80246c48be7690.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__n68aa2e2ee5dff96e3355e6c7
        '
        Me.__n68aa2e2ee5dff96e3355e6c7.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__n68aa2e2ee5dff96e3355e6c7.BackColor = System.Drawing.Color.LightGray
        Me.__n68aa2e2ee5dff96e3355e6c7.Backcolor1 = System.Drawing.Color.LightGray
        Me.__n68aa2e2ee5dff96e3355e6c7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__n68aa2e2ee5dff96e3355e6c7.ConnectToListView = False
        Me.__n68aa2e2ee5dff96e3355e6c7.CustomInputTypeString = Nothing
        Me.__n68aa2e2ee5dff96e3355e6c7.EnterColor = System.Drawing.Color.White
        Me.__n68aa2e2ee5dff96e3355e6c7.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n68aa2e2ee5dff96e3355e6c7.EnterForeColor = System.Drawing.Color.Black
        Me.__n68aa2e2ee5dff96e3355e6c7.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n68aa2e2ee5dff96e3355e6c7.ForeColor = System.Drawing.Color.Black
        Me.__n68aa2e2ee5dff96e3355e6c7.HelpString = ""
        Me.__n68aa2e2ee5dff96e3355e6c7.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__n68aa2e2ee5dff96e3355e6c7.IsValidated = False
        Me.__n68aa2e2ee5dff96e3355e6c7.LeaveColor = System.Drawing.Color.White
        Me.__n68aa2e2ee5dff96e3355e6c7.LeaveFocusColor = System.Drawing.Color.White
        Me.__n68aa2e2ee5dff96e3355e6c7.LeaveForeColor = System.Drawing.Color.Black
        Me.__n68aa2e2ee5dff96e3355e6c7.ListView = Nothing
        Me.__n68aa2e2ee5dff96e3355e6c7.Location = New System.Drawing.Point(130, 131)
        Me.__n68aa2e2ee5dff96e3355e6c7.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n68aa2e2ee5dff96e3355e6c7.MandatoryField = False
        Me.__n68aa2e2ee5dff96e3355e6c7.Max = 0
        Me.__n68aa2e2ee5dff96e3355e6c7.Min = 0
        Me.__n68aa2e2ee5dff96e3355e6c7.Name = "txt_dtl_amount"
        Me.__n68aa2e2ee5dff96e3355e6c7.OnEnterBackMoveFocus = False
        Me.__n68aa2e2ee5dff96e3355e6c7.OnLeftRightMoveFocus = False
        Me.__n68aa2e2ee5dff96e3355e6c7.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__n68aa2e2ee5dff96e3355e6c7.ReadOnly = False
        Me.__n68aa2e2ee5dff96e3355e6c7.RegularExpression = Nothing
        Me.__n68aa2e2ee5dff96e3355e6c7.RegularExpressionErrorMessage = Nothing
        Me.__n68aa2e2ee5dff96e3355e6c7.SearchColumnIndex = 0
        Me.__n68aa2e2ee5dff96e3355e6c7.ShowHelp = False
        Me.__n68aa2e2ee5dff96e3355e6c7.ShowMessage = False
        Me.__n68aa2e2ee5dff96e3355e6c7.Size = New System.Drawing.Size(244, 25)
        Me.__n68aa2e2ee5dff96e3355e6c7.TabIndex = 1
        Me.__n68aa2e2ee5dff96e3355e6c7.TabStop = False
        Me.__n68aa2e2ee5dff96e3355e6c7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__n58f7b0780592032e4d8602a3
        '
        Me.__n58f7b0780592032e4d8602a3.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__n58f7b0780592032e4d8602a3.BackColor = System.Drawing.Color.LightGray
        Me.__n58f7b0780592032e4d8602a3.Backcolor1 = System.Drawing.Color.LightGray
        Me.__n58f7b0780592032e4d8602a3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__n58f7b0780592032e4d8602a3.ConnectToListView = False
        Me.__n58f7b0780592032e4d8602a3.CustomInputTypeString = Nothing
        Me.__n58f7b0780592032e4d8602a3.EnterColor = System.Drawing.Color.White
        Me.__n58f7b0780592032e4d8602a3.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n58f7b0780592032e4d8602a3.EnterForeColor = System.Drawing.Color.Black
        Me.__n58f7b0780592032e4d8602a3.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n58f7b0780592032e4d8602a3.ForeColor = System.Drawing.Color.Black
        Me.__n58f7b0780592032e4d8602a3.HelpString = ""
        Me.__n58f7b0780592032e4d8602a3.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__n58f7b0780592032e4d8602a3.IsValidated = False
        Me.__n58f7b0780592032e4d8602a3.LeaveColor = System.Drawing.Color.White
        Me.__n58f7b0780592032e4d8602a3.LeaveFocusColor = System.Drawing.Color.White
        Me.__n58f7b0780592032e4d8602a3.LeaveForeColor = System.Drawing.Color.Black
        Me.__n58f7b0780592032e4d8602a3.ListView = Nothing
        Me.__n58f7b0780592032e4d8602a3.Location = New System.Drawing.Point(6, 105)
        Me.__n58f7b0780592032e4d8602a3.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n58f7b0780592032e4d8602a3.MandatoryField = False
        Me.__n58f7b0780592032e4d8602a3.Max = 0
        Me.__n58f7b0780592032e4d8602a3.Min = 0
        Me.__n58f7b0780592032e4d8602a3.Name = "txt_dtl_convertion"
        Me.__n58f7b0780592032e4d8602a3.OnEnterBackMoveFocus = False
        Me.__n58f7b0780592032e4d8602a3.OnLeftRightMoveFocus = False
        Me.__n58f7b0780592032e4d8602a3.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__n58f7b0780592032e4d8602a3.ReadOnly = False
        Me.__n58f7b0780592032e4d8602a3.RegularExpression = Nothing
        Me.__n58f7b0780592032e4d8602a3.RegularExpressionErrorMessage = Nothing
        Me.__n58f7b0780592032e4d8602a3.SearchColumnIndex = 0
        Me.__n58f7b0780592032e4d8602a3.ShowHelp = False
        Me.__n58f7b0780592032e4d8602a3.ShowMessage = False
        Me.__n58f7b0780592032e4d8602a3.Size = New System.Drawing.Size(121, 25)
        Me.__n58f7b0780592032e4d8602a3.TabIndex = 1
        Me.__n58f7b0780592032e4d8602a3.TabStop = False
        Me.__n58f7b0780592032e4d8602a3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__n77adfc95029e73b173f60e55
        '
        Me.__n77adfc95029e73b173f60e55.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__n77adfc95029e73b173f60e55.BackColor = System.Drawing.Color.LightGray
        Me.__n77adfc95029e73b173f60e55.Backcolor1 = System.Drawing.Color.LightGray
        Me.__n77adfc95029e73b173f60e55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__n77adfc95029e73b173f60e55.ConnectToListView = False
        Me.__n77adfc95029e73b173f60e55.CustomInputTypeString = Nothing
        Me.__n77adfc95029e73b173f60e55.EnterColor = System.Drawing.Color.White
        Me.__n77adfc95029e73b173f60e55.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n77adfc95029e73b173f60e55.EnterForeColor = System.Drawing.Color.Black
        Me.__n77adfc95029e73b173f60e55.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n77adfc95029e73b173f60e55.ForeColor = System.Drawing.Color.Black
        Me.__n77adfc95029e73b173f60e55.HelpString = ""
        Me.__n77adfc95029e73b173f60e55.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__n77adfc95029e73b173f60e55.IsValidated = False
        Me.__n77adfc95029e73b173f60e55.LeaveColor = System.Drawing.Color.White
        Me.__n77adfc95029e73b173f60e55.LeaveFocusColor = System.Drawing.Color.White
        Me.__n77adfc95029e73b173f60e55.LeaveForeColor = System.Drawing.Color.Black
        Me.__n77adfc95029e73b173f60e55.ListView = Nothing
        Me.__n77adfc95029e73b173f60e55.Location = New System.Drawing.Point(130, 105)
        Me.__n77adfc95029e73b173f60e55.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n77adfc95029e73b173f60e55.MandatoryField = False
        Me.__n77adfc95029e73b173f60e55.Max = 0
        Me.__n77adfc95029e73b173f60e55.Min = 0
        Me.__n77adfc95029e73b173f60e55.Name = "txt_dtl_remark"
        Me.__n77adfc95029e73b173f60e55.OnEnterBackMoveFocus = False
        Me.__n77adfc95029e73b173f60e55.OnLeftRightMoveFocus = False
        Me.__n77adfc95029e73b173f60e55.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__n77adfc95029e73b173f60e55.ReadOnly = False
        Me.__n77adfc95029e73b173f60e55.RegularExpression = Nothing
        Me.__n77adfc95029e73b173f60e55.RegularExpressionErrorMessage = Nothing
        Me.__n77adfc95029e73b173f60e55.SearchColumnIndex = 0
        Me.__n77adfc95029e73b173f60e55.ShowHelp = False
        Me.__n77adfc95029e73b173f60e55.ShowMessage = False
        Me.__n77adfc95029e73b173f60e55.Size = New System.Drawing.Size(244, 25)
        Me.__n77adfc95029e73b173f60e55.TabIndex = 1
        Me.__n77adfc95029e73b173f60e55.TabStop = False
        Me.__n77adfc95029e73b173f60e55.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__nbd4fc42a21f1f860a1030e6e
        '
        Me.__nbd4fc42a21f1f860a1030e6e.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__nbd4fc42a21f1f860a1030e6e.BackColor = System.Drawing.Color.LightGray
        Me.__nbd4fc42a21f1f860a1030e6e.Backcolor1 = System.Drawing.Color.LightGray
        Me.__nbd4fc42a21f1f860a1030e6e.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__nbd4fc42a21f1f860a1030e6e.ConnectToListView = False
        Me.__nbd4fc42a21f1f860a1030e6e.CustomInputTypeString = Nothing
        Me.__nbd4fc42a21f1f860a1030e6e.EnterColor = System.Drawing.Color.White
        Me.__nbd4fc42a21f1f860a1030e6e.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__nbd4fc42a21f1f860a1030e6e.EnterForeColor = System.Drawing.Color.Black
        Me.__nbd4fc42a21f1f860a1030e6e.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__nbd4fc42a21f1f860a1030e6e.ForeColor = System.Drawing.Color.Black
        Me.__nbd4fc42a21f1f860a1030e6e.HelpString = ""
        Me.__nbd4fc42a21f1f860a1030e6e.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__nbd4fc42a21f1f860a1030e6e.IsValidated = False
        Me.__nbd4fc42a21f1f860a1030e6e.LeaveColor = System.Drawing.Color.White
        Me.__nbd4fc42a21f1f860a1030e6e.LeaveFocusColor = System.Drawing.Color.White
        Me.__nbd4fc42a21f1f860a1030e6e.LeaveForeColor = System.Drawing.Color.Black
        Me.__nbd4fc42a21f1f860a1030e6e.ListView = Nothing
        Me.__nbd4fc42a21f1f860a1030e6e.Location = New System.Drawing.Point(130, 157)
        Me.__nbd4fc42a21f1f860a1030e6e.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__nbd4fc42a21f1f860a1030e6e.MandatoryField = False
        Me.__nbd4fc42a21f1f860a1030e6e.Max = 0
        Me.__nbd4fc42a21f1f860a1030e6e.Min = 0
        Me.__nbd4fc42a21f1f860a1030e6e.Name = "txt_dtl_no_of_share"
        Me.__nbd4fc42a21f1f860a1030e6e.OnEnterBackMoveFocus = False
        Me.__nbd4fc42a21f1f860a1030e6e.OnLeftRightMoveFocus = False
        Me.__nbd4fc42a21f1f860a1030e6e.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__nbd4fc42a21f1f860a1030e6e.ReadOnly = False
        Me.__nbd4fc42a21f1f860a1030e6e.RegularExpression = Nothing
        Me.__nbd4fc42a21f1f860a1030e6e.RegularExpressionErrorMessage = Nothing
        Me.__nbd4fc42a21f1f860a1030e6e.SearchColumnIndex = 0
        Me.__nbd4fc42a21f1f860a1030e6e.ShowHelp = False
        Me.__nbd4fc42a21f1f860a1030e6e.ShowMessage = False
        Me.__nbd4fc42a21f1f860a1030e6e.Size = New System.Drawing.Size(244, 25)
        Me.__nbd4fc42a21f1f860a1030e6e.TabIndex = 1
        Me.__nbd4fc42a21f1f860a1030e6e.TabStop = False
        Me.__nbd4fc42a21f1f860a1030e6e.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__n1f18d650d205d71d934c3646
        '
        Me.__n1f18d650d205d71d934c3646.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__n1f18d650d205d71d934c3646.BackColor = System.Drawing.Color.LightGray
        Me.__n1f18d650d205d71d934c3646.Backcolor1 = System.Drawing.Color.LightGray
        Me.__n1f18d650d205d71d934c3646.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__n1f18d650d205d71d934c3646.ConnectToListView = False
        Me.__n1f18d650d205d71d934c3646.CustomInputTypeString = Nothing
        Me.__n1f18d650d205d71d934c3646.EnterColor = System.Drawing.Color.White
        Me.__n1f18d650d205d71d934c3646.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n1f18d650d205d71d934c3646.EnterForeColor = System.Drawing.Color.Black
        Me.__n1f18d650d205d71d934c3646.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n1f18d650d205d71d934c3646.ForeColor = System.Drawing.Color.Black
        Me.__n1f18d650d205d71d934c3646.HelpString = ""
        Me.__n1f18d650d205d71d934c3646.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__n1f18d650d205d71d934c3646.IsValidated = False
        Me.__n1f18d650d205d71d934c3646.LeaveColor = System.Drawing.Color.White
        Me.__n1f18d650d205d71d934c3646.LeaveFocusColor = System.Drawing.Color.White
        Me.__n1f18d650d205d71d934c3646.LeaveForeColor = System.Drawing.Color.Black
        Me.__n1f18d650d205d71d934c3646.ListView = Nothing
        Me.__n1f18d650d205d71d934c3646.Location = New System.Drawing.Point(253, 105)
        Me.__n1f18d650d205d71d934c3646.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n1f18d650d205d71d934c3646.MandatoryField = False
        Me.__n1f18d650d205d71d934c3646.Max = 0
        Me.__n1f18d650d205d71d934c3646.Min = 0
        Me.__n1f18d650d205d71d934c3646.Name = "txt_dtl_reamrk"
        Me.__n1f18d650d205d71d934c3646.OnEnterBackMoveFocus = False
        Me.__n1f18d650d205d71d934c3646.OnLeftRightMoveFocus = False
        Me.__n1f18d650d205d71d934c3646.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__n1f18d650d205d71d934c3646.ReadOnly = False
        Me.__n1f18d650d205d71d934c3646.RegularExpression = Nothing
        Me.__n1f18d650d205d71d934c3646.RegularExpressionErrorMessage = Nothing
        Me.__n1f18d650d205d71d934c3646.SearchColumnIndex = 0
        Me.__n1f18d650d205d71d934c3646.ShowHelp = False
        Me.__n1f18d650d205d71d934c3646.ShowMessage = False
        Me.__n1f18d650d205d71d934c3646.Size = New System.Drawing.Size(121, 25)
        Me.__n1f18d650d205d71d934c3646.TabIndex = 1
        Me.__n1f18d650d205d71d934c3646.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__n9652595f37edd08c51dfa265
        '
        Me.__n9652595f37edd08c51dfa265.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__n9652595f37edd08c51dfa265.BackColor = System.Drawing.Color.White
        Me.__n9652595f37edd08c51dfa265.Backcolor1 = System.Drawing.Color.White
        Me.__n9652595f37edd08c51dfa265.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__n9652595f37edd08c51dfa265.ConnectToListView = False
        Me.__n9652595f37edd08c51dfa265.CustomInputTypeString = Nothing
        Me.__n9652595f37edd08c51dfa265.EnterColor = System.Drawing.Color.White
        Me.__n9652595f37edd08c51dfa265.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n9652595f37edd08c51dfa265.EnterForeColor = System.Drawing.Color.Black
        Me.__n9652595f37edd08c51dfa265.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n9652595f37edd08c51dfa265.ForeColor = System.Drawing.Color.Black
        Me.__n9652595f37edd08c51dfa265.HelpString = ""
        Me.__n9652595f37edd08c51dfa265.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__n9652595f37edd08c51dfa265.IsValidated = False
        Me.__n9652595f37edd08c51dfa265.LeaveColor = System.Drawing.Color.White
        Me.__n9652595f37edd08c51dfa265.LeaveFocusColor = System.Drawing.Color.White
        Me.__n9652595f37edd08c51dfa265.LeaveForeColor = System.Drawing.Color.Black
        Me.__n9652595f37edd08c51dfa265.ListView = Nothing
        Me.__n9652595f37edd08c51dfa265.Location = New System.Drawing.Point(374, 359)
        Me.__n9652595f37edd08c51dfa265.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n9652595f37edd08c51dfa265.MandatoryField = False
        Me.__n9652595f37edd08c51dfa265.Max = 0
        Me.__n9652595f37edd08c51dfa265.Min = 0
        Me.__n9652595f37edd08c51dfa265.Name = "txt_dtl_is_delete"
        Me.__n9652595f37edd08c51dfa265.OnEnterBackMoveFocus = False
        Me.__n9652595f37edd08c51dfa265.OnLeftRightMoveFocus = False
        Me.__n9652595f37edd08c51dfa265.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__n9652595f37edd08c51dfa265.RegularExpression = Nothing
        Me.__n9652595f37edd08c51dfa265.RegularExpressionErrorMessage = Nothing
        Me.__n9652595f37edd08c51dfa265.SearchColumnIndex = 0
        Me.__n9652595f37edd08c51dfa265.ShowHelp = False
        Me.__n9652595f37edd08c51dfa265.ShowMessage = False
        Me.__n9652595f37edd08c51dfa265.Size = New System.Drawing.Size(124, 25)
        Me.__n9652595f37edd08c51dfa265.TabIndex = 59
        Me.__n9652595f37edd08c51dfa265.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__nffe679bb831c95b67dc17819
        '
        Me.__nffe679bb831c95b67dc17819.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__nffe679bb831c95b67dc17819.BackColor = System.Drawing.Color.White
        Me.__nffe679bb831c95b67dc17819.Backcolor1 = System.Drawing.Color.White
        Me.__nffe679bb831c95b67dc17819.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__nffe679bb831c95b67dc17819.ConnectToListView = False
        Me.__nffe679bb831c95b67dc17819.CustomInputTypeString = Nothing
        Me.__nffe679bb831c95b67dc17819.EnterColor = System.Drawing.Color.White
        Me.__nffe679bb831c95b67dc17819.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__nffe679bb831c95b67dc17819.EnterForeColor = System.Drawing.Color.Black
        Me.__nffe679bb831c95b67dc17819.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__nffe679bb831c95b67dc17819.ForeColor = System.Drawing.Color.Black
        Me.__nffe679bb831c95b67dc17819.HelpString = ""
        Me.__nffe679bb831c95b67dc17819.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__nffe679bb831c95b67dc17819.IsValidated = False
        Me.__nffe679bb831c95b67dc17819.LeaveColor = System.Drawing.Color.White
        Me.__nffe679bb831c95b67dc17819.LeaveFocusColor = System.Drawing.Color.White
        Me.__nffe679bb831c95b67dc17819.LeaveForeColor = System.Drawing.Color.Black
        Me.__nffe679bb831c95b67dc17819.ListView = Nothing
        Me.__nffe679bb831c95b67dc17819.Location = New System.Drawing.Point(374, 333)
        Me.__nffe679bb831c95b67dc17819.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__nffe679bb831c95b67dc17819.MandatoryField = False
        Me.__nffe679bb831c95b67dc17819.Max = 0
        Me.__nffe679bb831c95b67dc17819.Min = 0
        Me.__nffe679bb831c95b67dc17819.Name = "txt_dtl_to_txt_amt"
        Me.__nffe679bb831c95b67dc17819.OnEnterBackMoveFocus = False
        Me.__nffe679bb831c95b67dc17819.OnLeftRightMoveFocus = False
        Me.__nffe679bb831c95b67dc17819.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__nffe679bb831c95b67dc17819.RegularExpression = Nothing
        Me.__nffe679bb831c95b67dc17819.RegularExpressionErrorMessage = Nothing
        Me.__nffe679bb831c95b67dc17819.SearchColumnIndex = 0
        Me.__nffe679bb831c95b67dc17819.ShowHelp = False
        Me.__nffe679bb831c95b67dc17819.ShowMessage = False
        Me.__nffe679bb831c95b67dc17819.Size = New System.Drawing.Size(124, 25)
        Me.__nffe679bb831c95b67dc17819.TabIndex = 59
        Me.__nffe679bb831c95b67dc17819.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__n36a9e7f1c95b82ffb99743e0
        '
        Me.__n36a9e7f1c95b82ffb99743e0.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__n36a9e7f1c95b82ffb99743e0.BackColor = System.Drawing.Color.White
        Me.__n36a9e7f1c95b82ffb99743e0.Backcolor1 = System.Drawing.Color.White
        Me.__n36a9e7f1c95b82ffb99743e0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__n36a9e7f1c95b82ffb99743e0.ConnectToListView = False
        Me.__n36a9e7f1c95b82ffb99743e0.CustomInputTypeString = Nothing
        Me.__n36a9e7f1c95b82ffb99743e0.EnterColor = System.Drawing.Color.White
        Me.__n36a9e7f1c95b82ffb99743e0.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n36a9e7f1c95b82ffb99743e0.EnterForeColor = System.Drawing.Color.Black
        Me.__n36a9e7f1c95b82ffb99743e0.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n36a9e7f1c95b82ffb99743e0.ForeColor = System.Drawing.Color.Black
        Me.__n36a9e7f1c95b82ffb99743e0.HelpString = ""
        Me.__n36a9e7f1c95b82ffb99743e0.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__n36a9e7f1c95b82ffb99743e0.IsValidated = False
        Me.__n36a9e7f1c95b82ffb99743e0.LeaveColor = System.Drawing.Color.White
        Me.__n36a9e7f1c95b82ffb99743e0.LeaveFocusColor = System.Drawing.Color.White
        Me.__n36a9e7f1c95b82ffb99743e0.LeaveForeColor = System.Drawing.Color.Black
        Me.__n36a9e7f1c95b82ffb99743e0.ListView = Nothing
        Me.__n36a9e7f1c95b82ffb99743e0.Location = New System.Drawing.Point(374, 306)
        Me.__n36a9e7f1c95b82ffb99743e0.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n36a9e7f1c95b82ffb99743e0.MandatoryField = False
        Me.__n36a9e7f1c95b82ffb99743e0.Max = 0
        Me.__n36a9e7f1c95b82ffb99743e0.Min = 0
        Me.__n36a9e7f1c95b82ffb99743e0.Name = "txt_dtl_to_txt"
        Me.__n36a9e7f1c95b82ffb99743e0.OnEnterBackMoveFocus = False
        Me.__n36a9e7f1c95b82ffb99743e0.OnLeftRightMoveFocus = False
        Me.__n36a9e7f1c95b82ffb99743e0.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__n36a9e7f1c95b82ffb99743e0.RegularExpression = Nothing
        Me.__n36a9e7f1c95b82ffb99743e0.RegularExpressionErrorMessage = Nothing
        Me.__n36a9e7f1c95b82ffb99743e0.SearchColumnIndex = 0
        Me.__n36a9e7f1c95b82ffb99743e0.ShowHelp = False
        Me.__n36a9e7f1c95b82ffb99743e0.ShowMessage = False
        Me.__n36a9e7f1c95b82ffb99743e0.Size = New System.Drawing.Size(124, 25)
        Me.__n36a9e7f1c95b82ffb99743e0.TabIndex = 59
        Me.__n36a9e7f1c95b82ffb99743e0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__na12871fee210fb8619291eae
        '
        Me.__na12871fee210fb8619291eae.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__na12871fee210fb8619291eae.BackColor = System.Drawing.Color.White
        Me.__na12871fee210fb8619291eae.Backcolor1 = System.Drawing.Color.White
        Me.__na12871fee210fb8619291eae.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__na12871fee210fb8619291eae.ConnectToListView = False
        Me.__na12871fee210fb8619291eae.CustomInputTypeString = Nothing
        Me.__na12871fee210fb8619291eae.EnterColor = System.Drawing.Color.White
        Me.__na12871fee210fb8619291eae.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__na12871fee210fb8619291eae.EnterForeColor = System.Drawing.Color.Black
        Me.__na12871fee210fb8619291eae.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__na12871fee210fb8619291eae.ForeColor = System.Drawing.Color.Black
        Me.__na12871fee210fb8619291eae.HelpString = ""
        Me.__na12871fee210fb8619291eae.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__na12871fee210fb8619291eae.IsValidated = False
        Me.__na12871fee210fb8619291eae.LeaveColor = System.Drawing.Color.White
        Me.__na12871fee210fb8619291eae.LeaveFocusColor = System.Drawing.Color.White
        Me.__na12871fee210fb8619291eae.LeaveForeColor = System.Drawing.Color.Black
        Me.__na12871fee210fb8619291eae.ListView = Nothing
        Me.__na12871fee210fb8619291eae.Location = New System.Drawing.Point(500, 280)
        Me.__na12871fee210fb8619291eae.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__na12871fee210fb8619291eae.MandatoryField = False
        Me.__na12871fee210fb8619291eae.Max = 0
        Me.__na12871fee210fb8619291eae.Min = 0
        Me.__na12871fee210fb8619291eae.Name = "txt_dtl_to_reject"
        Me.__na12871fee210fb8619291eae.OnEnterBackMoveFocus = False
        Me.__na12871fee210fb8619291eae.OnLeftRightMoveFocus = False
        Me.__na12871fee210fb8619291eae.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__na12871fee210fb8619291eae.RegularExpression = Nothing
        Me.__na12871fee210fb8619291eae.RegularExpressionErrorMessage = Nothing
        Me.__na12871fee210fb8619291eae.SearchColumnIndex = 0
        Me.__na12871fee210fb8619291eae.ShowHelp = False
        Me.__na12871fee210fb8619291eae.ShowMessage = False
        Me.__na12871fee210fb8619291eae.Size = New System.Drawing.Size(124, 25)
        Me.__na12871fee210fb8619291eae.TabIndex = 59
        Me.__na12871fee210fb8619291eae.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__n50cff72c8e550546d661ec23
        '
        Me.__n50cff72c8e550546d661ec23.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__n50cff72c8e550546d661ec23.BackColor = System.Drawing.Color.White
        Me.__n50cff72c8e550546d661ec23.Backcolor1 = System.Drawing.Color.White
        Me.__n50cff72c8e550546d661ec23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__n50cff72c8e550546d661ec23.ConnectToListView = False
        Me.__n50cff72c8e550546d661ec23.CustomInputTypeString = Nothing
        Me.__n50cff72c8e550546d661ec23.EnterColor = System.Drawing.Color.White
        Me.__n50cff72c8e550546d661ec23.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n50cff72c8e550546d661ec23.EnterForeColor = System.Drawing.Color.Black
        Me.__n50cff72c8e550546d661ec23.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n50cff72c8e550546d661ec23.ForeColor = System.Drawing.Color.Black
        Me.__n50cff72c8e550546d661ec23.HelpString = ""
        Me.__n50cff72c8e550546d661ec23.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__n50cff72c8e550546d661ec23.IsValidated = False
        Me.__n50cff72c8e550546d661ec23.LeaveColor = System.Drawing.Color.White
        Me.__n50cff72c8e550546d661ec23.LeaveFocusColor = System.Drawing.Color.White
        Me.__n50cff72c8e550546d661ec23.LeaveForeColor = System.Drawing.Color.Black
        Me.__n50cff72c8e550546d661ec23.ListView = Nothing
        Me.__n50cff72c8e550546d661ec23.Location = New System.Drawing.Point(636, 280)
        Me.__n50cff72c8e550546d661ec23.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n50cff72c8e550546d661ec23.MandatoryField = False
        Me.__n50cff72c8e550546d661ec23.Max = 0
        Me.__n50cff72c8e550546d661ec23.Min = 0
        Me.__n50cff72c8e550546d661ec23.Name = "txt_dtl_to_remark"
        Me.__n50cff72c8e550546d661ec23.OnEnterBackMoveFocus = False
        Me.__n50cff72c8e550546d661ec23.OnLeftRightMoveFocus = False
        Me.__n50cff72c8e550546d661ec23.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__n50cff72c8e550546d661ec23.RegularExpression = Nothing
        Me.__n50cff72c8e550546d661ec23.RegularExpressionErrorMessage = Nothing
        Me.__n50cff72c8e550546d661ec23.SearchColumnIndex = 0
        Me.__n50cff72c8e550546d661ec23.ShowHelp = False
        Me.__n50cff72c8e550546d661ec23.ShowMessage = False
        Me.__n50cff72c8e550546d661ec23.Size = New System.Drawing.Size(124, 25)
        Me.__n50cff72c8e550546d661ec23.TabIndex = 59
        Me.__n50cff72c8e550546d661ec23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__nd4ea3fc5537ce615543ea44f
        '
        Me.__nd4ea3fc5537ce615543ea44f.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__nd4ea3fc5537ce615543ea44f.BackColor = System.Drawing.Color.White
        Me.__nd4ea3fc5537ce615543ea44f.Backcolor1 = System.Drawing.Color.White
        Me.__nd4ea3fc5537ce615543ea44f.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__nd4ea3fc5537ce615543ea44f.ConnectToListView = False
        Me.__nd4ea3fc5537ce615543ea44f.CustomInputTypeString = Nothing
        Me.__nd4ea3fc5537ce615543ea44f.EnterColor = System.Drawing.Color.White
        Me.__nd4ea3fc5537ce615543ea44f.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__nd4ea3fc5537ce615543ea44f.EnterForeColor = System.Drawing.Color.Black
        Me.__nd4ea3fc5537ce615543ea44f.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__nd4ea3fc5537ce615543ea44f.ForeColor = System.Drawing.Color.Black
        Me.__nd4ea3fc5537ce615543ea44f.HelpString = ""
        Me.__nd4ea3fc5537ce615543ea44f.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__nd4ea3fc5537ce615543ea44f.IsValidated = False
        Me.__nd4ea3fc5537ce615543ea44f.LeaveColor = System.Drawing.Color.White
        Me.__nd4ea3fc5537ce615543ea44f.LeaveFocusColor = System.Drawing.Color.White
        Me.__nd4ea3fc5537ce615543ea44f.LeaveForeColor = System.Drawing.Color.Black
        Me.__nd4ea3fc5537ce615543ea44f.ListView = Nothing
        Me.__nd4ea3fc5537ce615543ea44f.Location = New System.Drawing.Point(8, 359)
        Me.__nd4ea3fc5537ce615543ea44f.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__nd4ea3fc5537ce615543ea44f.MandatoryField = False
        Me.__nd4ea3fc5537ce615543ea44f.Max = 0
        Me.__nd4ea3fc5537ce615543ea44f.Min = 0
        Me.__nd4ea3fc5537ce615543ea44f.Name = "txt_dtl_upd_d"
        Me.__nd4ea3fc5537ce615543ea44f.OnEnterBackMoveFocus = False
        Me.__nd4ea3fc5537ce615543ea44f.OnLeftRightMoveFocus = False
        Me.__nd4ea3fc5537ce615543ea44f.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__nd4ea3fc5537ce615543ea44f.RegularExpression = Nothing
        Me.__nd4ea3fc5537ce615543ea44f.RegularExpressionErrorMessage = Nothing
        Me.__nd4ea3fc5537ce615543ea44f.SearchColumnIndex = 0
        Me.__nd4ea3fc5537ce615543ea44f.ShowHelp = False
        Me.__nd4ea3fc5537ce615543ea44f.ShowMessage = False
        Me.__nd4ea3fc5537ce615543ea44f.Size = New System.Drawing.Size(124, 25)
        Me.__nd4ea3fc5537ce615543ea44f.TabIndex = 59
        Me.__nd4ea3fc5537ce615543ea44f.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__nb7586d310e5efb1b7d10a917
        '
        Me.__nb7586d310e5efb1b7d10a917.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__nb7586d310e5efb1b7d10a917.BackColor = System.Drawing.Color.White
        Me.__nb7586d310e5efb1b7d10a917.Backcolor1 = System.Drawing.Color.White
        Me.__nb7586d310e5efb1b7d10a917.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__nb7586d310e5efb1b7d10a917.ConnectToListView = False
        Me.__nb7586d310e5efb1b7d10a917.CustomInputTypeString = Nothing
        Me.__nb7586d310e5efb1b7d10a917.EnterColor = System.Drawing.Color.White
        Me.__nb7586d310e5efb1b7d10a917.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__nb7586d310e5efb1b7d10a917.EnterForeColor = System.Drawing.Color.Black
        Me.__nb7586d310e5efb1b7d10a917.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__nb7586d310e5efb1b7d10a917.ForeColor = System.Drawing.Color.Black
        Me.__nb7586d310e5efb1b7d10a917.HelpString = ""
        Me.__nb7586d310e5efb1b7d10a917.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__nb7586d310e5efb1b7d10a917.IsValidated = False
        Me.__nb7586d310e5efb1b7d10a917.LeaveColor = System.Drawing.Color.White
        Me.__nb7586d310e5efb1b7d10a917.LeaveFocusColor = System.Drawing.Color.White
        Me.__nb7586d310e5efb1b7d10a917.LeaveForeColor = System.Drawing.Color.Black
        Me.__nb7586d310e5efb1b7d10a917.ListView = Nothing
        Me.__nb7586d310e5efb1b7d10a917.Location = New System.Drawing.Point(8, 333)
        Me.__nb7586d310e5efb1b7d10a917.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__nb7586d310e5efb1b7d10a917.MandatoryField = False
        Me.__nb7586d310e5efb1b7d10a917.Max = 0
        Me.__nb7586d310e5efb1b7d10a917.Min = 0
        Me.__nb7586d310e5efb1b7d10a917.Name = "txt_dtl_upd"
        Me.__nb7586d310e5efb1b7d10a917.OnEnterBackMoveFocus = False
        Me.__nb7586d310e5efb1b7d10a917.OnLeftRightMoveFocus = False
        Me.__nb7586d310e5efb1b7d10a917.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__nb7586d310e5efb1b7d10a917.RegularExpression = Nothing
        Me.__nb7586d310e5efb1b7d10a917.RegularExpressionErrorMessage = Nothing
        Me.__nb7586d310e5efb1b7d10a917.SearchColumnIndex = 0
        Me.__nb7586d310e5efb1b7d10a917.ShowHelp = False
        Me.__nb7586d310e5efb1b7d10a917.ShowMessage = False
        Me.__nb7586d310e5efb1b7d10a917.Size = New System.Drawing.Size(124, 25)
        Me.__nb7586d310e5efb1b7d10a917.TabIndex = 59
        Me.__nb7586d310e5efb1b7d10a917.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__n7c2f2290b282a9630f38a244
        '
        Me.__n7c2f2290b282a9630f38a244.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__n7c2f2290b282a9630f38a244.BackColor = System.Drawing.Color.White
        Me.__n7c2f2290b282a9630f38a244.Backcolor1 = System.Drawing.Color.White
        Me.__n7c2f2290b282a9630f38a244.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__n7c2f2290b282a9630f38a244.ConnectToListView = False
        Me.__n7c2f2290b282a9630f38a244.CustomInputTypeString = Nothing
        Me.__n7c2f2290b282a9630f38a244.EnterColor = System.Drawing.Color.White
        Me.__n7c2f2290b282a9630f38a244.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n7c2f2290b282a9630f38a244.EnterForeColor = System.Drawing.Color.Black
        Me.__n7c2f2290b282a9630f38a244.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n7c2f2290b282a9630f38a244.ForeColor = System.Drawing.Color.Black
        Me.__n7c2f2290b282a9630f38a244.HelpString = ""
        Me.__n7c2f2290b282a9630f38a244.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__n7c2f2290b282a9630f38a244.IsValidated = False
        Me.__n7c2f2290b282a9630f38a244.LeaveColor = System.Drawing.Color.White
        Me.__n7c2f2290b282a9630f38a244.LeaveFocusColor = System.Drawing.Color.White
        Me.__n7c2f2290b282a9630f38a244.LeaveForeColor = System.Drawing.Color.Black
        Me.__n7c2f2290b282a9630f38a244.ListView = Nothing
        Me.__n7c2f2290b282a9630f38a244.Location = New System.Drawing.Point(8, 306)
        Me.__n7c2f2290b282a9630f38a244.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n7c2f2290b282a9630f38a244.MandatoryField = False
        Me.__n7c2f2290b282a9630f38a244.Max = 0
        Me.__n7c2f2290b282a9630f38a244.Min = 0
        Me.__n7c2f2290b282a9630f38a244.Name = "txt_dtl_cr_d"
        Me.__n7c2f2290b282a9630f38a244.OnEnterBackMoveFocus = False
        Me.__n7c2f2290b282a9630f38a244.OnLeftRightMoveFocus = False
        Me.__n7c2f2290b282a9630f38a244.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__n7c2f2290b282a9630f38a244.RegularExpression = Nothing
        Me.__n7c2f2290b282a9630f38a244.RegularExpressionErrorMessage = Nothing
        Me.__n7c2f2290b282a9630f38a244.SearchColumnIndex = 0
        Me.__n7c2f2290b282a9630f38a244.ShowHelp = False
        Me.__n7c2f2290b282a9630f38a244.ShowMessage = False
        Me.__n7c2f2290b282a9630f38a244.Size = New System.Drawing.Size(124, 25)
        Me.__n7c2f2290b282a9630f38a244.TabIndex = 59
        Me.__n7c2f2290b282a9630f38a244.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__nf94d7226f46fe9ddfec9f135
        '
        Me.__nf94d7226f46fe9ddfec9f135.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__nf94d7226f46fe9ddfec9f135.BackColor = System.Drawing.Color.White
        Me.__nf94d7226f46fe9ddfec9f135.Backcolor1 = System.Drawing.Color.White
        Me.__nf94d7226f46fe9ddfec9f135.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__nf94d7226f46fe9ddfec9f135.ConnectToListView = False
        Me.__nf94d7226f46fe9ddfec9f135.CustomInputTypeString = Nothing
        Me.__nf94d7226f46fe9ddfec9f135.EnterColor = System.Drawing.Color.White
        Me.__nf94d7226f46fe9ddfec9f135.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__nf94d7226f46fe9ddfec9f135.EnterForeColor = System.Drawing.Color.Black
        Me.__nf94d7226f46fe9ddfec9f135.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__nf94d7226f46fe9ddfec9f135.ForeColor = System.Drawing.Color.Black
        Me.__nf94d7226f46fe9ddfec9f135.HelpString = ""
        Me.__nf94d7226f46fe9ddfec9f135.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__nf94d7226f46fe9ddfec9f135.IsValidated = False
        Me.__nf94d7226f46fe9ddfec9f135.LeaveColor = System.Drawing.Color.White
        Me.__nf94d7226f46fe9ddfec9f135.LeaveFocusColor = System.Drawing.Color.White
        Me.__nf94d7226f46fe9ddfec9f135.LeaveForeColor = System.Drawing.Color.Black
        Me.__nf94d7226f46fe9ddfec9f135.ListView = Nothing
        Me.__nf94d7226f46fe9ddfec9f135.Location = New System.Drawing.Point(8, 280)
        Me.__nf94d7226f46fe9ddfec9f135.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__nf94d7226f46fe9ddfec9f135.MandatoryField = False
        Me.__nf94d7226f46fe9ddfec9f135.Max = 0
        Me.__nf94d7226f46fe9ddfec9f135.Min = 0
        Me.__nf94d7226f46fe9ddfec9f135.Name = "txt_dtl_cr"
        Me.__nf94d7226f46fe9ddfec9f135.OnEnterBackMoveFocus = False
        Me.__nf94d7226f46fe9ddfec9f135.OnLeftRightMoveFocus = False
        Me.__nf94d7226f46fe9ddfec9f135.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__nf94d7226f46fe9ddfec9f135.RegularExpression = Nothing
        Me.__nf94d7226f46fe9ddfec9f135.RegularExpressionErrorMessage = Nothing
        Me.__nf94d7226f46fe9ddfec9f135.SearchColumnIndex = 0
        Me.__nf94d7226f46fe9ddfec9f135.ShowHelp = False
        Me.__nf94d7226f46fe9ddfec9f135.ShowMessage = False
        Me.__nf94d7226f46fe9ddfec9f135.Size = New System.Drawing.Size(124, 25)
        Me.__nf94d7226f46fe9ddfec9f135.TabIndex = 59
        Me.__nf94d7226f46fe9ddfec9f135.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__n70e34c863b2cd26829ca7eaf
        '
        Me.__n70e34c863b2cd26829ca7eaf.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__n70e34c863b2cd26829ca7eaf.BackColor = System.Drawing.Color.LightGray
        Me.__n70e34c863b2cd26829ca7eaf.Backcolor1 = System.Drawing.Color.LightGray
        Me.__n70e34c863b2cd26829ca7eaf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__n70e34c863b2cd26829ca7eaf.ConnectToListView = False
        Me.__n70e34c863b2cd26829ca7eaf.CustomInputTypeString = Nothing
        Me.__n70e34c863b2cd26829ca7eaf.EnterColor = System.Drawing.Color.White
        Me.__n70e34c863b2cd26829ca7eaf.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n70e34c863b2cd26829ca7eaf.EnterForeColor = System.Drawing.Color.Black
        Me.__n70e34c863b2cd26829ca7eaf.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n70e34c863b2cd26829ca7eaf.ForeColor = System.Drawing.Color.Black
        Me.__n70e34c863b2cd26829ca7eaf.HelpString = ""
        Me.__n70e34c863b2cd26829ca7eaf.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__n70e34c863b2cd26829ca7eaf.IsValidated = False
        Me.__n70e34c863b2cd26829ca7eaf.LeaveColor = System.Drawing.Color.White
        Me.__n70e34c863b2cd26829ca7eaf.LeaveFocusColor = System.Drawing.Color.White
        Me.__n70e34c863b2cd26829ca7eaf.LeaveForeColor = System.Drawing.Color.Black
        Me.__n70e34c863b2cd26829ca7eaf.ListView = Nothing
        Me.__n70e34c863b2cd26829ca7eaf.Location = New System.Drawing.Point(630, 53)
        Me.__n70e34c863b2cd26829ca7eaf.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n70e34c863b2cd26829ca7eaf.MandatoryField = False
        Me.__n70e34c863b2cd26829ca7eaf.Max = 0
        Me.__n70e34c863b2cd26829ca7eaf.Min = 0
        Me.__n70e34c863b2cd26829ca7eaf.Name = "txt_dtl_pay_comp_no_share"
        Me.__n70e34c863b2cd26829ca7eaf.OnEnterBackMoveFocus = False
        Me.__n70e34c863b2cd26829ca7eaf.OnLeftRightMoveFocus = False
        Me.__n70e34c863b2cd26829ca7eaf.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__n70e34c863b2cd26829ca7eaf.ReadOnly = False
        Me.__n70e34c863b2cd26829ca7eaf.RegularExpression = Nothing
        Me.__n70e34c863b2cd26829ca7eaf.RegularExpressionErrorMessage = Nothing
        Me.__n70e34c863b2cd26829ca7eaf.SearchColumnIndex = 0
        Me.__n70e34c863b2cd26829ca7eaf.ShowHelp = False
        Me.__n70e34c863b2cd26829ca7eaf.ShowMessage = False
        Me.__n70e34c863b2cd26829ca7eaf.Size = New System.Drawing.Size(124, 25)
        Me.__n70e34c863b2cd26829ca7eaf.TabIndex = 59
        Me.__n70e34c863b2cd26829ca7eaf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__n7a53cc5deb60512f3dacacc7
        '
        Me.__n7a53cc5deb60512f3dacacc7.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__n7a53cc5deb60512f3dacacc7.BackColor = System.Drawing.Color.White
        Me.__n7a53cc5deb60512f3dacacc7.Backcolor1 = System.Drawing.Color.White
        Me.__n7a53cc5deb60512f3dacacc7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__n7a53cc5deb60512f3dacacc7.ConnectToListView = False
        Me.__n7a53cc5deb60512f3dacacc7.CustomInputTypeString = Nothing
        Me.__n7a53cc5deb60512f3dacacc7.EnterColor = System.Drawing.Color.White
        Me.__n7a53cc5deb60512f3dacacc7.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n7a53cc5deb60512f3dacacc7.EnterForeColor = System.Drawing.Color.Black
        Me.__n7a53cc5deb60512f3dacacc7.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n7a53cc5deb60512f3dacacc7.ForeColor = System.Drawing.Color.Black
        Me.__n7a53cc5deb60512f3dacacc7.HelpString = ""
        Me.__n7a53cc5deb60512f3dacacc7.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__n7a53cc5deb60512f3dacacc7.IsValidated = False
        Me.__n7a53cc5deb60512f3dacacc7.LeaveColor = System.Drawing.Color.White
        Me.__n7a53cc5deb60512f3dacacc7.LeaveFocusColor = System.Drawing.Color.White
        Me.__n7a53cc5deb60512f3dacacc7.LeaveForeColor = System.Drawing.Color.Black
        Me.__n7a53cc5deb60512f3dacacc7.ListView = Nothing
        Me.__n7a53cc5deb60512f3dacacc7.Location = New System.Drawing.Point(8, 25)
        Me.__n7a53cc5deb60512f3dacacc7.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n7a53cc5deb60512f3dacacc7.MandatoryField = False
        Me.__n7a53cc5deb60512f3dacacc7.Max = 0
        Me.__n7a53cc5deb60512f3dacacc7.Min = 0
        Me.__n7a53cc5deb60512f3dacacc7.Name = "txt_dtl_upd_by"
        Me.__n7a53cc5deb60512f3dacacc7.OnEnterBackMoveFocus = False
        Me.__n7a53cc5deb60512f3dacacc7.OnLeftRightMoveFocus = False
        Me.__n7a53cc5deb60512f3dacacc7.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__n7a53cc5deb60512f3dacacc7.RegularExpression = Nothing
        Me.__n7a53cc5deb60512f3dacacc7.RegularExpressionErrorMessage = Nothing
        Me.__n7a53cc5deb60512f3dacacc7.SearchColumnIndex = 0
        Me.__n7a53cc5deb60512f3dacacc7.ShowHelp = False
        Me.__n7a53cc5deb60512f3dacacc7.ShowMessage = False
        Me.__n7a53cc5deb60512f3dacacc7.Size = New System.Drawing.Size(124, 25)
        Me.__n7a53cc5deb60512f3dacacc7.TabIndex = 59
        Me.__n7a53cc5deb60512f3dacacc7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__nf9535535516e208e35e9c0e7
        '
        Me.__nf9535535516e208e35e9c0e7.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__nf9535535516e208e35e9c0e7.BackColor = System.Drawing.Color.White
        Me.__nf9535535516e208e35e9c0e7.Backcolor1 = System.Drawing.Color.White
        Me.__nf9535535516e208e35e9c0e7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__nf9535535516e208e35e9c0e7.ConnectToListView = False
        Me.__nf9535535516e208e35e9c0e7.CustomInputTypeString = Nothing
        Me.__nf9535535516e208e35e9c0e7.EnterColor = System.Drawing.Color.White
        Me.__nf9535535516e208e35e9c0e7.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__nf9535535516e208e35e9c0e7.EnterForeColor = System.Drawing.Color.Black
        Me.__nf9535535516e208e35e9c0e7.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__nf9535535516e208e35e9c0e7.ForeColor = System.Drawing.Color.Black
        Me.__nf9535535516e208e35e9c0e7.HelpString = ""
        Me.__nf9535535516e208e35e9c0e7.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__nf9535535516e208e35e9c0e7.IsValidated = False
        Me.__nf9535535516e208e35e9c0e7.LeaveColor = System.Drawing.Color.White
        Me.__nf9535535516e208e35e9c0e7.LeaveFocusColor = System.Drawing.Color.White
        Me.__nf9535535516e208e35e9c0e7.LeaveForeColor = System.Drawing.Color.Black
        Me.__nf9535535516e208e35e9c0e7.ListView = Nothing
        Me.__nf9535535516e208e35e9c0e7.Location = New System.Drawing.Point(630, 385)
        Me.__nf9535535516e208e35e9c0e7.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__nf9535535516e208e35e9c0e7.MandatoryField = False
        Me.__nf9535535516e208e35e9c0e7.Max = 0
        Me.__nf9535535516e208e35e9c0e7.Min = 0
        Me.__nf9535535516e208e35e9c0e7.Name = "txt_dtl_day"
        Me.__nf9535535516e208e35e9c0e7.OnEnterBackMoveFocus = False
        Me.__nf9535535516e208e35e9c0e7.OnLeftRightMoveFocus = False
        Me.__nf9535535516e208e35e9c0e7.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__nf9535535516e208e35e9c0e7.RegularExpression = Nothing
        Me.__nf9535535516e208e35e9c0e7.RegularExpressionErrorMessage = Nothing
        Me.__nf9535535516e208e35e9c0e7.SearchColumnIndex = 0
        Me.__nf9535535516e208e35e9c0e7.ShowHelp = False
        Me.__nf9535535516e208e35e9c0e7.ShowMessage = False
        Me.__nf9535535516e208e35e9c0e7.Size = New System.Drawing.Size(124, 25)
        Me.__nf9535535516e208e35e9c0e7.TabIndex = 59
        Me.__nf9535535516e208e35e9c0e7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__nad406961a6518e07ac4e4003
        '
        Me.__nad406961a6518e07ac4e4003.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__nad406961a6518e07ac4e4003.BackColor = System.Drawing.Color.White
        Me.__nad406961a6518e07ac4e4003.Backcolor1 = System.Drawing.Color.White
        Me.__nad406961a6518e07ac4e4003.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__nad406961a6518e07ac4e4003.ConnectToListView = False
        Me.__nad406961a6518e07ac4e4003.CustomInputTypeString = Nothing
        Me.__nad406961a6518e07ac4e4003.EnterColor = System.Drawing.Color.White
        Me.__nad406961a6518e07ac4e4003.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__nad406961a6518e07ac4e4003.EnterForeColor = System.Drawing.Color.Black
        Me.__nad406961a6518e07ac4e4003.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__nad406961a6518e07ac4e4003.ForeColor = System.Drawing.Color.Black
        Me.__nad406961a6518e07ac4e4003.HelpString = ""
        Me.__nad406961a6518e07ac4e4003.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__nad406961a6518e07ac4e4003.IsValidated = False
        Me.__nad406961a6518e07ac4e4003.LeaveColor = System.Drawing.Color.White
        Me.__nad406961a6518e07ac4e4003.LeaveFocusColor = System.Drawing.Color.White
        Me.__nad406961a6518e07ac4e4003.LeaveForeColor = System.Drawing.Color.Black
        Me.__nad406961a6518e07ac4e4003.ListView = Nothing
        Me.__nad406961a6518e07ac4e4003.Location = New System.Drawing.Point(630, 359)
        Me.__nad406961a6518e07ac4e4003.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__nad406961a6518e07ac4e4003.MandatoryField = False
        Me.__nad406961a6518e07ac4e4003.Max = 0
        Me.__nad406961a6518e07ac4e4003.Min = 0
        Me.__nad406961a6518e07ac4e4003.Name = "txt_dtl_month"
        Me.__nad406961a6518e07ac4e4003.OnEnterBackMoveFocus = False
        Me.__nad406961a6518e07ac4e4003.OnLeftRightMoveFocus = False
        Me.__nad406961a6518e07ac4e4003.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__nad406961a6518e07ac4e4003.RegularExpression = Nothing
        Me.__nad406961a6518e07ac4e4003.RegularExpressionErrorMessage = Nothing
        Me.__nad406961a6518e07ac4e4003.SearchColumnIndex = 0
        Me.__nad406961a6518e07ac4e4003.ShowHelp = False
        Me.__nad406961a6518e07ac4e4003.ShowMessage = False
        Me.__nad406961a6518e07ac4e4003.Size = New System.Drawing.Size(124, 25)
        Me.__nad406961a6518e07ac4e4003.TabIndex = 59
        Me.__nad406961a6518e07ac4e4003.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__ne8546cc76760ca144478fd5a
        '
        Me.__ne8546cc76760ca144478fd5a.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__ne8546cc76760ca144478fd5a.BackColor = System.Drawing.Color.White
        Me.__ne8546cc76760ca144478fd5a.Backcolor1 = System.Drawing.Color.White
        Me.__ne8546cc76760ca144478fd5a.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__ne8546cc76760ca144478fd5a.ConnectToListView = False
        Me.__ne8546cc76760ca144478fd5a.CustomInputTypeString = Nothing
        Me.__ne8546cc76760ca144478fd5a.EnterColor = System.Drawing.Color.White
        Me.__ne8546cc76760ca144478fd5a.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__ne8546cc76760ca144478fd5a.EnterForeColor = System.Drawing.Color.Black
        Me.__ne8546cc76760ca144478fd5a.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__ne8546cc76760ca144478fd5a.ForeColor = System.Drawing.Color.Black
        Me.__ne8546cc76760ca144478fd5a.HelpString = ""
        Me.__ne8546cc76760ca144478fd5a.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__ne8546cc76760ca144478fd5a.IsValidated = False
        Me.__ne8546cc76760ca144478fd5a.LeaveColor = System.Drawing.Color.White
        Me.__ne8546cc76760ca144478fd5a.LeaveFocusColor = System.Drawing.Color.White
        Me.__ne8546cc76760ca144478fd5a.LeaveForeColor = System.Drawing.Color.Black
        Me.__ne8546cc76760ca144478fd5a.ListView = Nothing
        Me.__ne8546cc76760ca144478fd5a.Location = New System.Drawing.Point(630, 333)
        Me.__ne8546cc76760ca144478fd5a.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__ne8546cc76760ca144478fd5a.MandatoryField = False
        Me.__ne8546cc76760ca144478fd5a.Max = 0
        Me.__ne8546cc76760ca144478fd5a.Min = 0
        Me.__ne8546cc76760ca144478fd5a.Name = "txt_dtl_year"
        Me.__ne8546cc76760ca144478fd5a.OnEnterBackMoveFocus = False
        Me.__ne8546cc76760ca144478fd5a.OnLeftRightMoveFocus = False
        Me.__ne8546cc76760ca144478fd5a.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__ne8546cc76760ca144478fd5a.RegularExpression = Nothing
        Me.__ne8546cc76760ca144478fd5a.RegularExpressionErrorMessage = Nothing
        Me.__ne8546cc76760ca144478fd5a.SearchColumnIndex = 0
        Me.__ne8546cc76760ca144478fd5a.ShowHelp = False
        Me.__ne8546cc76760ca144478fd5a.ShowMessage = False
        Me.__ne8546cc76760ca144478fd5a.Size = New System.Drawing.Size(124, 25)
        Me.__ne8546cc76760ca144478fd5a.TabIndex = 59
        Me.__ne8546cc76760ca144478fd5a.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__n988af319139bfea146ca2abd
        '
        Me.__n988af319139bfea146ca2abd.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__n988af319139bfea146ca2abd.BackColor = System.Drawing.Color.White
        Me.__n988af319139bfea146ca2abd.Backcolor1 = System.Drawing.Color.White
        Me.__n988af319139bfea146ca2abd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__n988af319139bfea146ca2abd.ConnectToListView = False
        Me.__n988af319139bfea146ca2abd.CustomInputTypeString = Nothing
        Me.__n988af319139bfea146ca2abd.EnterColor = System.Drawing.Color.White
        Me.__n988af319139bfea146ca2abd.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n988af319139bfea146ca2abd.EnterForeColor = System.Drawing.Color.Black
        Me.__n988af319139bfea146ca2abd.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n988af319139bfea146ca2abd.ForeColor = System.Drawing.Color.Black
        Me.__n988af319139bfea146ca2abd.HelpString = ""
        Me.__n988af319139bfea146ca2abd.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__n988af319139bfea146ca2abd.IsValidated = False
        Me.__n988af319139bfea146ca2abd.LeaveColor = System.Drawing.Color.White
        Me.__n988af319139bfea146ca2abd.LeaveFocusColor = System.Drawing.Color.White
        Me.__n988af319139bfea146ca2abd.LeaveForeColor = System.Drawing.Color.Black
        Me.__n988af319139bfea146ca2abd.ListView = Nothing
        Me.__n988af319139bfea146ca2abd.Location = New System.Drawing.Point(630, 306)
        Me.__n988af319139bfea146ca2abd.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n988af319139bfea146ca2abd.MandatoryField = False
        Me.__n988af319139bfea146ca2abd.Max = 0
        Me.__n988af319139bfea146ca2abd.Min = 0
        Me.__n988af319139bfea146ca2abd.Name = "txt_dtl_company2"
        Me.__n988af319139bfea146ca2abd.OnEnterBackMoveFocus = False
        Me.__n988af319139bfea146ca2abd.OnLeftRightMoveFocus = False
        Me.__n988af319139bfea146ca2abd.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__n988af319139bfea146ca2abd.RegularExpression = Nothing
        Me.__n988af319139bfea146ca2abd.RegularExpressionErrorMessage = Nothing
        Me.__n988af319139bfea146ca2abd.SearchColumnIndex = 0
        Me.__n988af319139bfea146ca2abd.ShowHelp = False
        Me.__n988af319139bfea146ca2abd.ShowMessage = False
        Me.__n988af319139bfea146ca2abd.Size = New System.Drawing.Size(124, 25)
        Me.__n988af319139bfea146ca2abd.TabIndex = 59
        Me.__n988af319139bfea146ca2abd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__nd2b626dae0c97499d0cc2bdc
        '
        Me.__nd2b626dae0c97499d0cc2bdc.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__nd2b626dae0c97499d0cc2bdc.BackColor = System.Drawing.Color.White
        Me.__nd2b626dae0c97499d0cc2bdc.Backcolor1 = System.Drawing.Color.White
        Me.__nd2b626dae0c97499d0cc2bdc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__nd2b626dae0c97499d0cc2bdc.ConnectToListView = False
        Me.__nd2b626dae0c97499d0cc2bdc.CustomInputTypeString = Nothing
        Me.__nd2b626dae0c97499d0cc2bdc.EnterColor = System.Drawing.Color.White
        Me.__nd2b626dae0c97499d0cc2bdc.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__nd2b626dae0c97499d0cc2bdc.EnterForeColor = System.Drawing.Color.Black
        Me.__nd2b626dae0c97499d0cc2bdc.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__nd2b626dae0c97499d0cc2bdc.ForeColor = System.Drawing.Color.Black
        Me.__nd2b626dae0c97499d0cc2bdc.HelpString = ""
        Me.__nd2b626dae0c97499d0cc2bdc.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__nd2b626dae0c97499d0cc2bdc.IsValidated = False
        Me.__nd2b626dae0c97499d0cc2bdc.LeaveColor = System.Drawing.Color.White
        Me.__nd2b626dae0c97499d0cc2bdc.LeaveFocusColor = System.Drawing.Color.White
        Me.__nd2b626dae0c97499d0cc2bdc.LeaveForeColor = System.Drawing.Color.Black
        Me.__nd2b626dae0c97499d0cc2bdc.ListView = Nothing
        Me.__nd2b626dae0c97499d0cc2bdc.Location = New System.Drawing.Point(630, 280)
        Me.__nd2b626dae0c97499d0cc2bdc.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__nd2b626dae0c97499d0cc2bdc.MandatoryField = False
        Me.__nd2b626dae0c97499d0cc2bdc.Max = 0
        Me.__nd2b626dae0c97499d0cc2bdc.Min = 0
        Me.__nd2b626dae0c97499d0cc2bdc.Name = "txt_dtl_remark2"
        Me.__nd2b626dae0c97499d0cc2bdc.OnEnterBackMoveFocus = False
        Me.__nd2b626dae0c97499d0cc2bdc.OnLeftRightMoveFocus = False
        Me.__nd2b626dae0c97499d0cc2bdc.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__nd2b626dae0c97499d0cc2bdc.RegularExpression = Nothing
        Me.__nd2b626dae0c97499d0cc2bdc.RegularExpressionErrorMessage = Nothing
        Me.__nd2b626dae0c97499d0cc2bdc.SearchColumnIndex = 0
        Me.__nd2b626dae0c97499d0cc2bdc.ShowHelp = False
        Me.__nd2b626dae0c97499d0cc2bdc.ShowMessage = False
        Me.__nd2b626dae0c97499d0cc2bdc.Size = New System.Drawing.Size(124, 25)
        Me.__nd2b626dae0c97499d0cc2bdc.TabIndex = 59
        Me.__nd2b626dae0c97499d0cc2bdc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__n76041893ded822cad95e7825
        '
        Me.__n76041893ded822cad95e7825.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__n76041893ded822cad95e7825.BackColor = System.Drawing.Color.White
        Me.__n76041893ded822cad95e7825.Backcolor1 = System.Drawing.Color.White
        Me.__n76041893ded822cad95e7825.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__n76041893ded822cad95e7825.ConnectToListView = False
        Me.__n76041893ded822cad95e7825.CustomInputTypeString = Nothing
        Me.__n76041893ded822cad95e7825.EnterColor = System.Drawing.Color.White
        Me.__n76041893ded822cad95e7825.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n76041893ded822cad95e7825.EnterForeColor = System.Drawing.Color.Black
        Me.__n76041893ded822cad95e7825.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n76041893ded822cad95e7825.ForeColor = System.Drawing.Color.Black
        Me.__n76041893ded822cad95e7825.HelpString = ""
        Me.__n76041893ded822cad95e7825.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__n76041893ded822cad95e7825.IsValidated = False
        Me.__n76041893ded822cad95e7825.LeaveColor = System.Drawing.Color.White
        Me.__n76041893ded822cad95e7825.LeaveFocusColor = System.Drawing.Color.White
        Me.__n76041893ded822cad95e7825.LeaveForeColor = System.Drawing.Color.Black
        Me.__n76041893ded822cad95e7825.ListView = Nothing
        Me.__n76041893ded822cad95e7825.Location = New System.Drawing.Point(630, 254)
        Me.__n76041893ded822cad95e7825.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n76041893ded822cad95e7825.MandatoryField = False
        Me.__n76041893ded822cad95e7825.Max = 0
        Me.__n76041893ded822cad95e7825.Min = 0
        Me.__n76041893ded822cad95e7825.Name = "txt_dtl_item2"
        Me.__n76041893ded822cad95e7825.OnEnterBackMoveFocus = False
        Me.__n76041893ded822cad95e7825.OnLeftRightMoveFocus = False
        Me.__n76041893ded822cad95e7825.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__n76041893ded822cad95e7825.RegularExpression = Nothing
        Me.__n76041893ded822cad95e7825.RegularExpressionErrorMessage = Nothing
        Me.__n76041893ded822cad95e7825.SearchColumnIndex = 0
        Me.__n76041893ded822cad95e7825.ShowHelp = False
        Me.__n76041893ded822cad95e7825.ShowMessage = False
        Me.__n76041893ded822cad95e7825.Size = New System.Drawing.Size(124, 25)
        Me.__n76041893ded822cad95e7825.TabIndex = 59
        Me.__n76041893ded822cad95e7825.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__nd26b715881de3752c4e857a1
        '
        Me.__nd26b715881de3752c4e857a1.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__nd26b715881de3752c4e857a1.BackColor = System.Drawing.Color.White
        Me.__nd26b715881de3752c4e857a1.Backcolor1 = System.Drawing.Color.White
        Me.__nd26b715881de3752c4e857a1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__nd26b715881de3752c4e857a1.ConnectToListView = False
        Me.__nd26b715881de3752c4e857a1.CustomInputTypeString = Nothing
        Me.__nd26b715881de3752c4e857a1.EnterColor = System.Drawing.Color.White
        Me.__nd26b715881de3752c4e857a1.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__nd26b715881de3752c4e857a1.EnterForeColor = System.Drawing.Color.Black
        Me.__nd26b715881de3752c4e857a1.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__nd26b715881de3752c4e857a1.ForeColor = System.Drawing.Color.Black
        Me.__nd26b715881de3752c4e857a1.HelpString = ""
        Me.__nd26b715881de3752c4e857a1.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__nd26b715881de3752c4e857a1.IsValidated = False
        Me.__nd26b715881de3752c4e857a1.LeaveColor = System.Drawing.Color.White
        Me.__nd26b715881de3752c4e857a1.LeaveFocusColor = System.Drawing.Color.White
        Me.__nd26b715881de3752c4e857a1.LeaveForeColor = System.Drawing.Color.Black
        Me.__nd26b715881de3752c4e857a1.ListView = Nothing
        Me.__nd26b715881de3752c4e857a1.Location = New System.Drawing.Point(630, 227)
        Me.__nd26b715881de3752c4e857a1.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__nd26b715881de3752c4e857a1.MandatoryField = False
        Me.__nd26b715881de3752c4e857a1.Max = 0
        Me.__nd26b715881de3752c4e857a1.Min = 0
        Me.__nd26b715881de3752c4e857a1.Name = "txt_dtl_to_doc_id"
        Me.__nd26b715881de3752c4e857a1.OnEnterBackMoveFocus = False
        Me.__nd26b715881de3752c4e857a1.OnLeftRightMoveFocus = False
        Me.__nd26b715881de3752c4e857a1.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__nd26b715881de3752c4e857a1.RegularExpression = Nothing
        Me.__nd26b715881de3752c4e857a1.RegularExpressionErrorMessage = Nothing
        Me.__nd26b715881de3752c4e857a1.SearchColumnIndex = 0
        Me.__nd26b715881de3752c4e857a1.ShowHelp = False
        Me.__nd26b715881de3752c4e857a1.ShowMessage = False
        Me.__nd26b715881de3752c4e857a1.Size = New System.Drawing.Size(124, 25)
        Me.__nd26b715881de3752c4e857a1.TabIndex = 59
        Me.__nd26b715881de3752c4e857a1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__n5c6037e17112ad2502ced33a
        '
        Me.__n5c6037e17112ad2502ced33a.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoAutoFormat
        Me.__n5c6037e17112ad2502ced33a.BackColor = System.Drawing.Color.White
        Me.__n5c6037e17112ad2502ced33a.Backcolor1 = System.Drawing.Color.White
        Me.__n5c6037e17112ad2502ced33a.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.__n5c6037e17112ad2502ced33a.ConnectToListView = False
        Me.__n5c6037e17112ad2502ced33a.CustomInputTypeString = Nothing
        Me.__n5c6037e17112ad2502ced33a.EnterColor = System.Drawing.Color.White
        Me.__n5c6037e17112ad2502ced33a.EnterFocusColor = System.Drawing.Color.Lavender
        Me.__n5c6037e17112ad2502ced33a.EnterForeColor = System.Drawing.Color.Black
        Me.__n5c6037e17112ad2502ced33a.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n5c6037e17112ad2502ced33a.ForeColor = System.Drawing.Color.Black
        Me.__n5c6037e17112ad2502ced33a.HelpString = ""
        Me.__n5c6037e17112ad2502ced33a.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression
        Me.__n5c6037e17112ad2502ced33a.IsValidated = False
        Me.__n5c6037e17112ad2502ced33a.LeaveColor = System.Drawing.Color.White
        Me.__n5c6037e17112ad2502ced33a.LeaveFocusColor = System.Drawing.Color.White
        Me.__n5c6037e17112ad2502ced33a.LeaveForeColor = System.Drawing.Color.Black
        Me.__n5c6037e17112ad2502ced33a.ListView = Nothing
        Me.__n5c6037e17112ad2502ced33a.Location = New System.Drawing.Point(630, 200)
        Me.__n5c6037e17112ad2502ced33a.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.__n5c6037e17112ad2502ced33a.MandatoryField = False
        Me.__n5c6037e17112ad2502ced33a.Max = 0
        Me.__n5c6037e17112ad2502ced33a.Min = 0
        Me.__n5c6037e17112ad2502ced33a.Name = "txt_dtl_to_reject2"
        Me.__n5c6037e17112ad2502ced33a.OnEnterBackMoveFocus = False
        Me.__n5c6037e17112ad2502ced33a.OnLeftRightMoveFocus = False
        Me.__n5c6037e17112ad2502ced33a.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._0
        Me.__n5c6037e17112ad2502ced33a.RegularExpression = Nothing
        Me.__n5c6037e17112ad2502ced33a.RegularExpressionErrorMessage = Nothing
        Me.__n5c6037e17112ad2502ced33a.SearchColumnIndex = 0
        Me.__n5c6037e17112ad2502ced33a.ShowHelp = False
        Me.__n5c6037e17112ad2502ced33a.ShowMessage = False
        Me.__n5c6037e17112ad2502ced33a.Size = New System.Drawing.Size(124, 25)
        Me.__n5c6037e17112ad2502ced33a.TabIndex = 59
        Me.__n5c6037e17112ad2502ced33a.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '__n084fed08b978af4d7d196a74
        '
        Me.__n084fed08b978af4d7d196a74.AutoSize = True
        Me.__n084fed08b978af4d7d196a74.Location = New System.Drawing.Point(8, 388)
        Me.__n084fed08b978af4d7d196a74.Name = "lb_dtl_upd_by"
        Me.__n084fed08b978af4d7d196a74.Size = New System.Drawing.Size(43, 16)
        Me.__n084fed08b978af4d7d196a74.TabIndex = 4
        Me.__n084fed08b978af4d7d196a74.Tag = "lb_cr_by"
        Me.__n084fed08b978af4d7d196a74.Text = "upd_a"
        '
        '__ne52d9c508c502347344d8c07
        '
        Me.__ne52d9c508c502347344d8c07.AutoSize = True
        Me.__ne52d9c508c502347344d8c07.Location = New System.Drawing.Point(146, 388)
        Me.__ne52d9c508c502347344d8c07.Name = "lb_dtl_upd_at"
        Me.__ne52d9c508c502347344d8c07.Size = New System.Drawing.Size(30, 16)
        Me.__ne52d9c508c502347344d8c07.TabIndex = 4
        Me.__ne52d9c508c502347344d8c07.Tag = "lb_cr_at"
        Me.__ne52d9c508c502347344d8c07.Text = "upd"
        '
        '__ne77b9a9ae9e30b0dbdb6f510
        '
        Me.__ne77b9a9ae9e30b0dbdb6f510.AutoSize = True
        Me.__ne77b9a9ae9e30b0dbdb6f510.Location = New System.Drawing.Point(8, 337)
        Me.__ne77b9a9ae9e30b0dbdb6f510.Name = "lb_det_cr_by"
        Me.__ne77b9a9ae9e30b0dbdb6f510.Size = New System.Drawing.Size(40, 16)
        Me.__ne77b9a9ae9e30b0dbdb6f510.TabIndex = 4
        Me.__ne77b9a9ae9e30b0dbdb6f510.Tag = "lb_det_cr_by"
        Me.__ne77b9a9ae9e30b0dbdb6f510.Text = "cr_by"
        '
        '__n67586e98fad27da0b9968bc0
        '
        Me.__n67586e98fad27da0b9968bc0.AutoSize = True
        Me.__n67586e98fad27da0b9968bc0.Location = New System.Drawing.Point(130, 337)
        Me.__n67586e98fad27da0b9968bc0.Name = "lb_det_cr_at"
        Me.__n67586e98fad27da0b9968bc0.Size = New System.Drawing.Size(50, 16)
        Me.__n67586e98fad27da0b9968bc0.TabIndex = 4
        Me.__n67586e98fad27da0b9968bc0.Tag = "lb_det_cr_at"
        Me.__n67586e98fad27da0b9968bc0.Text = "cr_date"
        '
        '__nca358758f6d27e6cf4527293
        '
        Me.__nca358758f6d27e6cf4527293.AutoSize = True
        Me.__nca358758f6d27e6cf4527293.Location = New System.Drawing.Point(8, 311)
        Me.__nca358758f6d27e6cf4527293.Name = "lb_det_cr_d"
        Me.__nca358758f6d27e6cf4527293.Size = New System.Drawing.Size(38, 16)
        Me.__nca358758f6d27e6cf4527293.TabIndex = 4
        Me.__nca358758f6d27e6cf4527293.Tag = "lb_det_cr_d"
        Me.__nca358758f6d27e6cf4527293.Text = "cr_d"
        '
        '__nbeead77994cf573341ec17b5
        '
        Me.__nbeead77994cf573341ec17b5.AutoSize = True
        Me.__nbeead77994cf573341ec17b5.Location = New System.Drawing.Point(502, 284)
        Me.__nbeead77994cf573341ec17b5.Name = "lb_to_date"
        Me.__nbeead77994cf573341ec17b5.Size = New System.Drawing.Size(42, 16)
        Me.__nbeead77994cf573341ec17b5.TabIndex = 4
        Me.__nbeead77994cf573341ec17b5.Tag = "lb_to_date"
        Me.__nbeead77994cf573341ec17b5.Text = "to_date"
        '
        '__n2b4c342f5433ebe591a1da77
        '
        Me.__n2b4c342f5433ebe591a1da77.AutoSize = True
        Me.__n2b4c342f5433ebe591a1da77.Location = New System.Drawing.Point(253, 135)
        Me.__n2b4c342f5433ebe591a1da77.Name = "lb_det_party_other"
        Me.__n2b4c342f5433ebe591a1da77.Size = New System.Drawing.Size(81, 16)
        Me.__n2b4c342f5433ebe591a1da77.TabIndex = 4
        Me.__n2b4c342f5433ebe591a1da77.Tag = "lb_det_party_other"
        Me.__n2b4c342f5433ebe591a1da77.Text = "party_other"
        '
        '__n01ba4719c80b6fe911b091a7
        '
        Me.__n01ba4719c80b6fe911b091a7.AutoSize = True
        Me.__n01ba4719c80b6fe911b091a7.Location = New System.Drawing.Point(123, 109)
        Me.__n01ba4719c80b6fe911b091a7.Name = "lb_det_rem"
        Me.__n01ba4719c80b6fe911b091a7.Size = New System.Drawing.Size(22, 16)
        Me.__n01ba4719c80b6fe911b091a7.TabIndex = 4
        Me.__n01ba4719c80b6fe911b091a7.Tag = "lb_det_rem"
        Me.__n01ba4719c80b6fe911b091a7.Text = "rem"
        '
        '__ne7cf46a078fed4fafd0b5e3a
        '
        Me.__ne7cf46a078fed4fafd0b5e3a.AutoSize = True
        Me.__ne7cf46a078fed4fafd0b5e3a.Location = New System.Drawing.Point(6, 109)
        Me.__ne7cf46a078fed4fafd0b5e3a.Name = "lb_det_remark"
        Me.__ne7cf46a078fed4fafd0b5e3a.Size = New System.Drawing.Size(56, 16)
        Me.__ne7cf46a078fed4fafd0b5e3a.TabIndex = 4
        Me.__ne7cf46a078fed4fafd0b5e3a.Tag = "lb_det_remark"
        Me.__ne7cf46a078fed4fafd0b5e3a.Text = "remark"
        '
        '__nef6cbd2161eaea7943ce8693
        '
        Me.__nef6cbd2161eaea7943ce8693.AutoSize = True
        Me.__nef6cbd2161eaea7943ce8693.Font = New System.Drawing.Font("Verdana", 40.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__nef6cbd2161eaea7943ce8693.Location = New System.Drawing.Point(2233, -26)
        Me.__nef6cbd2161eaea7943ce8693.Name = "Label12"
        Me.__nef6cbd2161eaea7943ce8693.Size = New System.Drawing.Size(67, 50)
        Me.__nef6cbd2161eaea7943ce8693.TabIndex = 4
        Me.__nef6cbd2161eaea7943ce8693.Text = "]."
        '
        '__n9d1e0e2d9459d06523ad13e2
        '
        Me.__n9d1e0e2d9459d06523ad13e2.AutoSize = True
        Me.__n9d1e0e2d9459d06523ad13e2.Font = New System.Drawing.Font("Verdana", 40.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n9d1e0e2d9459d06523ad13e2.Location = New System.Drawing.Point(2297, -28)
        Me.__n9d1e0e2d9459d06523ad13e2.Name = "lb_1"
        Me.__n9d1e0e2d9459d06523ad13e2.Size = New System.Drawing.Size(77, 50)
        Me.__n9d1e0e2d9459d06523ad13e2.TabIndex = 4
        Me.__n9d1e0e2d9459d06523ad13e2.Text = "]1"
        '
        '__n4d7b3ef7300acf70c892d832
        '
        Me.__n4d7b3ef7300acf70c892d832.AutoSize = True
        Me.__n4d7b3ef7300acf70c892d832.Font = New System.Drawing.Font("Verdana", 40.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n4d7b3ef7300acf70c892d832.Location = New System.Drawing.Point(2171, -29)
        Me.__n4d7b3ef7300acf70c892d832.Name = "lb_0"
        Me.__n4d7b3ef7300acf70c892d832.Size = New System.Drawing.Size(71, 50)
        Me.__n4d7b3ef7300acf70c892d832.TabIndex = 4
        Me.__n4d7b3ef7300acf70c892d832.Text = "]0"
        '
        '__necabcf9456f655b8133caeb0
        '
        Me.__necabcf9456f655b8133caeb0.AutoSize = True
        Me.__necabcf9456f655b8133caeb0.Location = New System.Drawing.Point(2048, -40)
        Me.__necabcf9456f655b8133caeb0.Name = "lb_comp"
        Me.__necabcf9456f655b8133caeb0.Size = New System.Drawing.Size(42, 16)
        Me.__necabcf9456f655b8133caeb0.TabIndex = 4
        Me.__necabcf9456f655b8133caeb0.Text = "comp"
        '
        '__na8b1b4fe0930de4baff9b552
        '
        Me.__na8b1b4fe0930de4baff9b552.AutoSize = True
        Me.__na8b1b4fe0930de4baff9b552.Location = New System.Drawing.Point(2087, -26)
        Me.__na8b1b4fe0930de4baff9b552.Name = "lb_no"
        Me.__na8b1b4fe0930de4baff9b552.Size = New System.Drawing.Size(32, 16)
        Me.__na8b1b4fe0930de4baff9b552.TabIndex = 4
        Me.__na8b1b4fe0930de4baff9b552.Text = "this"
        '
        '__n75046585de3d1d05fdf793a3
        '
        Me.__n75046585de3d1d05fdf793a3.AutoSize = True
        Me.__n75046585de3d1d05fdf793a3.Location = New System.Drawing.Point(2117, -38)
        Me.__n75046585de3d1d05fdf793a3.Name = "lb_training"
        Me.__n75046585de3d1d05fdf793a3.Size = New System.Drawing.Size(40, 16)
        Me.__n75046585de3d1d05fdf793a3.TabIndex = 4
        Me.__n75046585de3d1d05fdf793a3.Text = "year"
        '
        '__n57a811f1ed181bb2fd2786c1
        '
        Me.__n57a811f1ed181bb2fd2786c1.AutoSize = True
        Me.__n57a811f1ed181bb2fd2786c1.Location = New System.Drawing.Point(2032, -30)
        Me.__n57a811f1ed181bb2fd2786c1.Name = "lb_comp_no"
        Me.__n57a811f1ed181bb2fd2786c1.Size = New System.Drawing.Size(51, 16)
        Me.__n57a811f1ed181bb2fd2786c1.TabIndex = 4
        Me.__n57a811f1ed181bb2fd2786c1.Text = "no_of"
        '
        '__ndf5a59a3fc11519aaa5e9566
        '
        Me.__ndf5a59a3fc11519aaa5e9566.AutoSize = True
        Me.__ndf5a59a3fc11519aaa5e9566.Location = New System.Drawing.Point(1927, -38)
        Me.__ndf5a59a3fc11519aaa5e9566.Name = "lb_cur"
        Me.__ndf5a59a3fc11519aaa5e9566.Size = New System.Drawing.Size(25, 16)
        Me.__ndf5a59a3fc11519aaa5e9566.TabIndex = 4
        Me.__ndf5a59a3fc11519aaa5e9566.Text = "cur"
        '
        '__n4e354948009000152409650b
        '
        Me.__n4e354948009000152409650b.AutoSize = True
        Me.__n4e354948009000152409650b.Location = New System.Drawing.Point(2058, -40)
        Me.__n4e354948009000152409650b.Name = "lb_file"
        Me.__n4e354948009000152409650b.Size = New System.Drawing.Size(32, 16)
        Me.__n4e354948009000152409650b.TabIndex = 4
        Me.__n4e354948009000152409650b.Text = "zero"
        '
        '__ndffc5883aeb580c84ea339b2
        '
        Me.__ndffc5883aeb580c84ea339b2.AutoSize = True
        Me.__ndffc5883aeb580c84ea339b2.Location = New System.Drawing.Point(2064, -26)
        Me.__ndffc5883aeb580c84ea339b2.Name = "lb_file_id"
        Me.__ndffc5883aeb580c84ea339b2.Size = New System.Drawing.Size(44, 16)
        Me.__ndffc5883aeb580c84ea339b2.TabIndex = 4
        Me.__ndffc5883aeb580c84ea339b2.Text = "zero_id"
        '
        '__n8d7f7d4d96368539325e532f
        '
        Me.__n8d7f7d4d96368539325e532f.AutoSize = True
        Me.__n8d7f7d4d96368539325e532f.Location = New System.Drawing.Point(1909, -30)
        Me.__n8d7f7d4d96368539325e532f.Name = "lb_curr"
        Me.__n8d7f7d4d96368539325e532f.Size = New System.Drawing.Size(32, 16)
        Me.__n8d7f7d4d96368539325e532f.TabIndex = 4
        Me.__n8d7f7d4d96368539325e532f.Text = "this"
        '
        '__nbd6e29718aa3b7dd0d1df56c
        '
        Me.__nbd6e29718aa3b7dd0d1df56c.AutoSize = True
        Me.__nbd6e29718aa3b7dd0d1df56c.Location = New System.Drawing.Point(1871, -30)
        Me.__nbd6e29718aa3b7dd0d1df56c.Name = "lb_company_no"
        Me.__nbd6e29718aa3b7dd0d1df56c.Size = New System.Drawing.Size(44, 16)
        Me.__nbd6e29718aa3b7dd0d1df56c.TabIndex = 4
        Me.__nbd6e29718aa3b7dd0d1df56c.Text = "comp_"
        '
        '__na352b1a99ea9f8e7a2db9014
        '
        Me.__na352b1a99ea9f8e7a2db9014.AutoSize = True
        Me.__na352b1a99ea9f8e7a2db9014.Location = New System.Drawing.Point(1949, -38)
        Me.__na352b1a99ea9f8e7a2db9014.Name = "lb_year"
        Me.__na352b1a99ea9f8e7a2db9014.Size = New System.Drawing.Size(40, 16)
        Me.__na352b1a99ea9f8e7a2db9014.TabIndex = 4
        Me.__na352b1a99ea9f8e7a2db9014.Text = "year"
        '
        '__ndc0e9c3658a1a3ed1ec94274
        '
        Me.__ndc0e9c3658a1a3ed1ec94274.AutoSize = True
        Me.__ndc0e9c3658a1a3ed1ec94274.Location = New System.Drawing.Point(123, 135)
        Me.__ndc0e9c3658a1a3ed1ec94274.Name = "lb_det_no_share"
        Me.__ndc0e9c3658a1a3ed1ec94274.Size = New System.Drawing.Size(117, 16)
        Me.__ndc0e9c3658a1a3ed1ec94274.TabIndex = 4
        Me.__ndc0e9c3658a1a3ed1ec94274.Tag = "lb_det_no_share"
        Me.__ndc0e9c3658a1a3ed1ec94274.Text = "no_of_share_apply"
        '
        '__nc555eab45d08845ae9f10d45
        '
        Me.__nc555eab45d08845ae9f10d45.AutoSize = True
        Me.__nc555eab45d08845ae9f10d45.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__nc555eab45d08845ae9f10d45.ForeColor = System.Drawing.Color.Green
        Me.__nc555eab45d08845ae9f10d45.Location = New System.Drawing.Point(728, 11)
        Me.__nc555eab45d08845ae9f10d45.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.__nc555eab45d08845ae9f10d45.Name = "Label28"
        Me.__nc555eab45d08845ae9f10d45.Size = New System.Drawing.Size(44, 16)
        Me.__nc555eab45d08845ae9f10d45.TabIndex = 61
        Me.__nc555eab45d08845ae9f10d45.Text = "Label"
        '
        '__n4a64a107f0cb32536e5bce6c
        '
        Me.__n4a64a107f0cb32536e5bce6c.BackColor = System.Drawing.Color.Transparent
        Me.__n4a64a107f0cb32536e5bce6c.Font = New System.Drawing.Font("Verdana", 10.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n4a64a107f0cb32536e5bce6c.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.__n4a64a107f0cb32536e5bce6c.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.__n4a64a107f0cb32536e5bce6c.Location = New System.Drawing.Point(566, 3)
        Me.__n4a64a107f0cb32536e5bce6c.Name = "btn_save"
        Me.__n4a64a107f0cb32536e5bce6c.Size = New System.Drawing.Size(82, 25)
        Me.__n4a64a107f0cb32536e5bce6c.TabIndex = 1
        Me.__n4a64a107f0cb32536e5bce6c.Text = "Save"
        Me.__n4a64a107f0cb32536e5bce6c.UseVisualStyleBackColor = False
        '
        '__nf299791cddd3d6664f667084
        '
        Me.__nf299791cddd3d6664f667084.BackColor = System.Drawing.Color.Transparent
        Me.__nf299791cddd3d6664f667084.Font = New System.Drawing.Font("Verdana", 10.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__nf299791cddd3d6664f667084.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.__nf299791cddd3d6664f667084.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.__nf299791cddd3d6664f667084.Location = New System.Drawing.Point(654, 3)
        Me.__nf299791cddd3d6664f667084.Name = "btn_reject"
        Me.__nf299791cddd3d6664f667084.Size = New System.Drawing.Size(128, 25)
        Me.__nf299791cddd3d6664f667084.TabIndex = 1
        Me.__nf299791cddd3d6664f667084.Text = "Reject"
        Me.__nf299791cddd3d6664f667084.UseVisualStyleBackColor = False
        '
        '__nddc33e37775dda87f02e504e
        '
        Me.__nddc33e37775dda87f02e504e.WorkerSupportsCancellation = True
        '
        '__n3da5c199770b6698291ece54
        '
        Me.__n3da5c199770b6698291ece54.Font = New System.Drawing.Font("Verdana", 10.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.__n3da5c199770b6698291ece54.Image = Global.NORROTIA.My.Resources.Resources.left
        Me.__n3da5c199770b6698291ece54.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.__n3da5c199770b6698291ece54.Location = New System.Drawing.Point(8, 3)
        Me.__n3da5c199770b6698291ece54.Name = "btn_back"
        Me.__n3da5c199770b6698291ece54.Size = New System.Drawing.Size(85, 25)
        Me.__n3da5c199770b6698291ece54.TabIndex = 2
        Me.__n3da5c199770b6698291ece54.Text = "Back"
        Me.__n3da5c199770b6698291ece54.UseVisualStyleBackColor = False
        '
        'frm_ShareCapital
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(785, 438)
        Me.Controls.Add(Me.__n4bf5122f344554c53bde2ebb)
        Me.KeyPreview = True
        Me.Name = "frm_ShareCapital"
        Me.Text = "Share Capital"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.__n4bf5122f344554c53bde2ebb.ResumeLayout(False)
        Me.__n4bf5122f344554c53bde2ebb.PerformLayout()
        Me.__ndbc1b4c900ffe48d575b5da5.ResumeLayout(False)
        Me.__ndbc1b4c900ffe48d575b5da5.PerformLayout()
        Me.m_OK_Button = Me.__n4a64a107f0cb32536e5bce6c
        Me.m_BackgroundWorker = Me.__nddc33e37775dda87f02e504e
        Me.m_Cancel_Button = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.m_Cancel_Button)
        Me.m_equsharesORDINARYTextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_equsharesORDINARYTextBox)
        Me.m_prefsharesORDINARYTextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_prefsharesORDINARYTextBox)
        Me.m_equsharesORDINARYTREASURY_TextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_equsharesORDINARYTREASURY_TextBox)
        Me.m_prefsharesORDINARYTREASURY_TextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_prefsharesORDINARYTREASURY_TextBox)
        Me.m_equsharesPREFERENCETextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_equsharesPREFERENCETextBox)
        Me.m_prefsharesPREFERENCETextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_prefsharesPREFERENCETextBox)
        Me.m_equsharesPREFERENCETREASURY_TextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_equsharesPREFERENCETREASURY_TextBox)
        Me.txtLine4Col1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine4Col1)
        Me.txtLine5Col2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine5Col2)
        Me.txtLine5Col1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine5Col1)
        Me.txtLine6Col2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine6Col2)
        Me.txtLine6Col1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine6Col1)
        Me.txtLine7Col2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine7Col2)
        Me.txtLine7Col1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine7Col1)
        Me.txtLine8Col2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine8Col2)
        Me.txtLine8Col1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine8Col1)
        Me.txtLine9Col2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine9Col2)
        Me.txtLine9Col1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine9Col1)
        Me.txtTotalCol2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtTotalCol2)
        Me.txtTotalCol1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtTotalCol1)
        Me.BackgroundWorkercapitalDate = New System.ComponentModel.BackgroundWorker()
        Me.txtVillaCount = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtVillaCount)
        Me.txtAubCount = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAubCount)
        Me.btnSpec_Note = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnSpec_Note)
        Me.btnBack = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnBack)
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.lblRow10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblRow10)
        Me.lblRow9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblRow9)
        Me.lblRow8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblRow8)
        Me.lblRow7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblRow7)
        Me.lblRow6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblRow6)
        Me.lblRow5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblRow5)
        Me.lblRow4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblRow4)
        Me.lblRow3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblRow3)
        Me.lblRow2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblRow2)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.lblRow1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblRow1)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button1)
        Me.btnShow = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnShow)
        Me.txtRow10Col3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow10Col3)
        Me.txtRow9Col3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow9Col3)
        Me.txtRow8Col3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow8Col3)
        Me.txtRow7Col3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow7Col3)
        Me.txtRow5Col3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow5Col3)
        Me.txtRow4Col3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow4Col3)
        Me.txtRow6Col3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow6Col3)
        Me.txtRow3Col3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow3Col3)
        Me.txtRow2Col3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow2Col3)
        Me.txtRow1Col3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow1Col3)
        Me.txtRow10Col2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow10Col2)
        Me.txtRow9Col2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow9Col2)
        Me.txtRow8Col2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow8Col2)
        Me.txtRow7Col2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow7Col2)
        Me.txtRow5Col2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow5Col2)
        Me.txtRow4Col2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow4Col2)
        Me.txtRow6Col2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow6Col2)
        Me.txtRow3Col2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow3Col2)
        Me.txtRow2Col2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow2Col2)
        Me.txtRow1Col2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow1Col2)
        Me.txtRow10Col1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow10Col1)
        Me.txtRow9Col1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow9Col1)
        Me.txtRow8Col1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow8Col1)
        Me.txtRow7Col1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow7Col1)
        Me.txtRow5Col1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow5Col1)
        Me.txtRow4Col1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow4Col1)
        Me.txtRow6Col1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow6Col1)
        Me.txtRow3Col1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow3Col1)
        Me.txtRow2Col1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow2Col1)
        Me.txtRow1Col1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRow1Col1)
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
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblHeader)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblTotal)
        Me.txtTotal = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtTotal)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button2)
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button3)
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.lbl_tot_amt_shr_cap_rpt_prd = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_tot_amt_shr_cap_rpt_prd)
        Me.lbl_other = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_other)
        Me.lbl_emp_stck_opt_plan = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_emp_stck_opt_plan)
        Me.lbl_oth_pref_allot = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_oth_pref_allot)
        Me.lbl_pref_allot_dbt_shr = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_pref_allot_dbt_shr)
        Me.lbl_oth_pvt_placement = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_oth_pvt_placement)
        Me.lbl_pvt_place_debt_shr = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_pvt_place_debt_shr)
        Me.lbl_right_issue = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_right_issue)
        Me.lbl_bonus_issue = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_bonus_issue)
        Me.txt_total_public_Issue = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.txt_total_public_Issue)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.lbl_public_Issue = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_public_Issue)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.txt_total_tot_amt_shr_cap_rpt_prd = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_total_tot_amt_shr_cap_rpt_prd)
        Me.txt_total_other = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_total_other)
        Me.txt_total_emp_stck_opt_plan = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_total_emp_stck_opt_plan)
        Me.txt_total_oth_pref_allot = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_total_oth_pref_allot)
        Me.txt_total_oth_pvt_placement = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_total_oth_pvt_placement)
        Me.txt_total_pvt_place_debt_shr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_total_pvt_place_debt_shr)
        Me.txt_total_pref_allot_dbt_shr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_total_pref_allot_dbt_shr)
        Me.txt_total_right_issue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_total_right_issue)
        Me.txt_total_bonus_issue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_total_bonus_issue)
        Me.txt_tot_public_Issue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_tot_public_Issue)
        Me.txt_pref_tot_amt_shr_cap_rpt_prd = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_pref_tot_amt_shr_cap_rpt_prd)
        Me.txt_pref_other = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_pref_other)
        Me.txt_pref_emp_stck_opt_plan = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_pref_emp_stck_opt_plan)
        Me.txt_pref_oth_pref_allot = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_pref_oth_pref_allot)
        Me.txt_pref_oth_pvt_placement = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_pref_oth_pvt_placement)
        Me.txt_pref_pvt_place_debt_shr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_pref_pvt_place_debt_shr)
        Me.txt_pref_pref_allot_dbt_shr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_pref_pref_allot_dbt_shr)
        Me.txt_pref_right_issue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_pref_right_issue)
        Me.txt_pref_bonus_issue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_pref_bonus_issue)
        Me.txt_pref_public_Issue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_pref_public_Issue)
        Me.txt_equity_tot_amt_shr_cap_rpt_prd = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_equity_tot_amt_shr_cap_rpt_prd)
        Me.txt_equity_other = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_equity_other)
        Me.txt_equity_emp_stck_opt_plan = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_equity_emp_stck_opt_plan)
        Me.txt_equity_oth_pref_allot = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_equity_oth_pref_allot)
        Me.txt_equity_oth_pvt_placement = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_equity_oth_pvt_placement)
        Me.txt_equity_pvt_place_debt_shr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_equity_pvt_place_debt_shr)
        Me.txt_equity_pref_allot_dbt_shr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_equity_pref_allot_dbt_shr)
        Me.txt_equity_right_issue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_equity_right_issue)
        Me.txt_equity_bonus_issue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_equity_bonus_issue)
        Me.txt_equity_public_Issue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_equity_public_Issue)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label24)
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label23)
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label22)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label21)
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label20)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label19)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label18)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label17)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.bkw_filldata = New System.ComponentModel.BackgroundWorker()
        Me.lbl_num_shrholder_shrs_alloted = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_num_shrholder_shrs_alloted)
        Me.txt_num_shrholder_shrs_alloted = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_num_shrholder_shrs_alloted)
        Me.btn_next = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_next)
        Me.btn_Previous = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Previous)
        Me.m_totalamtORDINARYTextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_totalamtORDINARYTextBox)
        Me.m_lblORDINARY = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_lblORDINARY)
        Me.m_totalamtORDINARYTREASURY_TextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_totalamtORDINARYTREASURY_TextBox)
        Me.m_lblORDINARYTREASURY = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_lblORDINARYTREASURY)
        Me.m_totalamtPREFERENCETextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_totalamtPREFERENCETextBox)
        Me.m_lblPREFERENCE = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_lblPREFERENCE)
        Me.m_prefsharesPREFERENCETREASURY_TextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_prefsharesPREFERENCETREASURY_TextBox)
        Me.m_totalamtPREFERENCETREASURY_TextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_totalamtPREFERENCETREASURY_TextBox)
        Me.m_lblPREFERENCETREASURY = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_lblPREFERENCETREASURY)
        Me.m_prefsharesSHARESUBSCRIPTION_TextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_prefsharesSHARESUBSCRIPTION_TextBox)
        Me.m_totalamtSHARESUBSCRIPTION_TextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_totalamtSHARESUBSCRIPTION_TextBox)
        Me.m_lblSHARESUBSCRIPTION = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_lblSHARESUBSCRIPTION)
        Me.m_equsharesSHARESUBSCRIPTION_textbox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_equsharesSHARESUBSCRIPTION_textbox)
        Me.m_lblPremium = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_lblPremium)
        Me.m_equsharesPremiumTextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_equsharesPremiumTextBox)
        Me.m_prefsharesPremiumTextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_prefsharesPremiumTextBox)
        Me.m_prefsharesShareRedemptionReserveTextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_prefsharesShareRedemptionReserveTextBox)
        Me.m_lblShareRedemptionReserve = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_lblShareRedemptionReserve)
        Me.m_equsharesShareRedemptionReserveTextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_equsharesShareRedemptionReserveTextBox)
        Me.m_prefsharesCapitalReserveforAmalgamationTextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_prefsharesCapitalReserveforAmalgamationTextBox)
        Me.m_lblCapitalReserveforAmalgamation = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_lblCapitalReserveforAmalgamation)
        Me.m_equsharesCapitalReserveforAmalgamationTextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_equsharesCapitalReserveforAmalgamationTextBox)
        Me.m_prefsharesReserveforTreasuryHeldasTreasurySharesTextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_prefsharesReserveforTreasuryHeldasTreasurySharesTextBox)
        Me.m_lblReserveforTreasuryHeldasTreasuryShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_lblReserveforTreasuryHeldasTreasuryShares)
        Me.m_equsharesReserveforTreasuryHeldasTreasurySharesTextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_equsharesReserveforTreasuryHeldasTreasurySharesTextBox)
        Me.m_lblTotal = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_lblTotal)
        Me.m_equsharesTotalTextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_equsharesTotalTextBox)
        Me.m_prefsharesTotalTextBox = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_prefsharesTotalTextBox)
        Me.m_lblOTHERRESERVES = New WebControl.WebTextBox()
        Me.Controls.Add(Me.m_lblOTHERRESERVES)
        Me.txtGrandTotal = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtGrandTotal)
        Me.txbrate = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txbrate)
        Me.txtrat1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtrat1)
        Me.txtLine4Col2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine4Col2)
        Me.txtLine4Total = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine4Total)
        Me.txtLine3Col1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine3Col1)
        Me.txtLine1Col1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine1Col1)
        Me.txtLine2Col1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine2Col1)
        Me.txtLine5Total = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine5Total)
        Me.txtLine3Col2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine3Col2)
        Me.txtLine1Col2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine1Col2)
        Me.txtLine2Col2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine2Col2)
        Me.txtLine6Total = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine6Total)
        Me.txtLine7Total = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine7Total)
        Me.txtLine8Total = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine8Total)
        Me.txtLine9Total = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtLine9Total)
        JoinDesignerRows()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents m_OK_Button As System.Windows.Forms.Button
    Friend WithEvents m_BackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents m_Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents m_equsharesORDINARYTextBox As WebControl.WebTextBox
    Friend WithEvents m_prefsharesORDINARYTextBox As WebControl.WebTextBox
    Friend WithEvents m_equsharesORDINARYTREASURY_TextBox As WebControl.WebTextBox
    Friend WithEvents m_prefsharesORDINARYTREASURY_TextBox As WebControl.WebTextBox
    Friend WithEvents m_equsharesPREFERENCETextBox As WebControl.WebTextBox
    Friend WithEvents m_prefsharesPREFERENCETextBox As WebControl.WebTextBox
    Friend WithEvents m_equsharesPREFERENCETREASURY_TextBox As WebControl.WebTextBox
    Friend WithEvents txtLine4Col1 As WebControl.WebTextBox
    Friend WithEvents txtLine5Col2 As WebControl.WebTextBox
    Friend WithEvents txtLine5Col1 As WebControl.WebTextBox
    Friend WithEvents txtLine6Col2 As WebControl.WebTextBox
    Friend WithEvents txtLine6Col1 As WebControl.WebTextBox
    Friend WithEvents txtLine7Col2 As WebControl.WebTextBox
    Friend WithEvents txtLine7Col1 As WebControl.WebTextBox
    Friend WithEvents txtLine8Col2 As WebControl.WebTextBox
    Friend WithEvents txtLine8Col1 As WebControl.WebTextBox
    Friend WithEvents txtLine9Col2 As WebControl.WebTextBox
    Friend WithEvents txtLine9Col1 As WebControl.WebTextBox
    Friend WithEvents txtTotalCol2 As WebControl.WebTextBox
    Friend WithEvents txtTotalCol1 As WebControl.WebTextBox
    Friend WithEvents BackgroundWorkercapitalDate As System.ComponentModel.BackgroundWorker
    Friend WithEvents txtVillaCount As WebControl.WebTextBox
    Friend WithEvents txtAubCount As WebControl.WebTextBox
    Friend WithEvents btnSpec_Note As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents __n4a64a107f0cb32536e5bce6c As System.Windows.Forms.Button
    Friend WithEvents __nddc33e37775dda87f02e504e As System.ComponentModel.BackgroundWorker
    Friend WithEvents waitForm As frm_wait
    Friend WithEvents m_totalamtORDINARYTextBox As WebControl.WebTextBox
    Friend WithEvents m_lblORDINARY As WebControl.WebTextBox
    Friend WithEvents m_totalamtORDINARYTREASURY_TextBox As WebControl.WebTextBox
    Friend WithEvents m_lblORDINARYTREASURY As WebControl.WebTextBox
    Friend WithEvents m_totalamtPREFERENCETextBox As WebControl.WebTextBox
    Friend WithEvents m_lblPREFERENCE As WebControl.WebTextBox
    Friend WithEvents m_prefsharesPREFERENCETREASURY_TextBox As WebControl.WebTextBox
    Friend WithEvents m_totalamtPREFERENCETREASURY_TextBox As WebControl.WebTextBox
    Friend WithEvents m_lblPREFERENCETREASURY As WebControl.WebTextBox
    Friend WithEvents m_prefsharesSHARESUBSCRIPTION_TextBox As WebControl.WebTextBox
    Friend WithEvents m_totalamtSHARESUBSCRIPTION_TextBox As WebControl.WebTextBox
    Friend WithEvents m_lblSHARESUBSCRIPTION As WebControl.WebTextBox
    Friend WithEvents m_equsharesSHARESUBSCRIPTION_textbox As WebControl.WebTextBox
    Friend WithEvents m_lblPremium As WebControl.WebTextBox
    Friend WithEvents m_equsharesPremiumTextBox As WebControl.WebTextBox
    Friend WithEvents m_prefsharesPremiumTextBox As WebControl.WebTextBox
    Friend WithEvents m_prefsharesShareRedemptionReserveTextBox As WebControl.WebTextBox
    Friend WithEvents m_lblShareRedemptionReserve As WebControl.WebTextBox
    Friend WithEvents m_equsharesShareRedemptionReserveTextBox As WebControl.WebTextBox
    Friend WithEvents m_prefsharesCapitalReserveforAmalgamationTextBox As WebControl.WebTextBox
    Friend WithEvents m_lblCapitalReserveforAmalgamation As WebControl.WebTextBox
    Friend WithEvents m_equsharesCapitalReserveforAmalgamationTextBox As WebControl.WebTextBox
    Friend WithEvents m_prefsharesReserveforTreasuryHeldasTreasurySharesTextBox As WebControl.WebTextBox
    Friend WithEvents m_lblReserveforTreasuryHeldasTreasuryShares As WebControl.WebTextBox
    Friend WithEvents m_equsharesReserveforTreasuryHeldasTreasurySharesTextBox As WebControl.WebTextBox
    Friend WithEvents m_lblTotal As WebControl.WebTextBox
    Friend WithEvents m_equsharesTotalTextBox As WebControl.WebTextBox
    Friend WithEvents m_prefsharesTotalTextBox As WebControl.WebTextBox
    Friend WithEvents m_lblOTHERRESERVES As WebControl.WebTextBox
    Friend WithEvents txtGrandTotal As WebControl.WebTextBox
    Friend WithEvents txbrate As WebControl.WebTextBox
    Friend WithEvents txtrat1 As WebControl.WebTextBox
    Friend WithEvents txtLine4Col2 As WebControl.WebTextBox
    Friend WithEvents txtLine4Total As WebControl.WebTextBox
    Friend WithEvents txtLine3Col1 As WebControl.WebTextBox
    Friend WithEvents txtLine1Col1 As WebControl.WebTextBox
    Friend WithEvents txtLine2Col1 As WebControl.WebTextBox
    Friend WithEvents txtLine5Total As WebControl.WebTextBox
    Friend WithEvents txtLine3Col2 As WebControl.WebTextBox
    Friend WithEvents txtLine1Col2 As WebControl.WebTextBox
    Friend WithEvents txtLine2Col2 As WebControl.WebTextBox
    Friend WithEvents txtLine6Total As WebControl.WebTextBox
    Friend WithEvents txtLine7Total As WebControl.WebTextBox
    Friend WithEvents txtLine8Total As WebControl.WebTextBox
    Friend WithEvents txtLine9Total As WebControl.WebTextBox
    Friend WithEvents __n34d9ef9208d1b26bc3c7c614 As System.Windows.Forms.Button
    Friend WithEvents __nf94d7226f46fe9ddfec9f135 As WebControl.WebTextBox
    Friend WithEvents __n70e34c863b2cd26829ca7eaf As WebControl.WebTextBox
    Friend WithEvents __n7a53cc5deb60512f3dacacc7 As WebControl.WebTextBox
    Friend WithEvents __nf9535535516e208e35e9c0e7 As WebControl.WebTextBox
    Friend WithEvents __n4a095b18e3bbcbddb68389e0 As WebControl.WebTextBox
    Friend WithEvents __nad406961a6518e07ac4e4003 As WebControl.WebTextBox
    Friend WithEvents __ne8546cc76760ca144478fd5a As WebControl.WebTextBox
    Friend WithEvents __n951a5261ad98036aba4de65a As System.Windows.Forms.Label
    Friend WithEvents __n988af319139bfea146ca2abd As WebControl.WebTextBox
    Friend WithEvents __nd2b626dae0c97499d0cc2bdc As WebControl.WebTextBox
    Friend WithEvents __n76041893ded822cad95e7825 As WebControl.WebTextBox
    Friend WithEvents __n730cf5cef8fe9097fe1f450c As System.Windows.Forms.Label
    Friend WithEvents __nd26b715881de3752c4e857a1 As WebControl.WebTextBox
    Friend WithEvents __n5c6037e17112ad2502ced33a As WebControl.WebTextBox
    Friend WithEvents __ndbc1b4c900ffe48d575b5da5 As System.Windows.Forms.GroupBox
    Friend WithEvents __n084fed08b978af4d7d196a74 As System.Windows.Forms.Label
    Friend WithEvents __ne52d9c508c502347344d8c07 As System.Windows.Forms.Label
    Friend WithEvents __ne77b9a9ae9e30b0dbdb6f510 As System.Windows.Forms.Label
    Friend WithEvents __n67586e98fad27da0b9968bc0 As System.Windows.Forms.Label
    Friend WithEvents __nca358758f6d27e6cf4527293 As System.Windows.Forms.Label
    Friend WithEvents __nbeead77994cf573341ec17b5 As System.Windows.Forms.Label
    Friend WithEvents __n2b4c342f5433ebe591a1da77 As System.Windows.Forms.Label
    Friend WithEvents __n01ba4719c80b6fe911b091a7 As System.Windows.Forms.Label
    Friend WithEvents __ne7cf46a078fed4fafd0b5e3a As System.Windows.Forms.Label
    Friend WithEvents __nef6cbd2161eaea7943ce8693 As System.Windows.Forms.Label
    Friend WithEvents __nab897fbdedfa502b2d839b6a As WebControl.WebTextBox
    Friend WithEvents __n9d1e0e2d9459d06523ad13e2 As System.Windows.Forms.Label
    Friend WithEvents __n4d7b3ef7300acf70c892d832 As System.Windows.Forms.Label
    Friend WithEvents __necabcf9456f655b8133caeb0 As System.Windows.Forms.Label
    Friend WithEvents __na8b1b4fe0930de4baff9b552 As System.Windows.Forms.Label
    Friend WithEvents __n75046585de3d1d05fdf793a3 As System.Windows.Forms.Label
    Friend WithEvents __n57a811f1ed181bb2fd2786c1 As System.Windows.Forms.Label
    Friend WithEvents __ndf5a59a3fc11519aaa5e9566 As System.Windows.Forms.Label
    Friend WithEvents __n4e354948009000152409650b As System.Windows.Forms.Label
    Friend WithEvents __ndffc5883aeb580c84ea339b2 As System.Windows.Forms.Label
    Friend WithEvents __n8d7f7d4d96368539325e532f As System.Windows.Forms.Label
    Friend WithEvents __nbd6e29718aa3b7dd0d1df56c As System.Windows.Forms.Label
    Friend WithEvents __n83891d7fe85c33e52c8b4e58 As WebControl.WebTextBox
    Friend WithEvents __na352b1a99ea9f8e7a2db9014 As System.Windows.Forms.Label
    Friend WithEvents __ndc0e9c3658a1a3ed1ec94274 As System.Windows.Forms.Label
    Friend WithEvents __nc555eab45d08845ae9f10d45 As System.Windows.Forms.Label
    Friend WithEvents __nf299791cddd3d6664f667084 As System.Windows.Forms.Button
    Friend WithEvents __n3da5c199770b6698291ece54 As System.Windows.Forms.Button
    Friend WithEvents __n4bf5122f344554c53bde2ebb As UIComponents.GradientPanel
    Friend WithEvents __n2f0fd1e89b8de1d57292742e As WebControl.WebTextBox
    Friend WithEvents __n7cb7c4547cf2653590d7a9ac As WebControl.WebTextBox
    Friend WithEvents __n8f11b05da785e43e713d0377 As WebControl.WebTextBox
    Friend WithEvents __n452ba1ddef80246c48be7690 As WebControl.WebTextBox
    Friend WithEvents __n68aa2e2ee5dff96e3355e6c7 As WebControl.WebTextBox
    Friend WithEvents __n58f7b0780592032e4d8602a3 As WebControl.WebTextBox
    Friend WithEvents __n77adfc95029e73b173f60e55 As WebControl.WebTextBox
    Friend WithEvents __nbd4fc42a21f1f860a1030e6e As WebControl.WebTextBox
    Friend WithEvents __n1f18d650d205d71d934c3646 As WebControl.WebTextBox
    Friend WithEvents __n9652595f37edd08c51dfa265 As WebControl.WebTextBox
    Friend WithEvents __nffe679bb831c95b67dc17819 As WebControl.WebTextBox
    Friend WithEvents __n36a9e7f1c95b82ffb99743e0 As WebControl.WebTextBox
    Friend WithEvents __na12871fee210fb8619291eae As WebControl.WebTextBox
    Friend WithEvents __n50cff72c8e550546d661ec23 As WebControl.WebTextBox
    Friend WithEvents __nd4ea3fc5537ce615543ea44f As WebControl.WebTextBox
    Friend WithEvents __nb7586d310e5efb1b7d10a917 As WebControl.WebTextBox
    Friend WithEvents __n7c2f2290b282a9630f38a244 As WebControl.WebTextBox
End Class
