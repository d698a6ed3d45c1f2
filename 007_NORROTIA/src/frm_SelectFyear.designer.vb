<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SelectFyear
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
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents lbl_main As WebControl.WebLabel3D
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_fyear As WebControl.WebCombo
    Friend WithEvents btn_ok As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.btn_ok = New System.Windows.Forms.Button
        Me.cmb_fyear = New WebControl.WebCombo
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbl_main = New WebControl.WebLabel3D
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GradientPanel1.Controls.Add(Me.btn_ok)
        Me.GradientPanel1.Controls.Add(Me.cmb_fyear)
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.lbl_main)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.AllRound
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(344, 103)
        Me.GradientPanel1.TabIndex = 1
        '
        'btn_ok
        '
        Me.btn_ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ok.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btn_ok.Image = Global.NORROTIA.My.Resources.My_Resoures._Select
        Me.btn_ok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ok.Location = New System.Drawing.Point(74, 72)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(98, 23)
        Me.btn_ok.TabIndex = 17
        Me.btn_ok.Text = "Select"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'cmb_fyear
        '
        Me.cmb_fyear.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = CType(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer)).ToArgb, Long)
        CBalloonToolTip1.Centered = True
        CBalloonToolTip1.DelayTime = 2000
        CBalloonToolTip1.ForeColor = 0
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.aBI_ICON_INFO
        CBalloonToolTip1.PopupOnDemand = True
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.aBS_BALLOON
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 20000
        Me.cmb_fyear.BaloonToolTip = CBalloonToolTip1
        Me.cmb_fyear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_fyear.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_fyear.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_fyear.ForeColor = System.Drawing.Color.Black
        Me.cmb_fyear.FormattingEnabled = True
        Me.cmb_fyear.LeaveColor = System.Drawing.Color.White
        Me.cmb_fyear.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_fyear.Location = New System.Drawing.Point(185, 36)
        Me.cmb_fyear.Name = "cmb_fyear"
        Me.cmb_fyear.Size = New System.Drawing.Size(121, 21)
        Me.cmb_fyear.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(90, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Financial Year : "
        '
        'lbl_main
        '
        Me.lbl_main.Depth_3D = 2
        Me.lbl_main.Fill3D = True
        Me.lbl_main.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.ForestGreen
        Me.lbl_main.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lbl_main.Label3DColor = System.Drawing.Color.DimGray
        Me.lbl_main.LabelBackColor = System.Drawing.SystemColors.Control
        Me.lbl_main.LabelForeColor1 = System.Drawing.Color.White
        Me.lbl_main.LabelForeColor2 = System.Drawing.Color.Black
        Me.lbl_main.Location = New System.Drawing.Point(25, 4)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Shadow_Alignment = WebControl.WebLabel3D.ShadowAlign.e_BottomRight
        Me.lbl_main.Size = New System.Drawing.Size(217, 21)
        Me.lbl_main.TabIndex = 12
        Me.lbl_main.Text = "Select Financial Year"
        '
        'frm_SelectFyear
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 103)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_SelectFyear"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_SelectFyear"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
