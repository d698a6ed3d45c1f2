<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Captcha
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Me.Txt_Captch = New System.Windows.Forms.TextBox()
        Me.Btn_VerifyImage = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureCaptcha = New System.Windows.Forms.PictureBox()
        Me.Browser_Captcha = New System.Windows.Forms.WebBrowser()
        CType(Me.PictureCaptcha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Txt_Captch
        '
        Me.Txt_Captch.Location = New System.Drawing.Point(107, 150)
        Me.Txt_Captch.Name = "Txt_Captch"
        Me.Txt_Captch.Size = New System.Drawing.Size(82, 20)
        Me.Txt_Captch.TabIndex = 3
        '
        'Btn_VerifyImage
        '
        Me.Btn_VerifyImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_VerifyImage.Location = New System.Drawing.Point(53, 195)
        Me.Btn_VerifyImage.Name = "Btn_VerifyImage"
        Me.Btn_VerifyImage.Size = New System.Drawing.Size(123, 51)
        Me.Btn_VerifyImage.TabIndex = 1
        Me.Btn_VerifyImage.Text = "Get Pin"
        Me.Btn_VerifyImage.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(146, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Label2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(103, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Insert Pin"
        '
        'PictureCaptcha
        '
        Me.PictureCaptcha.Location = New System.Drawing.Point(15, 64)
        Me.PictureCaptcha.Name = "PictureCaptcha"
        Me.PictureCaptcha.Size = New System.Drawing.Size(216, 75)
        Me.PictureCaptcha.TabIndex = 7
        Me.PictureCaptcha.TabStop = False
        '
        'Browser_Captcha
        '
        Me.Browser_Captcha.Location = New System.Drawing.Point(23, 250)
        Me.Browser_Captcha.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Browser_Captcha.Name = "Browser_Captcha"
        Me.Browser_Captcha.ScrollBarsEnabled = False
        Me.Browser_Captcha.Size = New System.Drawing.Size(490, 223)
        Me.Browser_Captcha.TabIndex = 10
        Me.Browser_Captcha.Visible = False
        '
        'frm_Captcha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(256, 257)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureCaptcha)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Btn_VerifyImage)
        Me.Controls.Add(Me.Txt_Captch)
        Me.Controls.Add(Me.Browser_Captcha)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Captcha"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Insert Captcha"
        Me.TopMost = True
        CType(Me.PictureCaptcha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pb_Dca_Browser = New System.Windows.Forms.WebBrowser()
        Me.Controls.Add(Me.pb_Dca_Browser)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Browser_Captcha As System.Windows.Forms.WebBrowser
    Friend WithEvents Txt_Captch As System.Windows.Forms.TextBox
    Friend WithEvents Btn_VerifyImage As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureCaptcha As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Dca_Browser As System.Windows.Forms.WebBrowser
End Class
