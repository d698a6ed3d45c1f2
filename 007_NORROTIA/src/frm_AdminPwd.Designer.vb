Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_AdminPwd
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
    Private components As IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tx_password = New WebControl.WebTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btn_Submit = New WebControl.WebButton
        Me.btn_close = New WebControl.WebButton
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tx_password
        '
        Me.tx_password.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.tx_password.BackColor = System.Drawing.Color.White
        Me.tx_password.Backcolor1 = System.Drawing.Color.White
        Me.tx_password.ConnectToListView = False
        Me.tx_password.CustomInputTypeString = Nothing
        Me.tx_password.EnterColor = System.Drawing.Color.White
        Me.tx_password.EnterFocusColor = System.Drawing.Color.Lavender
        Me.tx_password.EnterForeColor = System.Drawing.Color.Black
        Me.tx_password.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tx_password.ForeColor = System.Drawing.Color.Black
        Me.tx_password.HelpString = ""
        Me.tx_password.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.tx_password.IsValidated = False
        Me.tx_password.LeaveColor = System.Drawing.Color.White
        Me.tx_password.LeaveFocusColor = System.Drawing.Color.White
        Me.tx_password.LeaveForeColor = System.Drawing.Color.Black
        Me.tx_password.ListView = Nothing
        Me.tx_password.Location = New System.Drawing.Point(84, 34)
        Me.tx_password.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.tx_password.MandatoryField = False
        Me.tx_password.Max = CType(0, Long)
        Me.tx_password.Min = CType(0, Long)
        Me.tx_password.Name = "tx_password"
        Me.tx_password.OnEnterBackMoveFocus = False
        Me.tx_password.OnLeftRightMoveFocus = False
        Me.tx_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tx_password.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.tx_password.RegularExpression = Nothing
        Me.tx_password.RegularExpressionErrorMessage = Nothing
        Me.tx_password.SearchColumnIndex = 0
        Me.tx_password.ShowHelp = False
        Me.tx_password.ShowMessage = False
        Me.tx_password.Size = New System.Drawing.Size(155, 25)
        Me.tx_password.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(14, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Password"
        '
        'btn_Submit
        '
        Me.btn_Submit.cuteColor1 = System.Drawing.Color.LightGray
        Me.btn_Submit.cuteColor2 = System.Drawing.Color.DarkGray
        Me.btn_Submit.cuteFont = CType(New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular), System.Drawing.Font)
        Me.btn_Submit.cuteTransParent1 = 0
        Me.btn_Submit.cuteTransParent2 = 0
        Me.btn_Submit.Image = Global.NORROTIA.My.Resources.Resources._Select
        Me.btn_Submit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Submit.Location = New System.Drawing.Point(76, 76)
        Me.btn_Submit.Name = "btn_Submit"
        Me.btn_Submit.Size = New System.Drawing.Size(73, 26)
        Me.btn_Submit.TabIndex = 14
        Me.btn_Submit.Text = "    OK"
        Me.btn_Submit.UseVisualStyleBackColor = False
        '
        'btn_close
        '
        Me.btn_close.cuteColor1 = System.Drawing.Color.LightGray
        Me.btn_close.cuteColor2 = System.Drawing.Color.DarkGray
        Me.btn_close.cuteFont = CType(New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular), System.Drawing.Font)
        Me.btn_close.cuteTransParent1 = 0
        Me.btn_close.cuteTransParent2 = 0
        Me.btn_close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_close.Location = New System.Drawing.Point(160, 76)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(81, 26)
        Me.btn_close.TabIndex = 15
        Me.btn_close.Text = "  Cancel"
        Me.btn_close.UseVisualStyleBackColor = False
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GradientPanel1.Controls.Add(Me.Label1)
        Me.GradientPanel1.Controls.Add(Me.tx_password)
        Me.GradientPanel1.Controls.Add(Me.btn_close)
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.btn_Submit)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Square
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(255, 123)
        Me.GradientPanel1.TabIndex = 18
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label1.Location = New System.Drawing.Point(14, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Please enter your password"
        '
        'frm_AdminPwd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(255, 123)
        Me.ControlBox = False
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_AdminPwd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Authentication"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tx_password As WebControl.WebTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_Submit As WebControl.WebButton
    Friend WithEvents btn_close As WebControl.WebButton
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
