<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_LogIN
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
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_LogIN))
        Me.BalloonToolTip1 = New CustomTooltip.BalloonToolTip
        Me.btn_NewComp = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbl_cdkey2 = New System.Windows.Forms.Label
        Me.lbl_cdkey = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_UserName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmb_Comany = New WebControl.WebCombo
        Me.txt_Password = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn_register = New System.Windows.Forms.Button
        Me.btn_Cancel = New System.Windows.Forms.Button
        Me.btn_ok = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.tmr_renewal = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'BalloonToolTip1
        '
        Me.BalloonToolTip1.BackColor = System.Drawing.SystemColors.Info
        Me.BalloonToolTip1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.BalloonToolTip1.Icon = CustomTooltip.BalloonToolTip.BalloonIcons.Info
        Me.BalloonToolTip1.Title = "Tooltip Title"
        Me.BalloonToolTip1.SetBalloonText(Me.btn_NewComp, Nothing)
        '
        'btn_NewComp
        '
        Me.btn_NewComp.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NewComp.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btn_NewComp.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_NewComp.Location = New System.Drawing.Point(18, 315)
        Me.btn_NewComp.Name = "btn_NewComp"
        Me.btn_NewComp.Size = New System.Drawing.Size(113, 31)
        Me.btn_NewComp.TabIndex = 11
        Me.btn_NewComp.Text = "Select"
        Me.btn_NewComp.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.Label6, Nothing)
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(291, 308)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 14)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "CD Key 3"
        Me.Label6.Visible = False
        '
        'lbl_cdkey2
        '
        Me.lbl_cdkey2.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.lbl_cdkey2, Nothing)
        Me.lbl_cdkey2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_cdkey2.ForeColor = System.Drawing.Color.White
        Me.lbl_cdkey2.Location = New System.Drawing.Point(79, 308)
        Me.lbl_cdkey2.Name = "lbl_cdkey2"
        Me.lbl_cdkey2.Size = New System.Drawing.Size(68, 14)
        Me.lbl_cdkey2.TabIndex = 23
        Me.lbl_cdkey2.Text = "CD Key 1"
        Me.lbl_cdkey2.Visible = False
        '
        'lbl_cdkey
        '
        Me.lbl_cdkey.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.lbl_cdkey, Nothing)
        Me.lbl_cdkey.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_cdkey.ForeColor = System.Drawing.Color.White
        Me.lbl_cdkey.Location = New System.Drawing.Point(185, 308)
        Me.lbl_cdkey.Name = "lbl_cdkey"
        Me.lbl_cdkey.Size = New System.Drawing.Size(68, 14)
        Me.lbl_cdkey.TabIndex = 24
        Me.lbl_cdkey.Text = "CD Key 2"
        Me.lbl_cdkey.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.Label5, Nothing)
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(15, 308)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 14)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Label2"
        Me.Label5.Visible = False
        '
        'txt_UserName
        '
        Me.BalloonToolTip1.SetBalloonText(Me.txt_UserName, "Enter UserName")
        Me.txt_UserName.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_UserName.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txt_UserName.Location = New System.Drawing.Point(25, 164)
        Me.txt_UserName.Name = "txt_UserName"
        Me.txt_UserName.Size = New System.Drawing.Size(249, 21)
        Me.txt_UserName.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.Label1, Nothing)
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(23, 152)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 14)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Select Company"
        '
        'cmb_Comany
        '
        Me.cmb_Comany.BackColor = System.Drawing.Color.White
        Me.BalloonToolTip1.SetBalloonText(Me.cmb_Comany, "Select Company")
        CBalloonToolTip1.BackColor = &HFFFFE1
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 100
        CBalloonToolTip1.ForeColor = &H0
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 4000
        Me.cmb_Comany.BaloonToolTip = CBalloonToolTip1
        Me.cmb_Comany.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Comany.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_Comany.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_Comany.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Comany.ForeColor = System.Drawing.Color.Black
        Me.cmb_Comany.FormattingEnabled = True
        Me.cmb_Comany.LeaveColor = System.Drawing.Color.White
        Me.cmb_Comany.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_Comany.Location = New System.Drawing.Point(25, 118)
        Me.cmb_Comany.Name = "cmb_Comany"
        Me.cmb_Comany.Size = New System.Drawing.Size(249, 22)
        Me.cmb_Comany.TabIndex = 1
        '
        'txt_Password
        '
        Me.BalloonToolTip1.SetBalloonText(Me.txt_Password, "Enter Password")
        Me.txt_Password.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Password.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txt_Password.Location = New System.Drawing.Point(25, 208)
        Me.txt_Password.MaxLength = 32767
        Me.txt_Password.Name = "txt_Password"
        Me.txt_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Password.Size = New System.Drawing.Size(249, 21)
        Me.txt_Password.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.Label2, Nothing)
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(846, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 14)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Password"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.Label3, Nothing)
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(23, 196)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 14)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Password"
        '
        'btn_register
        '
        Me.BalloonToolTip1.SetBalloonText(Me.btn_register, Nothing)
        Me.btn_register.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_register.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btn_register.Image = Global.NORROTIA.My.Resources.Resources._Select
        Me.btn_register.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_register.Location = New System.Drawing.Point(187, 254)
        Me.btn_register.Name = "btn_register"
        Me.btn_register.Size = New System.Drawing.Size(87, 31)
        Me.btn_register.TabIndex = 5
        Me.btn_register.Text = "Renew..."
        Me.btn_register.UseVisualStyleBackColor = True
        Me.btn_register.Visible = False
        '
        'btn_Cancel
        '
        Me.BalloonToolTip1.SetBalloonText(Me.btn_Cancel, Nothing)
        Me.btn_Cancel.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Cancel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btn_Cancel.Image = Global.NORROTIA.My.Resources.Resources.Cross
        Me.btn_Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Cancel.Location = New System.Drawing.Point(55, 15)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(110, 31)
        Me.btn_Cancel.TabIndex = 7
        Me.btn_Cancel.Text = "Cancel"
        Me.btn_Cancel.UseVisualStyleBackColor = True
        '
        'btn_ok
        '
        Me.BalloonToolTip1.SetBalloonText(Me.btn_ok, Nothing)
        Me.btn_ok.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ok.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btn_ok.Image = Global.NORROTIA.My.Resources.Resources.Login
        Me.btn_ok.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_ok.Location = New System.Drawing.Point(25, 254)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(155, 31)
        Me.btn_ok.TabIndex = 4
        Me.btn_ok.Text = "OK"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.BalloonToolTip1.SetBalloonText(Me.Panel1, Nothing)
        Me.Panel1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(921, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(38, 22)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.BalloonToolTip1.SetBalloonText(Me.Panel2, Nothing)
        Me.Panel2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(780, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(46, 22)
        Me.Panel2.TabIndex = 25
        '
        'tmr_renewal
        '
        Me.tmr_renewal.Interval = 1000
        '
        'frm_LogIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.NORROTIA.My.Resources.Resources.mca_login
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(296, 365)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btn_NewComp)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_cdkey2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_cdkey)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt_Password)
        Me.Controls.Add(Me.btn_register)
        Me.Controls.Add(Me.cmb_Comany)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.txt_UserName)
        Me.Controls.Add(Me.btn_ok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_LogIN"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login Information"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BalloonToolTip1 As CustomTooltip.BalloonToolTip
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents txt_UserName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb_Comany As WebControl.WebCombo
    Friend WithEvents txt_Password As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn_register As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_cdkey As System.Windows.Forms.Label
    Friend WithEvents lbl_cdkey2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btn_NewComp As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tmr_renewal As System.Windows.Forms.Timer

End Class
