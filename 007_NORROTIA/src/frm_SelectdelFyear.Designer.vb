<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SelectdelFyear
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
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.btn_ok = New System.Windows.Forms.Button
        Me.cmb_fyear = New WebControl.WebCombo
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbl_main = New WebControl.WebLabel3D
        Me.btn_Close = New System.Windows.Forms.Button
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GradientPanel1.Controls.Add(Me.btn_Close)
        Me.GradientPanel1.Controls.Add(Me.btn_ok)
        Me.GradientPanel1.Controls.Add(Me.cmb_fyear)
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.lbl_main)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.NoCorners
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(298, 113)
        Me.GradientPanel1.TabIndex = 0
        '
        'btn_ok
        '
        Me.btn_ok.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ok.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btn_ok.Image = Global.NORROTIA.My.Resources.Resources._Select
        Me.btn_ok.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_ok.Location = New System.Drawing.Point(115, 64)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(85, 24)
        Me.btn_ok.TabIndex = 4
        Me.btn_ok.Text = "Select"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'cmb_fyear
        '
        Me.cmb_fyear.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = CType(4967610, Long)
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 500
        CBalloonToolTip1.ForeColor = CType(16384, Long)
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.tt_ICON_NONE
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.tt_STYLE_STANDARD
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 5000
        Me.cmb_fyear.BaloonToolTip = CBalloonToolTip1
        Me.cmb_fyear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_fyear.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_fyear.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_fyear.ForeColor = System.Drawing.Color.Black
        Me.cmb_fyear.FormattingEnabled = True
        Me.cmb_fyear.LeaveColor = System.Drawing.Color.White
        Me.cmb_fyear.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_fyear.Location = New System.Drawing.Point(83, 31)
        Me.cmb_fyear.Name = "cmb_fyear"
        Me.cmb_fyear.Size = New System.Drawing.Size(200, 21)
        Me.cmb_fyear.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(26, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Fyear"
        '
        'lbl_main
        '
        Me.lbl_main.Depth_3D = 2.0!
        Me.lbl_main.Fill3D = True
        Me.lbl_main.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.ForestGreen
        Me.lbl_main.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.lbl_main.Label3DColor = System.Drawing.Color.DimGray
        Me.lbl_main.LabelBackColor = System.Drawing.SystemColors.Control
        Me.lbl_main.LabelForeColor1 = System.Drawing.Color.White
        Me.lbl_main.LabelForeColor2 = System.Drawing.Color.Black
        Me.lbl_main.Location = New System.Drawing.Point(59, 0)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Shadow_Alignment = WebControl.WebLabel3D.ShadowAlign.ShadowBottomRight
        Me.lbl_main.Size = New System.Drawing.Size(184, 23)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "Select Fiexal to Delete"
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Close.Location = New System.Drawing.Point(217, 64)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(66, 24)
        Me.btn_Close.TabIndex = 5
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'frm_SelectdelFyear
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(298, 113)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_SelectdelFyear"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selection"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents lbl_main As WebControl.WebLabel3D
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_fyear As WebControl.WebCombo
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
End Class
