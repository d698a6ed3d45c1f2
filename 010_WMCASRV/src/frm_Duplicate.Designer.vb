<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Duplicate

    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.BackgroundPanel = New UIComponents.GradientPanel()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.HeadingLabel = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.lbl_RedID = New System.Windows.Forms.Label()
        Me.lbl_CDKey = New System.Windows.Forms.Label()
        Me.WarningLabel = New System.Windows.Forms.Label()
        Me.LogoPicture = New System.Windows.Forms.PictureBox()
        Me.BackgroundPanel.SuspendLayout()
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BackgroundPanel
        '
        Me.BackgroundPanel.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundPanel.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.BackgroundPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackgroundPanel.Controls.Add(Me.ExitButton)
        Me.BackgroundPanel.Controls.Add(Me.HeadingLabel)
        Me.BackgroundPanel.Controls.Add(Me.StatusLabel)
        Me.BackgroundPanel.Controls.Add(Me.lbl_RedID)
        Me.BackgroundPanel.Controls.Add(Me.lbl_CDKey)
        Me.BackgroundPanel.Controls.Add(Me.WarningLabel)
        Me.BackgroundPanel.Controls.Add(Me.LogoPicture)
        Me.BackgroundPanel.CornerType = UIComponents.CornerType.Angular
        Me.BackgroundPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BackgroundPanel.Gradient.End = System.Drawing.Color.White
        Me.BackgroundPanel.Gradient.Start = System.Drawing.Color.WhiteSmoke
        Me.BackgroundPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BackgroundPanel.Location = New System.Drawing.Point(0, 0)
        Me.BackgroundPanel.Name = "GradientPanel1"
        Me.BackgroundPanel.Size = New System.Drawing.Size(400, 112)
        Me.BackgroundPanel.TabIndex = 0
        '
        'ExitButton
        '
        Me.ExitButton.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ExitButton.Location = New System.Drawing.Point(160, 80)
        Me.ExitButton.Name = "btnOk"
        Me.ExitButton.Size = New System.Drawing.Size(88, 24)
        Me.ExitButton.TabIndex = 9
        Me.ExitButton.Text = "موافق"
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'HeadingLabel
        '
        Me.HeadingLabel.AutoSize = True
        Me.HeadingLabel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.HeadingLabel.ForeColor = System.Drawing.Color.Black
        Me.HeadingLabel.Location = New System.Drawing.Point(312, 16)
        Me.HeadingLabel.Name = "Label4"
        Me.HeadingLabel.Size = New System.Drawing.Size(62, 16)
        Me.HeadingLabel.TabIndex = 5
        Me.HeadingLabel.Text = "نوع التحذير:"
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.Black
        Me.StatusLabel.Location = New System.Drawing.Point(104, 56)
        Me.StatusLabel.Name = "Label1"
        Me.StatusLabel.Size = New System.Drawing.Size(270, 16)
        Me.StatusLabel.TabIndex = 6
        Me.StatusLabel.Text = ""
        '
        'lbl_RedID
        '
        Me.lbl_RedID.AutoSize = True
        Me.lbl_RedID.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_RedID.ForeColor = System.Drawing.Color.Black
        Me.lbl_RedID.Location = New System.Drawing.Point(240, 40)
        Me.lbl_RedID.Name = "lbl_RedID"
        Me.lbl_RedID.Size = New System.Drawing.Size(134, 16)
        Me.lbl_RedID.TabIndex = 4
        Me.lbl_RedID.Text = "..."
        '
        'lbl_CDKey
        '
        Me.lbl_CDKey.AutoSize = True
        Me.lbl_CDKey.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CDKey.ForeColor = System.Drawing.Color.Black
        Me.lbl_CDKey.Location = New System.Drawing.Point(240, 16)
        Me.lbl_CDKey.Name = "lbl_CDKey"
        Me.lbl_CDKey.Size = New System.Drawing.Size(134, 16)
        Me.lbl_CDKey.TabIndex = 3
        Me.lbl_CDKey.Text = "..."
        '
        'WarningLabel
        '
        Me.WarningLabel.AutoSize = True
        Me.WarningLabel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.WarningLabel.ForeColor = System.Drawing.Color.Maroon
        Me.WarningLabel.Location = New System.Drawing.Point(8, 56)
        Me.WarningLabel.Name = "Label2"
        Me.WarningLabel.Size = New System.Drawing.Size(54, 16)
        Me.WarningLabel.TabIndex = 2
        Me.WarningLabel.Text = "م:ك.ه"
        Me.WarningLabel.Visible = False
        '
        'LogoPicture
        '
        Me.LogoPicture.Location = New System.Drawing.Point(8, 8)
        Me.LogoPicture.Name = "PictureBox1"
        Me.LogoPicture.Size = New System.Drawing.Size(80, 96)
        Me.LogoPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPicture.TabIndex = 1
        Me.LogoPicture.TabStop = False
        '
        'frm_Duplicate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 112)
        Me.Controls.Add(Me.BackgroundPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_Duplicate"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Duplicate"
        Me.TopMost = True
        Me.BackgroundPanel.ResumeLayout(False)
        Me.BackgroundPanel.PerformLayout()
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BackgroundPanel As UIComponents.GradientPanel
    Friend WithEvents LogoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents WarningLabel As System.Windows.Forms.Label
    Public WithEvents lbl_RedID As System.Windows.Forms.Label
    Public WithEvents lbl_CDKey As System.Windows.Forms.Label
    Friend WithEvents HeadingLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label

End Class
