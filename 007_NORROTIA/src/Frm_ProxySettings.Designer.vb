<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ProxySettings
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
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn_Close = New System.Windows.Forms.Button
        Me.btn_Save = New System.Windows.Forms.Button
        Me.WebTextBox2 = New WebControl.WebTextBox
        Me.WebTextBox1 = New WebControl.WebTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.FormRegionExtenderProvider1 = New UIComponents.FormRegionExtenderProvider(Me.components)
        Me.FormCaption1 = New UIComponents.FormCaption
        Me.WebTextBox3 = New WebControl.WebTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.WebTextBox4 = New WebControl.WebTextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.WebTextBox4)
        Me.GradientPanel1.Controls.Add(Me.Label5)
        Me.GradientPanel1.Controls.Add(Me.WebTextBox3)
        Me.GradientPanel1.Controls.Add(Me.Label4)
        Me.GradientPanel1.Controls.Add(Me.Label3)
        Me.GradientPanel1.Controls.Add(Me.btn_Close)
        Me.GradientPanel1.Controls.Add(Me.btn_Save)
        Me.GradientPanel1.Controls.Add(Me.WebTextBox2)
        Me.GradientPanel1.Controls.Add(Me.WebTextBox1)
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.Label1)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Rectangular
        Me.GradientPanel1.Gradient.End = System.Drawing.SystemColors.Control
        Me.GradientPanel1.Gradient.Start = System.Drawing.SystemColors.Control
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.GradientPanel1.Location = New System.Drawing.Point(8, 24)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(304, 152)
        Me.GradientPanel1.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(9, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 24)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Proxy"
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(44, 128)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(72, 20)
        Me.btn_Close.TabIndex = 2
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(184, 128)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(72, 20)
        Me.btn_Save.TabIndex = 1
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'WebTextBox2
        '
        Me.WebTextBox2.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.WebTextBox2.BackColor = System.Drawing.Color.White
        Me.WebTextBox2.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox2.ConnectToListView = False
        Me.WebTextBox2.CustomInputTypeString = Nothing
        Me.WebTextBox2.EnterColor = System.Drawing.Color.White
        Me.WebTextBox2.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox2.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox2.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox2.HelpString = ""
        Me.WebTextBox2.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.All
        Me.WebTextBox2.IsValidated = False
        Me.WebTextBox2.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox2.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox2.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox2.ListView = Nothing
        Me.WebTextBox2.Location = New System.Drawing.Point(176, 80)
        Me.WebTextBox2.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox2.MandatoryField = False
        Me.WebTextBox2.Max = New Decimal(New Integer() {0, 0, 0, 0})
        Me.WebTextBox2.MaxLength = 1024
        Me.WebTextBox2.Min = New Decimal(New Integer() {0, 0, 0, 0})
        Me.WebTextBox2.Name = "WebTextBox2"
        Me.WebTextBox2.OnEnterBackMoveFocus = False
        Me.WebTextBox2.OnLeftRightMoveFocus = False
        Me.WebTextBox2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.WebTextBox2.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.WebTextBox2.RegularExpression = Nothing
        Me.WebTextBox2.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox2.SearchColumnIndex = 0
        Me.WebTextBox2.ShowHelp = False
        Me.WebTextBox2.ShowMessage = False
        Me.WebTextBox2.Size = New System.Drawing.Size(104, 20)
        Me.WebTextBox2.TabIndex = 3
        Me.WebTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'WebTextBox1
        '
        Me.WebTextBox1.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.WebTextBox1.BackColor = System.Drawing.Color.White
        Me.WebTextBox1.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox1.ConnectToListView = False
        Me.WebTextBox1.CustomInputTypeString = Nothing
        Me.WebTextBox1.EnterColor = System.Drawing.Color.White
        Me.WebTextBox1.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox1.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox1.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox1.HelpString = ""
        Me.WebTextBox1.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.All
        Me.WebTextBox1.IsValidated = False
        Me.WebTextBox1.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox1.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox1.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox1.ListView = Nothing
        Me.WebTextBox1.Location = New System.Drawing.Point(32, 32)
        Me.WebTextBox1.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox1.MandatoryField = False
        Me.WebTextBox1.Max = New Decimal(New Integer() {0, 0, 0, 0})
        Me.WebTextBox1.Min = New Decimal(New Integer() {0, 0, 0, 0})
        Me.WebTextBox1.Name = "WebTextBox1"
        Me.WebTextBox1.OnEnterBackMoveFocus = False
        Me.WebTextBox1.OnLeftRightMoveFocus = False
        Me.WebTextBox1.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.WebTextBox1.RegularExpression = Nothing
        Me.WebTextBox1.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox1.SearchColumnIndex = 0
        Me.WebTextBox1.ShowHelp = False
        Me.WebTextBox1.ShowMessage = False
        Me.WebTextBox1.Size = New System.Drawing.Size(104, 20)
        Me.WebTextBox1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(32, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Server Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(176, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Port"
        '
        'FormRegionExtenderProvider1
        '
        Me.FormRegionExtenderProvider1.Form = Me
        Me.FormRegionExtenderProvider1.ShowFormAsRegion = True
        '
        'FormCaption1
        '
        Me.FormCaption1.BackColor = System.Drawing.SystemColors.Control
        Me.FormCaption1.ControlBox = True
        Me.FormCaption1.Location = New System.Drawing.Point(-16, 8)
        Me.FormCaption1.MaximizeBox = False
        Me.FormCaption1.MinimizeBox = True
        Me.FormCaption1.Name = "FormCaption1"
        Me.FormCaption1.Size = New System.Drawing.Size(320, 24)
        Me.FormCaption1.TabIndex = 4
        '
        'WebTextBox3
        '
        Me.WebTextBox3.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.WebTextBox3.BackColor = System.Drawing.Color.White
        Me.WebTextBox3.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox3.ConnectToListView = False
        Me.WebTextBox3.CustomInputTypeString = Nothing
        Me.WebTextBox3.EnterColor = System.Drawing.Color.White
        Me.WebTextBox3.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox3.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox3.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox3.HelpString = ""
        Me.WebTextBox3.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.All
        Me.WebTextBox3.IsValidated = False
        Me.WebTextBox3.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox3.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox3.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox3.ListView = Nothing
        Me.WebTextBox3.Location = New System.Drawing.Point(176, 32)
        Me.WebTextBox3.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox3.MandatoryField = False
        Me.WebTextBox3.Max = New Decimal(New Integer() {0, 0, 0, 0})
        Me.WebTextBox3.MaxLength = 32767
        Me.WebTextBox3.Min = New Decimal(New Integer() {0, 0, 0, 0})
        Me.WebTextBox3.Name = "WebTextBox3"
        Me.WebTextBox3.OnEnterBackMoveFocus = False
        Me.WebTextBox3.OnLeftRightMoveFocus = False
        Me.WebTextBox3.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.WebTextBox3.RegularExpression = Nothing
        Me.WebTextBox3.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox3.SearchColumnIndex = 0
        Me.WebTextBox3.ShowHelp = False
        Me.WebTextBox3.ShowMessage = False
        Me.WebTextBox3.Size = New System.Drawing.Size(104, 20)
        Me.WebTextBox3.TabIndex = 3
        Me.WebTextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(176, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Password"
        '
        'WebTextBox4
        '
        Me.WebTextBox4.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.WebTextBox4.BackColor = System.Drawing.Color.White
        Me.WebTextBox4.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox4.ConnectToListView = False
        Me.WebTextBox4.CustomInputTypeString = Nothing
        Me.WebTextBox4.EnterColor = System.Drawing.Color.White
        Me.WebTextBox4.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox4.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox4.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox4.HelpString = ""
        Me.WebTextBox4.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.All
        Me.WebTextBox4.IsValidated = False
        Me.WebTextBox4.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox4.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox4.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox4.ListView = Nothing
        Me.WebTextBox4.Location = New System.Drawing.Point(32, 80)
        Me.WebTextBox4.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox4.MandatoryField = False
        Me.WebTextBox4.Max = New Decimal(New Integer() {0, 0, 0, 0})
        Me.WebTextBox4.MaxLength = 32767
        Me.WebTextBox4.Min = New Decimal(New Integer() {0, 0, 0, 0})
        Me.WebTextBox4.Name = "WebTextBox4"
        Me.WebTextBox4.OnEnterBackMoveFocus = False
        Me.WebTextBox4.OnLeftRightMoveFocus = False
        Me.WebTextBox4.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.WebTextBox4.RegularExpression = Nothing
        Me.WebTextBox4.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox4.SearchColumnIndex = 0
        Me.WebTextBox4.ShowHelp = False
        Me.WebTextBox4.ShowMessage = False
        Me.WebTextBox4.Size = New System.Drawing.Size(104, 20)
        Me.WebTextBox4.TabIndex = 3
        Me.WebTextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(32, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "User Name"
        '
        'Frm_ProxySettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(322, 184)
        Me.Controls.Add(Me.FormCaption1)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Frm_ProxySettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Proxy Settings"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents FormRegionExtenderProvider1 As UIComponents.FormRegionExtenderProvider
    Friend WithEvents FormCaption1 As UIComponents.FormCaption
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents WebTextBox2 As WebControl.WebTextBox
    Friend WithEvents WebTextBox1 As WebControl.WebTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox4 As WebControl.WebTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox3 As WebControl.WebTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
