<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_AdminPwd
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PasswordTextBox = New WebControl.WebTextBox()
        Me.PromptLabel = New System.Windows.Forms.Label()
        Me.SubmitButton = New WebControl.WebButton()
        Me.CloseButton = New WebControl.WebButton()
        Me.MainPanel = New UIComponents.GradientPanel()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.MainPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.PasswordTextBox.BackColor = System.Drawing.Color.White
        Me.PasswordTextBox.Backcolor1 = System.Drawing.Color.White
        Me.PasswordTextBox.ConnectToListView = False
        Me.PasswordTextBox.CustomInputTypeString = Nothing
        Me.PasswordTextBox.EnterColor = System.Drawing.Color.White
        Me.PasswordTextBox.EnterFocusColor = System.Drawing.Color.Lavender
        Me.PasswordTextBox.EnterForeColor = System.Drawing.Color.Black
        Me.PasswordTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(1, Byte))
        Me.PasswordTextBox.ForeColor = System.Drawing.Color.Black
        Me.PasswordTextBox.HelpString = ""
        Me.PasswordTextBox.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Text
        Me.PasswordTextBox.IsValidated = False
        Me.PasswordTextBox.LeaveColor = System.Drawing.Color.White
        Me.PasswordTextBox.LeaveFocusColor = System.Drawing.Color.White
        Me.PasswordTextBox.LeaveForeColor = System.Drawing.Color.Black
        Me.PasswordTextBox.ListView = Nothing
        Me.PasswordTextBox.Location = New System.Drawing.Point(178, 16)
        Me.PasswordTextBox.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.PasswordTextBox.MandatoryField = False
        Me.PasswordTextBox.Max = "".Length
        Me.PasswordTextBox.Min = "".Length
        Me.PasswordTextBox.Name = "tx_password"
        Me.PasswordTextBox.OnEnterBackMoveFocus = False
        Me.PasswordTextBox.OnLeftRightMoveFocus = False
        Me.PasswordTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordTextBox.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.PasswordTextBox.RegularExpression = Nothing
        Me.PasswordTextBox.RegularExpressionErrorMessage = Nothing
        Me.PasswordTextBox.SearchColumnIndex = 0
        Me.PasswordTextBox.ShowHelp = True
        Me.PasswordTextBox.ShowMessage = True
        Me.PasswordTextBox.Size = New System.Drawing.Size(128, 20)
        Me.PasswordTextBox.TabIndex = 6
        '
        'PromptLabel
        '
        Me.PromptLabel.AutoSize = True
        Me.PromptLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(1, Byte))
        Me.PromptLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PromptLabel.Location = New System.Drawing.Point(12, 14)
        Me.PromptLabel.Name = "Label2"
        Me.PromptLabel.Size = New System.Drawing.Size(160, 22)
        Me.PromptLabel.TabIndex = 32
        Me.PromptLabel.Text = "Admin.key"
        '
        'SubmitButton
        '
        Me.SubmitButton.cuteColor1 = System.Drawing.Color.LightGray
        Me.SubmitButton.cuteColor2 = System.Drawing.Color.DarkGray
        Me.SubmitButton.cuteFont = New System.Drawing.Font("54", 7.8!, System.Drawing.FontStyle.Bold)
        Me.SubmitButton.cuteTransParent1 = 0
        Me.SubmitButton.cuteTransParent2 = 0
        Me.SubmitButton.Image = Global.App.Buffers.Resources2._Select
        Me.SubmitButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SubmitButton.Location = New System.Drawing.Point(90, 65)
        Me.SubmitButton.Name = "btn_Submit"
        Me.SubmitButton.Size = New System.Drawing.Size(91, 29)
        Me.SubmitButton.TabIndex = 4
        Me.SubmitButton.Text = "OK"
        Me.SubmitButton.UseVisualStyleBackColor = True
        '
        'CloseButton
        '
        Me.CloseButton.cuteColor1 = System.Drawing.Color.LightGray
        Me.CloseButton.cuteColor2 = System.Drawing.Color.DarkGray
        Me.CloseButton.cuteFont = New System.Drawing.Font("54", 7.8!, System.Drawing.FontStyle.Bold)
        Me.CloseButton.cuteTransParent1 = 0
        Me.CloseButton.cuteTransParent2 = 0
        Me.CloseButton.Image = Global.App.Buffers.Resources2.close
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.Location = New System.Drawing.Point(217, 65)
        Me.CloseButton.Name = "btn_close"
        Me.CloseButton.Size = New System.Drawing.Size(91, 29)
        Me.CloseButton.TabIndex = 5
        Me.CloseButton.Text = "Cerrar"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.Color.Transparent
        Me.MainPanel.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainPanel.Controls.Add(Me.TitleLabel)
        Me.MainPanel.Controls.Add(Me.PasswordTextBox)
        Me.MainPanel.Controls.Add(Me.CloseButton)
        Me.MainPanel.Controls.Add(Me.PromptLabel)
        Me.MainPanel.Controls.Add(Me.SubmitButton)
        Me.MainPanel.CornerType = UIComponents.CornerType.Straight
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Gradient.End = System.Drawing.Color.White
        Me.MainPanel.Gradient.Start = System.Drawing.Color.Silver
        Me.MainPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "GradientPanel1"
        Me.MainPanel.Size = New System.Drawing.Size(320, 105)
        Me.MainPanel.TabIndex = 10
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(1, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.ForestGreen
        Me.TitleLabel.Location = New System.Drawing.Point(12, 39)
        Me.TitleLabel.Name = "Label1"
        Me.TitleLabel.Size = New System.Drawing.Size(113, 13)
        Me.TitleLabel.TabIndex = 33
        Me.TitleLabel.Text = "Introducir Password"
        '
        'frm_AdminPwd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(320, 105)
        Me.ControlBox = False
        Me.Controls.Add(Me.MainPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_AdminPwd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modificar otro Key"
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents PasswordTextBox As WebControl.WebTextBox
    Friend WithEvents PromptLabel As System.Windows.Forms.Label
    Friend WithEvents SubmitButton As WebControl.WebButton
    Friend WithEvents CloseButton As WebControl.WebButton
    Friend WithEvents MainPanel As UIComponents.GradientPanel
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
End Class
