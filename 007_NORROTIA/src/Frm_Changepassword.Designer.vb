<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Changepassword
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.chk_admin = New WebControl.WebCheckBox()
        Me.Chk_login = New WebControl.WebCheckBox()
        Me.txt_UserName = New WebControl.WebTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Grb_admin = New System.Windows.Forms.GroupBox()
        Me.txt_oldAdmin_pass = New WebControl.WebTextBox()
        Me.txt_newAdmin_pass = New WebControl.WebTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_confAdmin_pass = New WebControl.WebTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.WebButton1 = New WebControl.WebButton()
        Me.Grb_login = New System.Windows.Forms.GroupBox()
        Me.txt_oldLogin_pass = New WebControl.WebTextBox()
        Me.txt_newLogin_pass = New WebControl.WebTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt_confLogin_pass = New WebControl.WebTextBox()
        Me.Btn_Close = New WebControl.WebButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Btn_save = New WebControl.WebButton()
        Me.GradientPanel1.SuspendLayout()
        Me.Grb_admin.SuspendLayout()
        Me.Grb_login.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GradientPanel1.Controls.Add(Me.chk_admin)
        Me.GradientPanel1.Controls.Add(Me.Chk_login)
        Me.GradientPanel1.Controls.Add(Me.txt_UserName)
        Me.GradientPanel1.Controls.Add(Me.Label1)
        Me.GradientPanel1.Controls.Add(Me.Grb_admin)
        Me.GradientPanel1.Controls.Add(Me.WebButton1)
        Me.GradientPanel1.Controls.Add(Me.Grb_login)
        Me.GradientPanel1.Controls.Add(Me.Btn_Close)
        Me.GradientPanel1.Controls.Add(Me.Label4)
        Me.GradientPanel1.Controls.Add(Me.Btn_save)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Sharp
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(836, 458)
        Me.GradientPanel1.TabIndex = 3
        '
        'chk_admin
        '
        Me.chk_admin.AutoSize = True
        Me.chk_admin.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_admin.Location = New System.Drawing.Point(49, 59)
        Me.chk_admin.Name = "chk_admin"
        Me.chk_admin.Size = New System.Drawing.Size(166, 23)
        Me.chk_admin.TabIndex = 170
        Me.chk_admin.Text = "Change Admin Password"
        Me.chk_admin.UseVisualStyleBackColor = True
        '
        'Chk_login
        '
        Me.Chk_login.AutoSize = True
        Me.Chk_login.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_login.Location = New System.Drawing.Point(49, 27)
        Me.Chk_login.Name = "Chk_login"
        Me.Chk_login.Size = New System.Drawing.Size(163, 23)
        Me.Chk_login.TabIndex = 169
        Me.Chk_login.Text = "Change Login Password"
        Me.Chk_login.UseVisualStyleBackColor = True
        '
        'txt_UserName
        '
        Me.txt_UserName.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_UserName.BackColor = System.Drawing.Color.White
        Me.txt_UserName.Backcolor1 = System.Drawing.Color.White
        Me.txt_UserName.ConnectToListView = False
        Me.txt_UserName.CustomInputTypeString = Nothing
        Me.txt_UserName.EnterColor = System.Drawing.Color.White
        Me.txt_UserName.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_UserName.EnterForeColor = System.Drawing.Color.Black
        Me.txt_UserName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_UserName.ForeColor = System.Drawing.Color.Black
        Me.txt_UserName.HelpString = ""
        Me.txt_UserName.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AlphaNumeric
        Me.txt_UserName.IsValidated = False
        Me.txt_UserName.LeaveColor = System.Drawing.Color.White
        Me.txt_UserName.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_UserName.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_UserName.ListView = Nothing
        Me.txt_UserName.Location = New System.Drawing.Point(361, 26)
        Me.txt_UserName.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_UserName.MandatoryField = False
        Me.txt_UserName.Max = 100.0R
        Me.txt_UserName.Min = -100.0R
        Me.txt_UserName.Name = "txt_UserName"
        Me.txt_UserName.OnEnterBackMoveFocus = False
        Me.txt_UserName.OnLeftRightMoveFocus = False
        Me.txt_UserName.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_UserName.ReadOnly = False
        Me.txt_UserName.RegularExpression = Nothing
        Me.txt_UserName.RegularExpressionErrorMessage = Nothing
        Me.txt_UserName.SearchColumnIndex = 0
        Me.txt_UserName.ShowHelp = False
        Me.txt_UserName.ShowMessage = False
        Me.txt_UserName.Size = New System.Drawing.Size(412, 15)
        Me.txt_UserName.TabIndex = 4
        Me.txt_UserName.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(303, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 14)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "User Name"
        '
        'Grb_admin
        '
        Me.Grb_admin.Controls.Add(Me.txt_oldAdmin_pass)
        Me.Grb_admin.Controls.Add(Me.txt_newAdmin_pass)
        Me.Grb_admin.Controls.Add(Me.Label16)
        Me.Grb_admin.Controls.Add(Me.Label10)
        Me.Grb_admin.Controls.Add(Me.txt_confAdmin_pass)
        Me.Grb_admin.Controls.Add(Me.Label9)
        Me.Grb_admin.Controls.Add(Me.Label18)
        Me.Grb_admin.Controls.Add(Me.Label3)
        Me.Grb_admin.Controls.Add(Me.Label12)
        Me.Grb_admin.Location = New System.Drawing.Point(154, 191)
        Me.Grb_admin.Name = "Grb_admin"
        Me.Grb_admin.Size = New System.Drawing.Size(574, 113)
        Me.Grb_admin.TabIndex = 2
        Me.Grb_admin.TabStop = False
        Me.Grb_admin.Text = "Admin Password"
        '
        'txt_oldAdmin_pass
        '
        Me.txt_oldAdmin_pass.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_oldAdmin_pass.BackColor = System.Drawing.Color.White
        Me.txt_oldAdmin_pass.Backcolor1 = System.Drawing.Color.White
        Me.txt_oldAdmin_pass.ConnectToListView = False
        Me.txt_oldAdmin_pass.CustomInputTypeString = Nothing
        Me.txt_oldAdmin_pass.EnterColor = System.Drawing.Color.White
        Me.txt_oldAdmin_pass.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_oldAdmin_pass.EnterForeColor = System.Drawing.Color.Black
        Me.txt_oldAdmin_pass.ForeColor = System.Drawing.Color.Black
        Me.txt_oldAdmin_pass.HelpString = ""
        Me.txt_oldAdmin_pass.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AlphaNumeric
        Me.txt_oldAdmin_pass.IsValidated = False
        Me.txt_oldAdmin_pass.LeaveColor = System.Drawing.Color.White
        Me.txt_oldAdmin_pass.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_oldAdmin_pass.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_oldAdmin_pass.ListView = Nothing
        Me.txt_oldAdmin_pass.Location = New System.Drawing.Point(181, 14)
        Me.txt_oldAdmin_pass.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_oldAdmin_pass.MandatoryField = False
        Me.txt_oldAdmin_pass.Max = 100.0R
        Me.txt_oldAdmin_pass.MaxLength = 20
        Me.txt_oldAdmin_pass.Min = -100.0R
        Me.txt_oldAdmin_pass.Name = "txt_oldAdmin_pass"
        Me.txt_oldAdmin_pass.OnEnterBackMoveFocus = False
        Me.txt_oldAdmin_pass.OnLeftRightMoveFocus = False
        Me.txt_oldAdmin_pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.txt_oldAdmin_pass.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_oldAdmin_pass.RegularExpression = Nothing
        Me.txt_oldAdmin_pass.RegularExpressionErrorMessage = Nothing
        Me.txt_oldAdmin_pass.SearchColumnIndex = 0
        Me.txt_oldAdmin_pass.ShowHelp = False
        Me.txt_oldAdmin_pass.ShowMessage = False
        Me.txt_oldAdmin_pass.Size = New System.Drawing.Size(265, 15)
        Me.txt_oldAdmin_pass.TabIndex = 4
        '
        'txt_newAdmin_pass
        '
        Me.txt_newAdmin_pass.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_newAdmin_pass.BackColor = System.Drawing.Color.White
        Me.txt_newAdmin_pass.Backcolor1 = System.Drawing.Color.White
        Me.txt_newAdmin_pass.ConnectToListView = False
        Me.txt_newAdmin_pass.CustomInputTypeString = Nothing
        Me.txt_newAdmin_pass.EnterColor = System.Drawing.Color.White
        Me.txt_newAdmin_pass.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_newAdmin_pass.EnterForeColor = System.Drawing.Color.Black
        Me.txt_newAdmin_pass.ForeColor = System.Drawing.Color.Black
        Me.txt_newAdmin_pass.HelpString = ""
        Me.txt_newAdmin_pass.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AlphaNumeric
        Me.txt_newAdmin_pass.IsValidated = False
        Me.txt_newAdmin_pass.LeaveColor = System.Drawing.Color.White
        Me.txt_newAdmin_pass.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_newAdmin_pass.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_newAdmin_pass.ListView = Nothing
        Me.txt_newAdmin_pass.Location = New System.Drawing.Point(181, 38)
        Me.txt_newAdmin_pass.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_newAdmin_pass.MandatoryField = False
        Me.txt_newAdmin_pass.Max = 100.0R
        Me.txt_newAdmin_pass.MaxLength = 20
        Me.txt_newAdmin_pass.Min = -100.0R
        Me.txt_newAdmin_pass.Name = "txt_newAdmin_pass"
        Me.txt_newAdmin_pass.OnEnterBackMoveFocus = False
        Me.txt_newAdmin_pass.OnLeftRightMoveFocus = False
        Me.txt_newAdmin_pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.txt_newAdmin_pass.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_newAdmin_pass.RegularExpression = Nothing
        Me.txt_newAdmin_pass.RegularExpressionErrorMessage = Nothing
        Me.txt_newAdmin_pass.SearchColumnIndex = 0
        Me.txt_newAdmin_pass.ShowHelp = False
        Me.txt_newAdmin_pass.ShowMessage = False
        Me.txt_newAdmin_pass.Size = New System.Drawing.Size(265, 15)
        Me.txt_newAdmin_pass.TabIndex = 4
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(20, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(79, 14)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Old Password"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(452, 77)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(8, 14)
        Me.Label10.TabIndex = 173
        Me.Label10.Tag = "RED"
        Me.Label10.Text = "*"
        '
        'txt_confAdmin_pass
        '
        Me.txt_confAdmin_pass.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_confAdmin_pass.BackColor = System.Drawing.Color.White
        Me.txt_confAdmin_pass.Backcolor1 = System.Drawing.Color.White
        Me.txt_confAdmin_pass.ConnectToListView = False
        Me.txt_confAdmin_pass.CustomInputTypeString = Nothing
        Me.txt_confAdmin_pass.EnterColor = System.Drawing.Color.White
        Me.txt_confAdmin_pass.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_confAdmin_pass.EnterForeColor = System.Drawing.Color.Black
        Me.txt_confAdmin_pass.ForeColor = System.Drawing.Color.Black
        Me.txt_confAdmin_pass.HelpString = ""
        Me.txt_confAdmin_pass.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AlphaNumeric
        Me.txt_confAdmin_pass.IsValidated = False
        Me.txt_confAdmin_pass.LeaveColor = System.Drawing.Color.White
        Me.txt_confAdmin_pass.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_confAdmin_pass.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_confAdmin_pass.ListView = Nothing
        Me.txt_confAdmin_pass.Location = New System.Drawing.Point(181, 76)
        Me.txt_confAdmin_pass.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_confAdmin_pass.MandatoryField = False
        Me.txt_confAdmin_pass.Max = 100.0R
        Me.txt_confAdmin_pass.MaxLength = 20
        Me.txt_confAdmin_pass.Min = -100.0R
        Me.txt_confAdmin_pass.Name = "txt_confAdmin_pass"
        Me.txt_confAdmin_pass.OnEnterBackMoveFocus = False
        Me.txt_confAdmin_pass.OnLeftRightMoveFocus = False
        Me.txt_confAdmin_pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.txt_confAdmin_pass.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_confAdmin_pass.RegularExpression = Nothing
        Me.txt_confAdmin_pass.RegularExpressionErrorMessage = Nothing
        Me.txt_confAdmin_pass.SearchColumnIndex = 0
        Me.txt_confAdmin_pass.ShowHelp = False
        Me.txt_confAdmin_pass.ShowMessage = False
        Me.txt_confAdmin_pass.Size = New System.Drawing.Size(265, 15)
        Me.txt_confAdmin_pass.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(35, 91)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(143, 14)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Confirm New Password"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(452, 13)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(8, 14)
        Me.Label18.TabIndex = 173
        Me.Label18.Tag = "RED"
        Me.Label18.Text = "*"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(452, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(8, 14)
        Me.Label3.TabIndex = 173
        Me.Label3.Tag = "RED"
        Me.Label3.Text = "*"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(35, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(95, 14)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "New Password"
        '
        'WebButton1
        '
        Me.WebButton1.cuteColor1 = System.Drawing.Color.LightGray
        Me.WebButton1.cuteColor2 = System.Drawing.Color.DarkGray
        Me.WebButton1.cuteFont = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Bold)
        Me.WebButton1.cuteTransParent1 = 0
        Me.WebButton1.cuteTransParent2 = 0
        Me.WebButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WebButton1.Location = New System.Drawing.Point(377, 92)
        Me.WebButton1.Name = "WebButton1"
        Me.WebButton1.Size = New System.Drawing.Size(130, 22)
        Me.WebButton1.TabIndex = 168
        Me.WebButton1.Text = "Clear Control"
        Me.WebButton1.UseVisualStyleBackColor = False
        '
        'Grb_login
        '
        Me.Grb_login.Controls.Add(Me.txt_oldLogin_pass)
        Me.Grb_login.Controls.Add(Me.txt_newLogin_pass)
        Me.Grb_login.Controls.Add(Me.Label13)
        Me.Grb_login.Controls.Add(Me.Label14)
        Me.Grb_login.Controls.Add(Me.Label15)
        Me.Grb_login.Controls.Add(Me.Label17)
        Me.Grb_login.Controls.Add(Me.Label19)
        Me.Grb_login.Controls.Add(Me.Label20)
        Me.Grb_login.Controls.Add(Me.txt_confLogin_pass)
        Me.Grb_login.Location = New System.Drawing.Point(154, 71)
        Me.Grb_login.Name = "Grb_login"
        Me.Grb_login.Size = New System.Drawing.Size(574, 113)
        Me.Grb_login.TabIndex = 1
        Me.Grb_login.TabStop = False
        Me.Grb_login.Text = "Login Password"
        '
        'txt_oldLogin_pass
        '
        Me.txt_oldLogin_pass.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_oldLogin_pass.BackColor = System.Drawing.Color.White
        Me.txt_oldLogin_pass.Backcolor1 = System.Drawing.Color.White
        Me.txt_oldLogin_pass.ConnectToListView = False
        Me.txt_oldLogin_pass.CustomInputTypeString = Nothing
        Me.txt_oldLogin_pass.EnterColor = System.Drawing.Color.White
        Me.txt_oldLogin_pass.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_oldLogin_pass.EnterForeColor = System.Drawing.Color.Black
        Me.txt_oldLogin_pass.ForeColor = System.Drawing.Color.Black
        Me.txt_oldLogin_pass.HelpString = ""
        Me.txt_oldLogin_pass.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AlphaNumeric
        Me.txt_oldLogin_pass.IsValidated = False
        Me.txt_oldLogin_pass.LeaveColor = System.Drawing.Color.White
        Me.txt_oldLogin_pass.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_oldLogin_pass.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_oldLogin_pass.ListView = Nothing
        Me.txt_oldLogin_pass.Location = New System.Drawing.Point(181, 14)
        Me.txt_oldLogin_pass.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_oldLogin_pass.MandatoryField = False
        Me.txt_oldLogin_pass.Max = 100.0R
        Me.txt_oldLogin_pass.MaxLength = 20
        Me.txt_oldLogin_pass.Min = -100.0R
        Me.txt_oldLogin_pass.Name = "txt_oldLogin_pass"
        Me.txt_oldLogin_pass.OnEnterBackMoveFocus = False
        Me.txt_oldLogin_pass.OnLeftRightMoveFocus = False
        Me.txt_oldLogin_pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.txt_oldLogin_pass.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_oldLogin_pass.RegularExpression = Nothing
        Me.txt_oldLogin_pass.RegularExpressionErrorMessage = Nothing
        Me.txt_oldLogin_pass.SearchColumnIndex = 0
        Me.txt_oldLogin_pass.ShowHelp = False
        Me.txt_oldLogin_pass.ShowMessage = False
        Me.txt_oldLogin_pass.Size = New System.Drawing.Size(265, 15)
        Me.txt_oldLogin_pass.TabIndex = 4
        '
        'txt_newLogin_pass
        '
        Me.txt_newLogin_pass.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_newLogin_pass.BackColor = System.Drawing.Color.White
        Me.txt_newLogin_pass.Backcolor1 = System.Drawing.Color.White
        Me.txt_newLogin_pass.ConnectToListView = False
        Me.txt_newLogin_pass.CustomInputTypeString = Nothing
        Me.txt_newLogin_pass.EnterColor = System.Drawing.Color.White
        Me.txt_newLogin_pass.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_newLogin_pass.EnterForeColor = System.Drawing.Color.Black
        Me.txt_newLogin_pass.ForeColor = System.Drawing.Color.Black
        Me.txt_newLogin_pass.HelpString = ""
        Me.txt_newLogin_pass.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AlphaNumeric
        Me.txt_newLogin_pass.IsValidated = False
        Me.txt_newLogin_pass.LeaveColor = System.Drawing.Color.White
        Me.txt_newLogin_pass.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_newLogin_pass.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_newLogin_pass.ListView = Nothing
        Me.txt_newLogin_pass.Location = New System.Drawing.Point(181, 38)
        Me.txt_newLogin_pass.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_newLogin_pass.MandatoryField = False
        Me.txt_newLogin_pass.Max = 100.0R
        Me.txt_newLogin_pass.MaxLength = 20
        Me.txt_newLogin_pass.Min = -100.0R
        Me.txt_newLogin_pass.Name = "txt_newLogin_pass"
        Me.txt_newLogin_pass.OnEnterBackMoveFocus = False
        Me.txt_newLogin_pass.OnLeftRightMoveFocus = False
        Me.txt_newLogin_pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.txt_newLogin_pass.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_newLogin_pass.RegularExpression = Nothing
        Me.txt_newLogin_pass.RegularExpressionErrorMessage = Nothing
        Me.txt_newLogin_pass.SearchColumnIndex = 0
        Me.txt_newLogin_pass.ShowHelp = False
        Me.txt_newLogin_pass.ShowMessage = False
        Me.txt_newLogin_pass.Size = New System.Drawing.Size(265, 15)
        Me.txt_newLogin_pass.TabIndex = 4
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(20, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(79, 14)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Old Password"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(35, 39)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(95, 14)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "New Password"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(452, 77)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(8, 14)
        Me.Label15.TabIndex = 173
        Me.Label15.Tag = "RED"
        Me.Label15.Text = "*"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(452, 13)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(8, 14)
        Me.Label17.TabIndex = 173
        Me.Label17.Tag = "RED"
        Me.Label17.Text = "*"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(452, 39)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(8, 14)
        Me.Label19.TabIndex = 173
        Me.Label19.Tag = "RED"
        Me.Label19.Text = "*"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(35, 91)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(143, 14)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Confirm New Password"
        '
        'txt_confLogin_pass
        '
        Me.txt_confLogin_pass.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_confLogin_pass.BackColor = System.Drawing.Color.White
        Me.txt_confLogin_pass.Backcolor1 = System.Drawing.Color.White
        Me.txt_confLogin_pass.ConnectToListView = False
        Me.txt_confLogin_pass.CustomInputTypeString = Nothing
        Me.txt_confLogin_pass.EnterColor = System.Drawing.Color.White
        Me.txt_confLogin_pass.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_confLogin_pass.EnterForeColor = System.Drawing.Color.Black
        Me.txt_confLogin_pass.ForeColor = System.Drawing.Color.Black
        Me.txt_confLogin_pass.HelpString = ""
        Me.txt_confLogin_pass.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AlphaNumeric
        Me.txt_confLogin_pass.IsValidated = False
        Me.txt_confLogin_pass.LeaveColor = System.Drawing.Color.White
        Me.txt_confLogin_pass.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_confLogin_pass.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_confLogin_pass.ListView = Nothing
        Me.txt_confLogin_pass.Location = New System.Drawing.Point(181, 76)
        Me.txt_confLogin_pass.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_confLogin_pass.MandatoryField = False
        Me.txt_confLogin_pass.Max = 100.0R
        Me.txt_confLogin_pass.MaxLength = 20
        Me.txt_confLogin_pass.Min = -100.0R
        Me.txt_confLogin_pass.Name = "txt_confLogin_pass"
        Me.txt_confLogin_pass.OnEnterBackMoveFocus = False
        Me.txt_confLogin_pass.OnLeftRightMoveFocus = False
        Me.txt_confLogin_pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.txt_confLogin_pass.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_confLogin_pass.RegularExpression = Nothing
        Me.txt_confLogin_pass.RegularExpressionErrorMessage = Nothing
        Me.txt_confLogin_pass.SearchColumnIndex = 0
        Me.txt_confLogin_pass.ShowHelp = False
        Me.txt_confLogin_pass.ShowMessage = False
        Me.txt_confLogin_pass.Size = New System.Drawing.Size(265, 15)
        Me.txt_confLogin_pass.TabIndex = 4
        '
        'Btn_Close
        '
        Me.Btn_Close.cuteColor1 = System.Drawing.Color.LightGray
        Me.Btn_Close.cuteColor2 = System.Drawing.Color.DarkGray
        Me.Btn_Close.cuteFont = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Bold)
        Me.Btn_Close.cuteTransParent1 = 0
        Me.Btn_Close.cuteTransParent2 = 0
        Me.Btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Close.Location = New System.Drawing.Point(384, 320)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(75, 22)
        Me.Btn_Close.TabIndex = 167
        Me.Btn_Close.Text = "Close"
        Me.Btn_Close.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(42, 373)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(352, 15)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Note:  Login Password and Admin Password must not same "
        '
        'Btn_save
        '
        Me.Btn_save.cuteColor1 = System.Drawing.Color.LightGray
        Me.Btn_save.cuteColor2 = System.Drawing.Color.DarkGray
        Me.Btn_save.cuteFont = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Bold)
        Me.Btn_save.cuteTransParent1 = 0
        Me.Btn_save.cuteTransParent2 = 0
        Me.Btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_save.Location = New System.Drawing.Point(249, 320)
        Me.Btn_save.Name = "Btn_save"
        Me.Btn_save.Size = New System.Drawing.Size(129, 22)
        Me.Btn_save.TabIndex = 2
        Me.Btn_save.Text = "ChangePassword"
        Me.Btn_save.UseVisualStyleBackColor = False
        '
        'Frm_Changepassword
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(836, 458)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(843, 485)
        Me.Name = "Frm_Changepassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change Password"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.Grb_admin.ResumeLayout(False)
        Me.Grb_admin.PerformLayout()
        Me.Grb_login.ResumeLayout(False)
        Me.Grb_login.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents Grb_login As System.Windows.Forms.GroupBox
    Friend WithEvents WebButton1 As WebControl.WebButton
    Friend WithEvents txt_oldLogin_pass As WebControl.WebTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_newLogin_pass As WebControl.WebTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_newAdmin_pass As WebControl.WebTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txt_confAdmin_pass As WebControl.WebTextBox
    Friend WithEvents txt_oldAdmin_pass As WebControl.WebTextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Btn_save As WebControl.WebButton
    Friend WithEvents txt_confLogin_pass As WebControl.WebTextBox
    Friend WithEvents Btn_Close As WebControl.WebButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_UserName As WebControl.WebTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Grb_admin As System.Windows.Forms.GroupBox
    Friend WithEvents chk_admin As WebControl.WebCheckBox
    Friend WithEvents Chk_login As WebControl.WebCheckBox
End Class
