<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Block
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
        Me.ContentPanel = New UIComponents.GradientPanel()
        Me.lbl_CDID = New System.Windows.Forms.Label()
        Me.DetailLabel = New System.Windows.Forms.Label()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.ContentPanel.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.Transparent
        Me.ContentPanel.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.ContentPanel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ContentPanel.Controls.Add(Me.lbl_CDID)
        Me.ContentPanel.Controls.Add(Me.DetailLabel)
        Me.ContentPanel.Controls.Add(Me.ExitButton)
        Me.ContentPanel.Controls.Add(Me.TitleLabel)
        Me.ContentPanel.Controls.Add(Me.CaptionLabel)
        Me.ContentPanel.Controls.Add(Me.LogoPictureBox)
        Me.ContentPanel.CornerType = UIComponents.CornerType.None
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Gradient.End = System.Drawing.Color.White
        Me.ContentPanel.Gradient.Start = System.Drawing.Color.WhiteSmoke
        Me.ContentPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.ContentPanel.Location = New System.Drawing.Point(14, 14)
        Me.ContentPanel.Name = "GradientPanel1"
        Me.ContentPanel.Size = New System.Drawing.Size(472, 237)
        Me.ContentPanel.TabIndex = 0
        '
        'lbl_CDID
        '
        Me.lbl_CDID.AutoSize = True
        Me.lbl_CDID.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbl_CDID.ForeColor = System.Drawing.Color.Black
        Me.lbl_CDID.Location = New System.Drawing.Point(135, 8)
        Me.lbl_CDID.Name = "lbl_CDID"
        Me.lbl_CDID.Size = New System.Drawing.Size(0, 19)
        Me.lbl_CDID.TabIndex = 21
        Me.lbl_CDID.Text = ""
        '
        'DetailLabel
        '
        Me.DetailLabel.AutoSize = True
        Me.DetailLabel.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.DetailLabel.ForeColor = System.Drawing.Color.Maroon
        Me.DetailLabel.Location = New System.Drawing.Point(13, 7)
        Me.DetailLabel.Name = "Label4"
        Me.DetailLabel.Size = New System.Drawing.Size(97, 20)
        Me.DetailLabel.TabIndex = 20
        Me.DetailLabel.Text = "Blocked By"
        '
        'ExitButton
        '
        Me.ExitButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ExitButton.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.ExitButton.Location = New System.Drawing.Point(204, 200)
        Me.ExitButton.Name = "Button1"
        Me.ExitButton.Size = New System.Drawing.Size(75, 25)
        Me.ExitButton.TabIndex = 19
        Me.ExitButton.Text = "Ok"
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Black
        Me.TitleLabel.Location = New System.Drawing.Point(135, 25)
        Me.TitleLabel.Name = "Label2"
        Me.TitleLabel.Size = New System.Drawing.Size(316, 19)
        Me.TitleLabel.TabIndex = 14
        Me.TitleLabel.Text = "Fenleria ( Evretec Infotech Pvt. Ltd.)"
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSize = True
        Me.CaptionLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CaptionLabel.ForeColor = System.Drawing.Color.Black
        Me.CaptionLabel.Location = New System.Drawing.Point(213, 44)
        Me.CaptionLabel.Name = "Label1"
        Me.CaptionLabel.Size = New System.Drawing.Size(178, 19)
        Me.CaptionLabel.TabIndex = 15
        Me.CaptionLabel.Text = "Version 1.0.0.0  Service"
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Location = New System.Drawing.Point(6, 26)
        Me.LogoPictureBox.Name = "PictureBox1"
        Me.LogoPictureBox.Size = New System.Drawing.Size(107, 112)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPictureBox.TabIndex = 16
        Me.LogoPictureBox.TabStop = False
        '
        'frm_Block
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 265)
        Me.Controls.Add(Me.ContentPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_Block"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Block"
        Me.TopMost = True
        Me.ContentPanel.ResumeLayout(False)
        Me.ContentPanel.PerformLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContentPanel As UIComponents.GradientPanel
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents DetailLabel As System.Windows.Forms.Label
    Public WithEvents lbl_CDID As System.Windows.Forms.Label

End Class
