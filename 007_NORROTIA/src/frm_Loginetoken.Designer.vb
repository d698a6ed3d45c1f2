<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Loginetoken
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
        Me.txt_UserName = New WebControl.WebTextBox
        Me.txt_Password = New WebControl.WebTextBox
        Me.Btn_Ok = New WebControl.WebButton
        Me.Btn_Cancel = New WebControl.WebButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.GroupBox1.SuspendLayout()
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_UserName
        '
        Me.txt_UserName.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.notactive_label_Spanish
        Me.txt_UserName.BackColor = System.Drawing.Color.White
        Me.txt_UserName.Backcolor1 = System.Drawing.Color.White
        Me.txt_UserName.ConnectToListView = False
        Me.txt_UserName.CustomInputTypeString = Nothing
        Me.txt_UserName.EnterColor = System.Drawing.Color.White
        Me.txt_UserName.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_UserName.EnterForeColor = System.Drawing.Color.Black
        Me.txt_UserName.ForeColor = System.Drawing.Color.Black
        Me.txt_UserName.HelpString = ""
        Me.txt_UserName.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.normal
        Me.txt_UserName.IsValidated = False
        Me.txt_UserName.LeaveColor = System.Drawing.Color.White
        Me.txt_UserName.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_UserName.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_UserName.ListView = Nothing
        Me.txt_UserName.Location = New System.Drawing.Point(205, 119)
        Me.txt_UserName.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_UserName.MandatoryField = False
        Me.txt_UserName.Max = CType(0, UInteger)
        Me.txt_UserName.Min = CType(0, UInteger)
        Me.txt_UserName.Name = "txt_UserName"
        Me.txt_UserName.OnEnterBackMoveFocus = False
        Me.txt_UserName.OnLeftRightMoveFocus = False
        Me.txt_UserName.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.normal
        Me.txt_UserName.RegularExpression = Nothing
        Me.txt_UserName.RegularExpressionErrorMessage = Nothing
        Me.txt_UserName.SearchColumnIndex = 0
        Me.txt_UserName.ShowHelp = True
        Me.txt_UserName.ShowMessage = True
        Me.txt_UserName.Size = New System.Drawing.Size(97, 19)
        Me.txt_UserName.TabIndex = 6
        '
        'txt_Password
        '
        Me.txt_Password.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.notactive_label_Spanish
        Me.txt_Password.BackColor = System.Drawing.Color.White
        Me.txt_Password.Backcolor1 = System.Drawing.Color.White
        Me.txt_Password.ConnectToListView = False
        Me.txt_Password.CustomInputTypeString = Nothing
        Me.txt_Password.EnterColor = System.Drawing.Color.White
        Me.txt_Password.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Password.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Password.ForeColor = System.Drawing.Color.Black
        Me.txt_Password.HelpString = ""
        Me.txt_Password.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.normal
        Me.txt_Password.IsValidated = False
        Me.txt_Password.LeaveColor = System.Drawing.Color.White
        Me.txt_Password.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Password.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Password.ListView = Nothing
        Me.txt_Password.Location = New System.Drawing.Point(205, 162)
        Me.txt_Password.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Password.MandatoryField = False
        Me.txt_Password.Max = CType(0, UInteger)
        Me.txt_Password.Min = CType(0, UInteger)
        Me.txt_Password.Name = "txt_Password"
        Me.txt_Password.OnEnterBackMoveFocus = False
        Me.txt_Password.OnLeftRightMoveFocus = False
        Me.txt_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Password.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.normal
        Me.txt_Password.RegularExpression = Nothing
        Me.txt_Password.RegularExpressionErrorMessage = Nothing
        Me.txt_Password.SearchColumnIndex = 0
        Me.txt_Password.ShowHelp = True
        Me.txt_Password.ShowMessage = True
        Me.txt_Password.Size = New System.Drawing.Size(97, 19)
        Me.txt_Password.TabIndex = 4
        '
        'Btn_Ok
        '
        Me.Btn_Ok.cuteColor1 = System.Drawing.Color.LightGray
        Me.Btn_Ok.cuteColor2 = System.Drawing.Color.DarkGray
        Me.Btn_Ok.cuteFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Btn_Ok.cuteTransParent1 = 100
        Me.Btn_Ok.cuteTransParent2 = 100
        Me.Btn_Ok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Ok.Location = New System.Drawing.Point(86, 211)
        Me.Btn_Ok.Name = "Btn_Ok"
        Me.Btn_Ok.Size = New System.Drawing.Size(75, 25)
        Me.Btn_Ok.TabIndex = 8
        Me.Btn_Ok.Text = "Ok"
        Me.Btn_Ok.UseVisualStyleBackColor = True
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.cuteColor1 = System.Drawing.Color.LightGray
        Me.Btn_Cancel.cuteColor2 = System.Drawing.Color.DarkGray
        Me.Btn_Cancel.cuteFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Btn_Cancel.cuteTransParent1 = 100
        Me.Btn_Cancel.cuteTransParent2 = 100
        Me.Btn_Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Cancel.Location = New System.Drawing.Point(225, 211)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(77, 25)
        Me.Btn_Cancel.TabIndex = 9
        Me.Btn_Cancel.Text = "Cancel"
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txt_UserName)
        Me.GroupBox1.Controls.Add(Me.Btn_Cancel)
        Me.GroupBox1.Controls.Add(Me.txt_Password)
        Me.GroupBox1.Controls.Add(Me.Btn_Ok)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(366, 245)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Verify your XBRL upload"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(316, 164)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Tag = "V"
        Me.Label3.Text = "*"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Red
        Me.Label32.Location = New System.Drawing.Point(316, 119)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(13, 13)
        Me.Label32.TabIndex = 21
        Me.Label32.Tag = "V"
        Me.Label32.Text = "*"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(157, 121)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 17)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "User"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(157, 166)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 17)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Token"
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.GroupBox1)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.[Default]
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(380, 261)
        Me.GradientPanel1.TabIndex = 11
        '
        'frm_Loginetoken
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(380, 261)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frm_Loginetoken"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "XBRL Token Upload"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GradientPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txt_UserName As WebControl.WebTextBox
    Friend WithEvents txt_Password As WebControl.WebTextBox
    Friend WithEvents Btn_Ok As WebControl.WebButton
    Friend WithEvents Btn_Cancel As WebControl.WebButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
End Class
