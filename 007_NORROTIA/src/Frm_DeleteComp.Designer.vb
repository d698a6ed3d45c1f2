<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_DeleteComp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lvw_list = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.btn_DeleteComp = New System.Windows.Forms.Button()
        Me.lbl_main = New WebControl.WebLabel3D()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.GradientPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.GroupBox1)
        Me.GradientPanel1.Controls.Add(Me.Btn_Close)
        Me.GradientPanel1.Controls.Add(Me.btn_DeleteComp)
        Me.GradientPanel1.Controls.Add(Me.lbl_main)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Rounded
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = ""
        Me.GradientPanel1.Size = New System.Drawing.Size(584, 412)
        Me.GradientPanel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lvw_list)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 50)
        Me.GroupBox1.Name = ""
        Me.GroupBox1.Size = New System.Drawing.Size(560, 310)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = ""
        '
        'lvw_list
        '
        Me.lvw_list.CheckBoxes = True
        Me.lvw_list.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvw_list.GridLines = True
        Me.lvw_list.Location = New System.Drawing.Point(6, 19)
        Me.lvw_list.Name = ""
        Me.lvw_list.Size = New System.Drawing.Size(548, 285)
        Me.lvw_list.TabIndex = 0
        Me.lvw_list.UseCompatibleStateImageBehavior = False
        Me.lvw_list.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ""
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = ""
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = ""
        Me.ColumnHeader3.Width = 300
        '
        'Btn_Close
        '
        Me.Btn_Close.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Close.Image = My.Resources.close
        Me.Btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Close.Location = New System.Drawing.Point(482, 370)
        Me.Btn_Close.Name = ""
        Me.Btn_Close.Size = New System.Drawing.Size(90, 30)
        Me.Btn_Close.TabIndex = 3
        Me.Btn_Close.Text = ""
        Me.Btn_Close.UseVisualStyleBackColor = True
        '
        'btn_DeleteComp
        '
        Me.btn_DeleteComp.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_DeleteComp.Image = My.Resources.delete
        Me.btn_DeleteComp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_DeleteComp.Location = New System.Drawing.Point(380, 370)
        Me.btn_DeleteComp.Name = ""
        Me.btn_DeleteComp.Size = New System.Drawing.Size(90, 30)
        Me.btn_DeleteComp.TabIndex = 2
        Me.btn_DeleteComp.Text = ""
        Me.btn_DeleteComp.UseVisualStyleBackColor = True
        '
        'lbl_main
        '
        Me.lbl_main.Depth_3D = 2
        Me.lbl_main.Fill3D = True
        Me.lbl_main.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.ForestGreen
        Me.lbl_main.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.lbl_main.Label3DColor = System.Drawing.Color.DimGray
        Me.lbl_main.LabelBackColor = System.Drawing.SystemColors.Control
        Me.lbl_main.LabelForeColor1 = System.Drawing.Color.White
        Me.lbl_main.LabelForeColor2 = System.Drawing.Color.Black
        Me.lbl_main.Location = New System.Drawing.Point(12, 9)
        Me.lbl_main.Name = ""
        Me.lbl_main.Shadow_Alignment = WebControl.WebLabel3D.ShadowAlign.BottomRight
        Me.lbl_main.Size = New System.Drawing.Size(560, 35)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = ""
        '
        'Frm_DeleteComp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 412)
        Me.Controls.Add(Me.GradientPanel1)
        Me.KeyPreview = True
        Me.Name = ""
        Me.Text = ""
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GradientPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lvw_list As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_DeleteComp As System.Windows.Forms.Button
    Friend WithEvents lbl_main As WebControl.WebLabel3D
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
End Class
