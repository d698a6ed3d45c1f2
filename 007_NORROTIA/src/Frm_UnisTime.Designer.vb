<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_UnisTime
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
        Me.txt_time = New WebControl.WebTextBox()
        Me.WebLabel3D1 = New System.Windows.Forms.Label()
        Me.Btn_ok = New WebControl.WebButton()
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.Btn_Close = New WebControl.WebButton()
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_time
        '
        Me.txt_time.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_time.BackColor = System.Drawing.Color.White
        Me.txt_time.Backcolor1 = System.Drawing.Color.White
        Me.txt_time.ConnectToListView = False
        Me.txt_time.CustomInputTypeString = Nothing
        Me.txt_time.EnterColor = System.Drawing.Color.White
        Me.txt_time.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_time.EnterForeColor = System.Drawing.Color.Black
        Me.txt_time.ForeColor = System.Drawing.Color.Black
        Me.txt_time.HelpString = ""
        Me.txt_time.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.IS_CUSTOMTYPE_NUMERIC
        Me.txt_time.IsValidated = False
        Me.txt_time.LeaveColor = System.Drawing.Color.White
        Me.txt_time.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_time.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_time.ListView = Nothing
        Me.txt_time.Location = New System.Drawing.Point(181, 11)
        Me.txt_time.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_time.MandatoryField = True
        Me.txt_time.Max = 100
        Me.txt_time.MaxLength = 20
        Me.txt_time.Min = 0
        Me.txt_time.Name = "txt_time"
        Me.txt_time.OnEnterBackMoveFocus = False
        Me.txt_time.OnLeftRightMoveFocus = False
        Me.txt_time.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.IS_INTEGER
        Me.txt_time.RegularExpression = Nothing
        Me.txt_time.RegularExpressionErrorMessage = Nothing
        Me.txt_time.SearchColumnIndex = 0
        Me.txt_time.ShowHelp = False
        Me.txt_time.ShowMessage = False
        Me.txt_time.Size = New System.Drawing.Size(42, 20)
        Me.txt_time.TabIndex = 10
        Me.txt_time.Text = "1000"
        Me.txt_time.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'WebLabel3D1
        '
        Me.WebLabel3D1.AutoSize = True
        Me.WebLabel3D1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WebLabel3D1.ForeColor = System.Drawing.Color.ForestGreen
        Me.WebLabel3D1.Location = New System.Drawing.Point(9, 14)
        Me.WebLabel3D1.Name = "WebLabel3D1"
        Me.WebLabel3D1.Size = New System.Drawing.Size(181, 15)
        Me.WebLabel3D1.TabIndex = 9
        Me.WebLabel3D1.Text = "Enter time in microseconds"
        '
        'Btn_ok
        '
        Me.Btn_ok.cuteColor1 = System.Drawing.Color.LightGray
        Me.Btn_ok.cuteColor2 = System.Drawing.Color.DarkGray
        Me.Btn_ok.cuteFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Btn_ok.cuteTransParent1 = 100
        Me.Btn_ok.cuteTransParent2 = 100
        Me.Btn_ok.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_ok.Location = New System.Drawing.Point(72, 45)
        Me.Btn_ok.Name = "Btn_ok"
        Me.Btn_ok.Size = New System.Drawing.Size(75, 30)
        Me.Btn_ok.TabIndex = 11
        Me.Btn_ok.Text = "OK"
        Me.Btn_ok.UseVisualStyleBackColor = True
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.Btn_Close)
        Me.GradientPanel1.Controls.Add(Me.Btn_ok)
        Me.GradientPanel1.Controls.Add(Me.WebLabel3D1)
        Me.GradientPanel1.Controls.Add(Me.txt_time)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Square
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(235, 86)
        Me.GradientPanel1.TabIndex = 13
        '
        'Btn_Close
        '
        Me.Btn_Close.cuteColor1 = System.Drawing.Color.LightGray
        Me.Btn_Close.cuteColor2 = System.Drawing.Color.DarkGray
        Me.Btn_Close.cuteFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Btn_Close.cuteTransParent1 = 100
        Me.Btn_Close.cuteTransParent2 = 100
        Me.Btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_Close.Location = New System.Drawing.Point(153, 45)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(75, 30)
        Me.Btn_Close.TabIndex = 12
        Me.Btn_Close.Text = "Close"
        Me.Btn_Close.UseVisualStyleBackColor = True
        '
        'Frm_UnisTime
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(235, 86)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_UnisTime"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Time"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txt_time As WebControl.WebTextBox
    Friend WithEvents WebLabel3D1 As System.Windows.Forms.Label
    Friend WithEvents Btn_ok As WebControl.WebButton
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents Btn_Close As WebControl.WebButton
End Class
