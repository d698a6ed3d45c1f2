<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_exportfile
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_exportfile))
        Me.btn_brows = New WebControl.WebButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_password = New WebControl.WebTextBox()
        Me.btn_Export = New WebControl.WebButton()
        Me.btn_cancel = New WebControl.WebButton()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txt_path = New WebControl.WebTextBox()
        Me.grb_export = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_con_pass = New WebControl.WebTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.grb_export.SuspendLayout()
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_brows
        '
        Me.btn_brows.cuteColor1 = System.Drawing.Color.LightGray
        Me.btn_brows.cuteColor2 = System.Drawing.Color.DarkGray
        Me.btn_brows.cuteFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_brows.cuteTransParent1 = 80
        Me.btn_brows.cuteTransParent2 = 20
        Me.btn_brows.Location = New System.Drawing.Point(356, 24)
        Me.btn_brows.Name = "btn_brows"
        Me.btn_brows.Size = New System.Drawing.Size(30, 23)
        Me.btn_brows.TabIndex = 1
        Me.btn_brows.Text = "..."
        Me.btn_brows.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(15, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Path"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(15, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Password"
        '
        'txt_password
        '
        Me.txt_password.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_password.BackColor = System.Drawing.Color.White
        Me.txt_password.Backcolor1 = System.Drawing.Color.White
        Me.txt_password.ConnectToListView = False
        Me.txt_password.CustomInputTypeString = Nothing
        Me.txt_password.EnterColor = System.Drawing.Color.White
        Me.txt_password.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_password.EnterForeColor = System.Drawing.Color.Black
        Me.txt_password.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_password.ForeColor = System.Drawing.Color.Black
        Me.txt_password.HelpString = ""
        Me.txt_password.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL
        Me.txt_password.IsValidated = False
        Me.txt_password.LeaveColor = System.Drawing.Color.White
        Me.txt_password.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_password.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_password.ListView = Nothing
        Me.txt_password.Location = New System.Drawing.Point(120, 55)
        Me.txt_password.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_password.MandatoryField = True
        Me.txt_password.Max = 0
        Me.txt_password.Min = 0
        Me.txt_password.Name = "txt_password"
        Me.txt_password.OnEnterBackMoveFocus = True
        Me.txt_password.OnLeftRightMoveFocus = False
        Me.txt_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_password.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_password.RegularExpression = Nothing
        Me.txt_password.RegularExpressionErrorMessage = Nothing
        Me.txt_password.SearchColumnIndex = 0
        Me.txt_password.ShowHelp = False
        Me.txt_password.ShowMessage = False
        Me.txt_password.Size = New System.Drawing.Size(230, 21)
        Me.txt_password.TabIndex = 2
        '
        'btn_Export
        '
        Me.btn_Export.cuteColor1 = System.Drawing.Color.LightGray
        Me.btn_Export.cuteColor2 = System.Drawing.Color.DarkGray
        Me.btn_Export.cuteFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Export.cuteTransParent1 = 80
        Me.btn_Export.cuteTransParent2 = 20
        Me.btn_Export.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Export.Location = New System.Drawing.Point(194, 125)
        Me.btn_Export.Name = "btn_Export"
        Me.btn_Export.Size = New System.Drawing.Size(75, 25)
        Me.btn_Export.TabIndex = 4
        Me.btn_Export.Text = "Export"
        Me.btn_Export.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.cuteColor1 = System.Drawing.Color.LightGray
        Me.btn_cancel.cuteColor2 = System.Drawing.Color.DarkGray
        Me.btn_cancel.cuteFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_cancel.cuteTransParent1 = 80
        Me.btn_cancel.cuteTransParent2 = 20
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(275, 125)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 25)
        Me.btn_cancel.TabIndex = 5
        Me.btn_cancel.Text = "Cancel"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Me.Label32.Location = New System.Drawing.Point(104, 58)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(14, 13)
        Me.Label32.TabIndex = 9
        Me.Label32.Tag = "Mandatory"
        Me.Label32.Text = "*"
        '
        'txt_path
        '
        Me.txt_path.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_path.BackColor = System.Drawing.Color.White
        Me.txt_path.Backcolor1 = System.Drawing.Color.White
        Me.txt_path.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_path.ConnectToListView = False
        Me.txt_path.CustomInputTypeString = Nothing
        Me.txt_path.EnterColor = System.Drawing.Color.White
        Me.txt_path.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_path.EnterForeColor = System.Drawing.Color.Black
        Me.txt_path.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_path.ForeColor = System.Drawing.Color.Black
        Me.txt_path.HelpString = ""
        Me.txt_path.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL
        Me.txt_path.IsValidated = False
        Me.txt_path.LeaveColor = System.Drawing.Color.White
        Me.txt_path.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_path.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_path.ListView = Nothing
        Me.txt_path.Location = New System.Drawing.Point(120, 25)
        Me.txt_path.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_path.MandatoryField = False
        Me.txt_path.Max = 0
        Me.txt_path.Min = 0
        Me.txt_path.Name = "txt_path"
        Me.txt_path.OnEnterBackMoveFocus = True
        Me.txt_path.OnLeftRightMoveFocus = False
        Me.txt_path.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_path.ReadOnly = True
        Me.txt_path.RegularExpression = Nothing
        Me.txt_path.RegularExpressionErrorMessage = Nothing
        Me.txt_path.SearchColumnIndex = 0
        Me.txt_path.ShowHelp = False
        Me.txt_path.ShowMessage = False
        Me.txt_path.Size = New System.Drawing.Size(230, 21)
        Me.txt_path.TabIndex = 0
        Me.txt_path.TabStop = False
        '
        'grb_export
        '
        Me.grb_export.Controls.Add(Me.btn_cancel)
        Me.grb_export.Controls.Add(Me.Label6)
        Me.grb_export.Controls.Add(Me.txt_con_pass)
        Me.grb_export.Controls.Add(Me.Label7)
        Me.grb_export.Controls.Add(Me.btn_brows)
        Me.grb_export.Controls.Add(Me.txt_path)
        Me.grb_export.Controls.Add(Me.Label1)
        Me.grb_export.Controls.Add(Me.Label32)
        Me.grb_export.Controls.Add(Me.btn_Export)
        Me.grb_export.Controls.Add(Me.txt_password)
        Me.grb_export.Controls.Add(Me.Label2)
        Me.grb_export.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grb_export.ForeColor = System.Drawing.Color.Black
        Me.grb_export.Location = New System.Drawing.Point(12, 32)
        Me.grb_export.Name = "grb_export"
        Me.grb_export.Size = New System.Drawing.Size(396, 165)
        Me.grb_export.TabIndex = 0
        Me.grb_export.TabStop = False
        Me.grb_export.Text = "Export"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Me.Label6.Location = New System.Drawing.Point(104, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Tag = "Mandatory"
        Me.Label6.Text = "*"
        '
        'txt_con_pass
        '
        Me.txt_con_pass.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_con_pass.BackColor = System.Drawing.Color.White
        Me.txt_con_pass.Backcolor1 = System.Drawing.Color.White
        Me.txt_con_pass.ConnectToListView = False
        Me.txt_con_pass.CustomInputTypeString = Nothing
        Me.txt_con_pass.EnterColor = System.Drawing.Color.White
        Me.txt_con_pass.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_con_pass.EnterForeColor = System.Drawing.Color.Black
        Me.txt_con_pass.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_con_pass.ForeColor = System.Drawing.Color.Black
        Me.txt_con_pass.HelpString = ""
        Me.txt_con_pass.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL
        Me.txt_con_pass.IsValidated = False
        Me.txt_con_pass.LeaveColor = System.Drawing.Color.White
        Me.txt_con_pass.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_con_pass.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_con_pass.ListView = Nothing
        Me.txt_con_pass.Location = New System.Drawing.Point(120, 85)
        Me.txt_con_pass.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_con_pass.MandatoryField = True
        Me.txt_con_pass.Max = 0
        Me.txt_con_pass.Min = 0
        Me.txt_con_pass.Name = "txt_con_pass"
        Me.txt_con_pass.OnEnterBackMoveFocus = True
        Me.txt_con_pass.OnLeftRightMoveFocus = False
        Me.txt_con_pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_con_pass.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_con_pass.RegularExpression = Nothing
        Me.txt_con_pass.RegularExpressionErrorMessage = Nothing
        Me.txt_con_pass.SearchColumnIndex = 0
        Me.txt_con_pass.ShowHelp = False
        Me.txt_con_pass.ShowMessage = False
        Me.txt_con_pass.Size = New System.Drawing.Size(230, 21)
        Me.txt_con_pass.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(15, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Confirm password"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label4.Location = New System.Drawing.Point(12, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Export file"
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.grb_export)
        Me.GradientPanel1.Controls.Add(Me.Label4)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Rounded
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(420, 209)
        Me.GradientPanel1.TabIndex = 0
        '
        'Frm_exportfile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 209)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(426, 237)
        Me.Name = "Frm_exportfile"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export file"
        Me.grb_export.ResumeLayout(False)
        Me.grb_export.PerformLayout()
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_brows As WebControl.WebButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_cancel As WebControl.WebButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents grb_export As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Public WithEvents txt_password As WebControl.WebTextBox
    Public WithEvents txt_path As WebControl.WebTextBox
    Public WithEvents txt_con_pass As WebControl.WebTextBox
    Public WithEvents btn_Export As WebControl.WebButton
End Class
