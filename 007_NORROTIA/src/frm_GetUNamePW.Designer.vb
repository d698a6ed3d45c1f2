<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_GetUNamePW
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
        Dim BaloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_Cancel = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_Password = New System.Windows.Forms.TextBox
        Me.cmb_Comany = New WebControl.WebCombo
        Me.txt_UserName = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'btn_ok
        '
        Me.btn_ok.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ok.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btn_ok.Image = Global.NORROTIA.My.Resources.Login
        Me.btn_ok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ok.Location = New System.Drawing.Point(50, 153)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(102, 34)
        Me.btn_ok.TabIndex = 6
        Me.btn_ok.Text = "OK"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Cancel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btn_Cancel.Image = Global.NORROTIA.My.Resources.Cross
        Me.btn_Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Cancel.Location = New System.Drawing.Point(231, 153)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(102, 34)
        Me.btn_Cancel.TabIndex = 7
        Me.btn_Cancel.Text = "Cancel"
        Me.btn_Cancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(37, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 16)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "COMPANY"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(37, 111)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 16)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "PASSWORD"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(37, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 16)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "USER NAME"
        '
        'txt_Password
        '
        Me.txt_Password.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Password.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txt_Password.Location = New System.Drawing.Point(137, 107)
        Me.txt_Password.MaxLength = 20
        Me.txt_Password.Name = "txt_Password"
        Me.txt_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Password.Size = New System.Drawing.Size(196, 23)
        Me.txt_Password.TabIndex = 4
        '
        'cmb_Comany
        '
        Me.cmb_Comany.BackColor = System.Drawing.Color.White
        BaloonToolTip2.BackColor = -2147483643
        BaloonToolTip2.Centered = False
        BaloonToolTip2.DelayTime = 4000
        BaloonToolTip2.ForeColor = 16777215
        BaloonToolTip2.Icon = WebControl.CBalloonToolTip.ttIconType.TT_ICON_NONE
        BaloonToolTip2.PopupOnDemand = False
        BaloonToolTip2.Style = WebControl.CBalloonToolTip.ttStyleEnum.TT_STANDARD
        BaloonToolTip2.TipFont = Nothing
        BaloonToolTip2.TipText = Nothing
        BaloonToolTip2.Title = Nothing
        BaloonToolTip2.VisibleTime = 5000
        Me.cmb_Comany.BaloonToolTip = BaloonToolTip2
        Me.cmb_Comany.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Comany.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_Comany.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_Comany.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Comany.ForeColor = System.Drawing.Color.Black
        Me.cmb_Comany.FormattingEnabled = True
        Me.cmb_Comany.LeaveColor = System.Drawing.Color.White
        Me.cmb_Comany.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_Comany.Location = New System.Drawing.Point(137, 30)
        Me.cmb_Comany.Name = "cmb_Comany"
        Me.cmb_Comany.Size = New System.Drawing.Size(196, 23)
        Me.cmb_Comany.TabIndex = 2
        '
        'txt_UserName
        '
        Me.txt_UserName.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_UserName.ForeColor = System.Drawing.Color.Black
        Me.txt_UserName.Location = New System.Drawing.Point(137, 68)
        Me.txt_UserName.Name = "txt_UserName"
        Me.txt_UserName.Size = New System.Drawing.Size(196, 23)
        Me.txt_UserName.TabIndex = 3
        '
        'frm_GetUNamePW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 213)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.txt_UserName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmb_Comany)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_Password)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frm_GetUNamePW"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BOS XBRL"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_Password As System.Windows.Forms.TextBox
    Friend WithEvents cmb_Comany As WebControl.WebCombo
    Friend WithEvents txt_UserName As System.Windows.Forms.TextBox
End Class
