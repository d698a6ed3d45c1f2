<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Captcha_New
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
        Me.Txt_Captch = New System.Windows.Forms.TextBox
        Me.Btn_VerifyImage = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PictureCaptcha = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.PictureCaptcha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Txt_Captch
        '
        Me.Txt_Captch.Location = New System.Drawing.Point(180, 10)
        Me.Txt_Captch.Name = "Txt_Captch"
        Me.Txt_Captch.Size = New System.Drawing.Size(138, 20)
        Me.Txt_Captch.TabIndex = 1
        '
        'Btn_VerifyImage
        '
        Me.Btn_VerifyImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_VerifyImage.Location = New System.Drawing.Point(224, 36)
        Me.Btn_VerifyImage.Name = "Btn_VerifyImage"
        Me.Btn_VerifyImage.Size = New System.Drawing.Size(94, 20)
        Me.Btn_VerifyImage.TabIndex = 2
        Me.Btn_VerifyImage.Text = "Verify Captcha"
        Me.Btn_VerifyImage.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(181, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Write"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(154, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Type characters from image"
        '
        'PictureCaptcha
        '
        Me.PictureCaptcha.Location = New System.Drawing.Point(142, 36)
        Me.PictureCaptcha.Name = "PictureCaptcha"
        Me.PictureCaptcha.Size = New System.Drawing.Size(1, 2)
        Me.PictureCaptcha.TabIndex = 0
        Me.PictureCaptcha.TabStop = False
        Me.PictureCaptcha.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(8, 36)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(128, 30)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 32
        Me.PictureBox1.TabStop = False
        '
        'frm_Captcha_New
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(330, 67)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureCaptcha)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Btn_VerifyImage)
        Me.Controls.Add(Me.Txt_Captch)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Captcha_New"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DCA_Captcha Verification"
        Me.TopMost = True
        CType(Me.PictureCaptcha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Txt_Captch As System.Windows.Forms.TextBox
    Friend WithEvents Btn_VerifyImage As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureCaptcha As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
