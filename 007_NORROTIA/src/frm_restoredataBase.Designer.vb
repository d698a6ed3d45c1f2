<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_restoredataBase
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
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chk_all = New System.Windows.Forms.CheckBox()
        Me.lvw_filetorestore = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txt_path = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lvw_list = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lbl_main = New WebControl.WebLabel3D()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.btn_brows = New System.Windows.Forms.Button()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.btn_Backup = New System.Windows.Forms.Button()
        Me.GradientPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GradientPanel1.Controls.Add(Me.GroupBox2)
        Me.GradientPanel1.Controls.Add(Me.GroupBox1)
        Me.GradientPanel1.Controls.Add(Me.Btn_Close)
        Me.GradientPanel1.Controls.Add(Me.btn_Backup)
        Me.GradientPanel1.Controls.Add(Me.lbl_main)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Rectangle
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(681, 389)
        Me.GradientPanel1.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chk_all)
        Me.GroupBox2.Controls.Add(Me.lvw_filetorestore)
        Me.GroupBox2.Controls.Add(Me.txt_path)
        Me.GroupBox2.Controls.Add(Me.btn_brows)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(660, 152)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Data Source Location"
        '
        'chk_all
        '
        Me.chk_all.AutoSize = True
        Me.chk_all.Location = New System.Drawing.Point(627, 33)
        Me.chk_all.Name = "chk_all"
        Me.chk_all.Size = New System.Drawing.Size(15, 14)
        Me.chk_all.TabIndex = 9
        Me.chk_all.Text = " "
        Me.chk_all.UseVisualStyleBackColor = True
        '
        'lvw_filetorestore
        '
        Me.lvw_filetorestore.CheckBoxes = True
        Me.lvw_filetorestore.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.lvw_filetorestore.GridLines = True
        Me.lvw_filetorestore.Location = New System.Drawing.Point(9, 62)
        Me.lvw_filetorestore.Name = "lvw_filetorestore"
        Me.lvw_filetorestore.Size = New System.Drawing.Size(633, 85)
        Me.lvw_filetorestore.TabIndex = 8
        Me.lvw_filetorestore.UseCompatibleStateImageBehavior = False
        Me.lvw_filetorestore.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "ID"
        Me.ColumnHeader4.Width = 0
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.DisplayIndex = 4
        Me.ColumnHeader5.Text = "Display Name"
        Me.ColumnHeader5.Width = 475
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.DisplayIndex = 1
        Me.ColumnHeader6.Text = "Company Name"
        Me.ColumnHeader6.Width = 139
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Login Name"
        Me.ColumnHeader9.Width = 104
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Login Password"
        Me.ColumnHeader10.Width = 98
        '
        'txt_path
        '
        Me.txt_path.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_path.Location = New System.Drawing.Point(8, 29)
        Me.txt_path.Name = "txt_path"
        Me.txt_path.Size = New System.Drawing.Size(549, 22)
        Me.txt_path.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(154, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Select back up Folder Path :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lvw_list)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 157)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(660, 149)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Assessee List"
        '
        'lvw_list
        '
        Me.lvw_list.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvw_list.GridLines = True
        Me.lvw_list.Location = New System.Drawing.Point(8, 18)
        Me.lvw_list.Name = "lvw_list"
        Me.lvw_list.Size = New System.Drawing.Size(645, 124)
        Me.lvw_list.TabIndex = 2
        Me.lvw_list.UseCompatibleStateImageBehavior = False
        Me.lvw_list.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ID"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Display Name"
        Me.ColumnHeader2.Width = 139
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Company Name"
        Me.ColumnHeader3.Width = 475
        '
        'lbl_main
        '
        Me.lbl_main.Depth_3D = 6
        Me.lbl_main.Fill3D = True
        Me.lbl_main.Font = New System.Drawing.Font("Papyrus", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.ForestGreen
        Me.lbl_main.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lbl_main.Label3DColor = System.Drawing.Color.DimGray
        Me.lbl_main.LabelBackColor = System.Drawing.SystemColors.Control
        Me.lbl_main.LabelForeColor1 = System.Drawing.Color.White
        Me.lbl_main.LabelForeColor2 = System.Drawing.Color.Black
        Me.lbl_main.Location = New System.Drawing.Point(8, 5)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Shadow_Alignment = WebControl.WebLabel3D.ShadowAlign.TopLeft
        Me.lbl_main.Size = New System.Drawing.Size(0, 0)
        Me.lbl_main.TabIndex = 1
        Me.lbl_main.Text = "Data Source Location"
        '
        'BackgroundWorker1
        '
        '
        'btn_brows
        '
        Me.btn_brows.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_brows.Image = Global.NORROTIA.My.Resources.Resources.file_explore
        Me.btn_brows.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_brows.Location = New System.Drawing.Point(563, 27)
        Me.btn_brows.Name = "btn_brows"
        Me.btn_brows.Size = New System.Drawing.Size(87, 24)
        Me.btn_brows.TabIndex = 7
        Me.btn_brows.Text = "Browse "
        Me.btn_brows.UseVisualStyleBackColor = True
        '
        'Btn_Close
        '
        Me.Btn_Close.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.Btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Close.Location = New System.Drawing.Point(493, 318)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(173, 35)
        Me.Btn_Close.TabIndex = 11
        Me.Btn_Close.Text = "Close"
        Me.Btn_Close.UseVisualStyleBackColor = True
        '
        'btn_Backup
        '
        Me.btn_Backup.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Backup.Image = Global.NORROTIA.My.Resources.Resources.Database
        Me.btn_Backup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Backup.Location = New System.Drawing.Point(317, 318)
        Me.btn_Backup.Name = "btn_Backup"
        Me.btn_Backup.Size = New System.Drawing.Size(170, 35)
        Me.btn_Backup.TabIndex = 10
        Me.btn_Backup.Text = "Restore "
        Me.btn_Backup.UseVisualStyleBackColor = True
        '
        'frm_restoredataBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(681, 389)
        Me.Controls.Add(Me.GradientPanel1)
        Me.KeyPreview = True
        Me.Name = "frm_restoredataBase"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Restore Database"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GradientPanel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ResumeLayout(False)

End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Backup As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_brows As System.Windows.Forms.Button
    Friend WithEvents txt_path As System.Windows.Forms.TextBox
    Friend WithEvents lbl_main As WebControl.WebLabel3D
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents lvw_filetorestore As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvw_list As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_all As System.Windows.Forms.CheckBox
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
End Class
