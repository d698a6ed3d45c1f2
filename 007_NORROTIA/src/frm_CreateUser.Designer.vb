<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_CreateUser
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.txt_UserName = New WebControl.WebTextBox
        Me.txt_Password = New WebControl.WebTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_Email = New WebControl.WebTextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Btn_Save = New WebControl.WebButton
        Me.Btn_Close = New WebControl.WebButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_conf_pass = New WebControl.WebTextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt_admin_pass = New WebControl.WebTextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txt_admin_Conf_pass = New WebControl.WebTextBox
        Me.ProcessAnimation1 = New WebControl.ProcessAnimation(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.FormCaption1 = New UIComponents.FormCaption
        Me.FormRegionExtenderProvider1 = New UIComponents.FormRegionExtenderProvider(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_UserName
        '
        Me.txt_UserName.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Text
        Me.txt_UserName.BackColor = System.Drawing.Color.White
        Me.txt_UserName.Backcolor1 = System.Drawing.Color.White
        Me.txt_UserName.ConnectToListView = False
        Me.txt_UserName.CustomInputTypeString = Nothing
        Me.txt_UserName.EnterColor = System.Drawing.Color.White
        Me.txt_UserName.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_UserName.EnterForeColor = System.Drawing.Color.Black
        Me.txt_UserName.ForeColor = System.Drawing.Color.Black
        Me.txt_UserName.HelpString = ""
        Me.txt_UserName.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AllCharacters
        Me.txt_UserName.IsValidated = False
        Me.txt_UserName.LeaveColor = System.Drawing.Color.White
        Me.txt_UserName.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_UserName.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_UserName.ListView = Nothing
        Me.txt_UserName.Location = New System.Drawing.Point(221, 20)
        Me.txt_UserName.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_UserName.MandatoryField = False
        Me.txt_UserName.Max = "999999999"
        Me.txt_UserName.Min = "0"
        Me.txt_UserName.Name = "txt_UserName"
        Me.txt_UserName.OnEnterBackMoveFocus = False
        Me.txt_UserName.OnLeftRightMoveFocus = False
        Me.txt_UserName.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_UserName.RegularExpression = Nothing
        Me.txt_UserName.RegularExpressionErrorMessage = Nothing
        Me.txt_UserName.SearchColumnIndex = -1
        Me.txt_UserName.ShowHelp = False
        Me.txt_UserName.ShowMessage = False
        Me.txt_UserName.Size = New System.Drawing.Size(135, 20)
        Me.txt_UserName.TabIndex = 1
        '
        'txt_Password
        '
        Me.txt_Password.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Text
        Me.txt_Password.BackColor = System.Drawing.Color.White
        Me.txt_Password.Backcolor1 = System.Drawing.Color.White
        Me.txt_Password.ConnectToListView = False
        Me.txt_Password.CustomInputTypeString = Nothing
        Me.txt_Password.EnterColor = System.Drawing.Color.White
        Me.txt_Password.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Password.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Password.ForeColor = System.Drawing.Color.Black
        Me.txt_Password.HelpString = ""
        Me.txt_Password.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AllCharacters
        Me.txt_Password.IsValidated = False
        Me.txt_Password.LeaveColor = System.Drawing.Color.White
        Me.txt_Password.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Password.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Password.ListView = Nothing
        Me.txt_Password.Location = New System.Drawing.Point(221, 46)
        Me.txt_Password.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Password.MandatoryField = False
        Me.txt_Password.Max = "999999999"
        Me.txt_Password.Min = "0"
        Me.txt_Password.Name = "txt_Password"
        Me.txt_Password.OnEnterBackMoveFocus = False
        Me.txt_Password.OnLeftRightMoveFocus = False
        Me.txt_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Password.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_Password.RegularExpression = Nothing
        Me.txt_Password.RegularExpressionErrorMessage = Nothing
        Me.txt_Password.SearchColumnIndex = -1
        Me.txt_Password.ShowHelp = False
        Me.txt_Password.ShowMessage = False
        Me.txt_Password.Size = New System.Drawing.Size(135, 20)
        Me.txt_Password.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Unicode MS", 9.75!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(17, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Unicode MS", 9.75!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(17, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "رقم سري :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Unicode MS", 9.75!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(17, 296)
        Me.Label3.Name = "Label5"
        Me.Label3.Size = New System.Drawing.Size(79, 16)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "البريد الالكتروني"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Unicode MS", 9.75!, System.Drawing.FontStyle.Regular)
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(98, 0)
        Me.Label4.Name = "lbl_Caption"
        Me.Label4.Size = New System.Drawing.Size(200, 16)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "مستخدم جديد"
        '
        'txt_Email
        '
        Me.txt_Email.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Text
        Me.txt_Email.BackColor = System.Drawing.Color.White
        Me.txt_Email.Backcolor1 = System.Drawing.Color.White
        Me.txt_Email.ConnectToListView = False
        Me.txt_Email.CustomInputTypeString = Nothing
        Me.txt_Email.EnterColor = System.Drawing.Color.White
        Me.txt_Email.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Email.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Email.ForeColor = System.Drawing.Color.Black
        Me.txt_Email.HelpString = ""
        Me.txt_Email.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AllCharacters
        Me.txt_Email.IsValidated = False
        Me.txt_Email.LeaveColor = System.Drawing.Color.White
        Me.txt_Email.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Email.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Email.ListView = Nothing
        Me.txt_Email.Location = New System.Drawing.Point(221, 294)
        Me.txt_Email.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Email.MandatoryField = False
        Me.txt_Email.Max = "999999999"
        Me.txt_Email.Min = "0"
        Me.txt_Email.Name = "txt_Email"
        Me.txt_Email.OnEnterBackMoveFocus = False
        Me.txt_Email.OnLeftRightMoveFocus = False
        Me.txt_Email.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_Email.RegularExpression = Nothing
        Me.txt_Email.RegularExpressionErrorMessage = Nothing
        Me.txt_Email.SearchColumnIndex = -1
        Me.txt_Email.ShowHelp = False
        Me.txt_Email.ShowMessage = False
        Me.txt_Email.Size = New System.Drawing.Size(135, 20)
        Me.txt_Email.TabIndex = 17
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Arial Unicode MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Red
        Me.Label32.Location = New System.Drawing.Point(357, 22)
        Me.Label32.Name = "Label10"
        Me.Label32.Size = New System.Drawing.Size(15, 19)
        Me.Label32.TabIndex = 15
        Me.Label32.Tag = "Fileds Mendatory"
        Me.Label32.Text = "*"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial Unicode MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(357, 46)
        Me.Label5.Name = "Label11"
        Me.Label5.Size = New System.Drawing.Size(15, 19)
        Me.Label5.TabIndex = 14
        Me.Label5.Tag = "Fileds Mendatory"
        Me.Label5.Text = "*"
        '
        'Btn_Save
        '
        Me.Btn_Save.cuteColor1 = System.Drawing.Color.LightGray
        Me.Btn_Save.cuteColor2 = System.Drawing.Color.DarkGray
        Me.Btn_Save.cuteFont = New System.Drawing.Font("Arial Unicode MS", 9.75!, System.Drawing.FontStyle.Regular)
        Me.Btn_Save.cuteTransParent1 = 50
        Me.Btn_Save.cuteTransParent2 = 150
        Me.Btn_Save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.Btn_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_Save.Location = New System.Drawing.Point(174, 349)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(83, 23)
        Me.Btn_Save.TabIndex = 19
        Me.Btn_Save.Text = "حفظ"
        Me.Btn_Save.UseVisualStyleBackColor = True
        '
        'Btn_Close
        '
        Me.Btn_Close.cuteColor1 = System.Drawing.Color.LightGray
        Me.Btn_Close.cuteColor2 = System.Drawing.Color.DarkGray
        Me.Btn_Close.cuteFont = New System.Drawing.Font("Arial Unicode MS", 9.75!, System.Drawing.FontStyle.Regular)
        Me.Btn_Close.cuteTransParent1 = 50
        Me.Btn_Close.cuteTransParent2 = 150
        Me.Btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.Btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_Close.Location = New System.Drawing.Point(16, 349)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(100, 23)
        Me.Btn_Close.TabIndex = 18
        Me.Btn_Close.Text = "إغلاق"
        Me.Btn_Close.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial Unicode MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(357, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 19)
        Me.Label6.TabIndex = 13
        Me.Label6.Tag = "Fileds Mendatory"
        Me.Label6.Text = "*"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial Unicode MS", 9.75!, System.Drawing.FontStyle.Regular)
        Me.Label7.Location = New System.Drawing.Point(17, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(107, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "تأكيد كلمة المرور"
        '
        'txt_conf_pass
        '
        Me.txt_conf_pass.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Text
        Me.txt_conf_pass.BackColor = System.Drawing.Color.White
        Me.txt_conf_pass.Backcolor1 = System.Drawing.Color.White
        Me.txt_conf_pass.ConnectToListView = False
        Me.txt_conf_pass.CustomInputTypeString = Nothing
        Me.txt_conf_pass.EnterColor = System.Drawing.Color.White
        Me.txt_conf_pass.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_conf_pass.EnterForeColor = System.Drawing.Color.Black
        Me.txt_conf_pass.ForeColor = System.Drawing.Color.Black
        Me.txt_conf_pass.HelpString = ""
        Me.txt_conf_pass.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AllCharacters
        Me.txt_conf_pass.IsValidated = False
        Me.txt_conf_pass.LeaveColor = System.Drawing.Color.White
        Me.txt_conf_pass.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_conf_pass.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_conf_pass.ListView = Nothing
        Me.txt_conf_pass.Location = New System.Drawing.Point(221, 98)
        Me.txt_conf_pass.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_conf_pass.MandatoryField = False
        Me.txt_conf_pass.Max = "999999999"
        Me.txt_conf_pass.Min = "0"
        Me.txt_conf_pass.Name = "txt_conf_pass"
        Me.txt_conf_pass.OnEnterBackMoveFocus = False
        Me.txt_conf_pass.OnLeftRightMoveFocus = False
        Me.txt_conf_pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_conf_pass.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_conf_pass.RegularExpression = Nothing
        Me.txt_conf_pass.RegularExpressionErrorMessage = Nothing
        Me.txt_conf_pass.SearchColumnIndex = -1
        Me.txt_conf_pass.ShowHelp = False
        Me.txt_conf_pass.ShowMessage = False
        Me.txt_conf_pass.Size = New System.Drawing.Size(135, 20)
        Me.txt_conf_pass.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.txt_conf_pass, "اعادة كتابة كلمة المرور للتأكيد")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial Unicode MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(357, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 19)
        Me.Label8.TabIndex = 11
        Me.Label8.Tag = "Fileds Mendatory"
        Me.Label8.Text = "*"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial Unicode MS", 9.75!, System.Drawing.FontStyle.Regular)
        Me.Label9.Location = New System.Drawing.Point(17, 126)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(111, 16)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "كلمة مرور آدمن"
        '
        'txt_admin_pass
        '
        Me.txt_admin_pass.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Text
        Me.txt_admin_pass.BackColor = System.Drawing.Color.White
        Me.txt_admin_pass.Backcolor1 = System.Drawing.Color.White
        Me.txt_admin_pass.ConnectToListView = False
        Me.txt_admin_pass.CustomInputTypeString = Nothing
        Me.txt_admin_pass.EnterColor = System.Drawing.Color.White
        Me.txt_admin_pass.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_admin_pass.EnterForeColor = System.Drawing.Color.Black
        Me.txt_admin_pass.ForeColor = System.Drawing.Color.Black
        Me.txt_admin_pass.HelpString = ""
        Me.txt_admin_pass.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AllCharacters
        Me.txt_admin_pass.IsValidated = False
        Me.txt_admin_pass.LeaveColor = System.Drawing.Color.White
        Me.txt_admin_pass.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_admin_pass.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_admin_pass.ListView = Nothing
        Me.txt_admin_pass.Location = New System.Drawing.Point(221, 124)
        Me.txt_admin_pass.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_admin_pass.MandatoryField = False
        Me.txt_admin_pass.Max = "999999999"
        Me.txt_admin_pass.Min = "0"
        Me.txt_admin_pass.Name = "txt_admin_pass"
        Me.txt_admin_pass.OnEnterBackMoveFocus = False
        Me.txt_admin_pass.OnLeftRightMoveFocus = False
        Me.txt_admin_pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_admin_pass.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_admin_pass.RegularExpression = Nothing
        Me.txt_admin_pass.RegularExpressionErrorMessage = Nothing
        Me.txt_admin_pass.SearchColumnIndex = -1
        Me.txt_admin_pass.ShowHelp = False
        Me.txt_admin_pass.ShowMessage = False
        Me.txt_admin_pass.Size = New System.Drawing.Size(135, 20)
        Me.txt_admin_pass.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial Unicode MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(357, 124)
        Me.Label10.Name = "Label3"
        Me.Label10.Size = New System.Drawing.Size(15, 19)
        Me.Label10.TabIndex = 9
        Me.Label10.Tag = "Fileds Mendatory"
        Me.Label10.Text = "*"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial Unicode MS", 9.75!, System.Drawing.FontStyle.Regular)
        Me.Label11.Location = New System.Drawing.Point(17, 152)
        Me.Label11.Name = "Label4"
        Me.Label11.Size = New System.Drawing.Size(129, 16)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "تأكيد كلمة مرور آدمن"
        '
        'txt_admin_Conf_pass
        '
        Me.txt_admin_Conf_pass.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Text
        Me.txt_admin_Conf_pass.BackColor = System.Drawing.Color.White
        Me.txt_admin_Conf_pass.Backcolor1 = System.Drawing.Color.White
        Me.txt_admin_Conf_pass.ConnectToListView = False
        Me.txt_admin_Conf_pass.CustomInputTypeString = Nothing
        Me.txt_admin_Conf_pass.EnterColor = System.Drawing.Color.White
        Me.txt_admin_Conf_pass.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_admin_Conf_pass.EnterForeColor = System.Drawing.Color.Black
        Me.txt_admin_Conf_pass.ForeColor = System.Drawing.Color.Black
        Me.txt_admin_Conf_pass.HelpString = ""
        Me.txt_admin_Conf_pass.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AllCharacters
        Me.txt_admin_Conf_pass.IsValidated = False
        Me.txt_admin_Conf_pass.LeaveColor = System.Drawing.Color.White
        Me.txt_admin_Conf_pass.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_admin_Conf_pass.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_admin_Conf_pass.ListView = Nothing
        Me.txt_admin_Conf_pass.Location = New System.Drawing.Point(221, 150)
        Me.txt_admin_Conf_pass.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_admin_Conf_pass.MandatoryField = False
        Me.txt_admin_Conf_pass.Max = "999999999"
        Me.txt_admin_Conf_pass.Min = "0"
        Me.txt_admin_Conf_pass.Name = "txt_admin_Conf_pass"
        Me.txt_admin_Conf_pass.OnEnterBackMoveFocus = False
        Me.txt_admin_Conf_pass.OnLeftRightMoveFocus = False
        Me.txt_admin_Conf_pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_admin_Conf_pass.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_admin_Conf_pass.RegularExpression = Nothing
        Me.txt_admin_Conf_pass.RegularExpressionErrorMessage = Nothing
        Me.txt_admin_Conf_pass.SearchColumnIndex = -1
        Me.txt_admin_Conf_pass.ShowHelp = False
        Me.txt_admin_Conf_pass.ShowMessage = False
        Me.txt_admin_Conf_pass.Size = New System.Drawing.Size(135, 20)
        Me.txt_admin_Conf_pass.TabIndex = 13
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 8000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Warning"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Btn_Close)
        Me.GroupBox1.Controls.Add(Me.txt_UserName)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txt_Password)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txt_admin_Conf_pass)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txt_Email)
        Me.GroupBox1.Controls.Add(Me.txt_admin_pass)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Btn_Save)
        Me.GroupBox1.Controls.Add(Me.txt_conf_pass)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(390, 384)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "مستخدم جديد"
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.Label4)
        Me.GradientPanel1.Controls.Add(Me.GroupBox1)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.RightBottom
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(400, 408)
        Me.GradientPanel1.TabIndex = 12
        '
        'FormCaption1
        '
        Me.FormCaption1.BackColor = System.Drawing.SystemColors.Control
        Me.FormCaption1.ControlBox = False
        Me.FormCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FormCaption1.Location = New System.Drawing.Point(0, 0)
        Me.FormCaption1.MaximizeBox = False
        Me.FormCaption1.MinimizeBox = False
        Me.FormCaption1.Name = "FormCaption1"
        Me.FormCaption1.Size = New System.Drawing.Size(400, 24)
        Me.FormCaption1.TabIndex = 13
        '
        'FormRegionExtenderProvider1
        '
        Me.FormRegionExtenderProvider1.Form = Me
        Me.FormRegionExtenderProvider1.ShowFormAsRegion = True
        '
        'frm_CreateUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 408)
        Me.Controls.Add(Me.FormCaption1)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(394, 410)
        Me.Name = "frm_CreateUser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "مستخدم جديد"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txt_UserName As WebControl.WebTextBox
    Friend WithEvents txt_Password As WebControl.WebTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_Email As WebControl.WebTextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Btn_Save As WebControl.WebButton
    Friend WithEvents Btn_Close As WebControl.WebButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_conf_pass As WebControl.WebTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_admin_pass As WebControl.WebTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_admin_Conf_pass As WebControl.WebTextBox
    Friend WithEvents ProcessAnimation1 As WebControl.ProcessAnimation
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents FormCaption1 As UIComponents.FormCaption
    Friend WithEvents FormRegionExtenderProvider1 As UIComponents.FormRegionExtenderProvider
End Class
