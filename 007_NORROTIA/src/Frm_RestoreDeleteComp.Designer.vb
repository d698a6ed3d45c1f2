<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_RestoreDeleteComp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.GroupBox2 = New System.Windows.Forms.GroupBox()
		Me.lvw_filetorestore = New System.Windows.Forms.ListView()
		Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
		Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
		Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
		Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
		Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.lvw_list = New System.Windows.Forms.ListView()
		Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
		Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
		Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
		Me.lbl_main = New WebControl.WebLabel3D()
		Me.GradientPanel1 = New UIComponents.GradientPanel()
		Me.GroupBox4 = New System.Windows.Forms.GroupBox()
		Me.list_vieewRestore = New System.Windows.Forms.ListView()
		Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
		Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
		Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
		Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
		Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
		Me.GroupBox3 = New System.Windows.Forms.GroupBox()
		Me.lstview = New System.Windows.Forms.ListView()
		Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
		Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
		Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
		Me.Btn_Close = New System.Windows.Forms.Button()
		Me.btn_DeleteComp = New System.Windows.Forms.Button()
		Me.WebLabel3D1 = New WebControl.WebLabel3D()
		Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
		Me.GroupBox2.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.GradientPanel1.SuspendLayout()
		Me.GroupBox4.SuspendLayout()
		Me.GroupBox3.SuspendLayout()
		Me.SuspendLayout()
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.lvw_filetorestore)
		Me.GroupBox2.Location = New System.Drawing.Point(12, 50)
		Me.GroupBox2.Name = "vhu"
		Me.GroupBox2.Size = New System.Drawing.Size(370, 440)
		Me.GroupBox2.TabIndex = 1
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "uid"
		'
		'lvw_filetorestore
		'
		Me.lvw_filetorestore.CheckBoxes = True
		Me.lvw_filetorestore.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader9, Me.ColumnHeader10})
		Me.lvw_filetorestore.GridLines = True
		Me.lvw_filetorestore.Location = New System.Drawing.Point(6, 19)
		Me.lvw_filetorestore.Name = "vhv"
		Me.lvw_filetorestore.Size = New System.Drawing.Size(358, 415)
		Me.lvw_filetorestore.TabIndex = 0
		Me.lvw_filetorestore.UseCompatibleStateImageBehavior = False
		Me.lvw_filetorestore.View = System.Windows.Forms.View.Details
		'
		'ColumnHeader4
		'
		Me.ColumnHeader4.Text = "###"
		Me.ColumnHeader4.Width = 40
		'
		'ColumnHeader5
		'
		Me.ColumnHeader5.DisplayIndex = 1
		Me.ColumnHeader5.Text = "id"
		Me.ColumnHeader5.Width = 80
		'
		'ColumnHeader6
		'
		Me.ColumnHeader6.DisplayIndex = 2
		Me.ColumnHeader6.Text = "description"
		Me.ColumnHeader6.Width = 200
		'
		'ColumnHeader9
		'
		Me.ColumnHeader9.Text = "Name"
		Me.ColumnHeader9.Width = 100
		'
		'ColumnHeader10
		'
		Me.ColumnHeader10.Text = "Surname"
		Me.ColumnHeader10.Width = 100
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.lvw_list)
		Me.GroupBox1.Location = New System.Drawing.Point(400, 50)
		Me.GroupBox1.Name = "vib"
		Me.GroupBox1.Size = New System.Drawing.Size(372, 440)
		Me.GroupBox1.TabIndex = 2
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Companies To Restore"
		'
		'lvw_list
		'
		Me.lvw_list.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
		Me.lvw_list.GridLines = True
		Me.lvw_list.Location = New System.Drawing.Point(6, 19)
		Me.lvw_list.Name = "vic"
		Me.lvw_list.Size = New System.Drawing.Size(360, 415)
		Me.lvw_list.TabIndex = 0
		Me.lvw_list.UseCompatibleStateImageBehavior = False
		Me.lvw_list.View = System.Windows.Forms.View.Details
		'
		'ColumnHeader1
		'
		Me.ColumnHeader1.Text = "###"
		Me.ColumnHeader1.Width = 40
		'
		'ColumnHeader2
		'
		Me.ColumnHeader2.Text = "id"
		Me.ColumnHeader2.Width = 80
		'
		'ColumnHeader3
		'
		Me.ColumnHeader3.Text = "description"
		Me.ColumnHeader3.Width = 200
		'
		'lbl_main
		'
		Me.lbl_main.Depth_3D = 3
		Me.lbl_main.Fill3D = False
		Me.lbl_main.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_main.ForeColor = System.Drawing.Color.ForestGreen
		Me.lbl_main.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.lbl_main.Label3DColor = System.Drawing.Color.DimGray
		Me.lbl_main.LabelBackColor = System.Drawing.SystemColors.Control
		Me.lbl_main.LabelForeColor1 = System.Drawing.Color.White
		Me.lbl_main.LabelForeColor2 = System.Drawing.Color.Black
		Me.lbl_main.Location = New System.Drawing.Point(12, 9)
		Me.lbl_main.Name = "vig"
		Me.lbl_main.Shadow_Alignment = CType(1, WebControl.WebLabel3D.ShadowAlign)
		Me.lbl_main.Size = New System.Drawing.Size(760, 35)
		Me.lbl_main.TabIndex = 3
		Me.lbl_main.Text = "uid"
		'
		'GradientPanel1
		'
		Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
		Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
		Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.GradientPanel1.Controls.Add(Me.GroupBox4)
		Me.GradientPanel1.Controls.Add(Me.GroupBox3)
		Me.GradientPanel1.Controls.Add(Me.Btn_Close)
		Me.GradientPanel1.Controls.Add(Me.btn_DeleteComp)
		Me.GradientPanel1.Controls.Add(Me.WebLabel3D1)
		Me.GradientPanel1.CornerType = UIComponents.CornerType.at_Bottom_Rounding
		Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
		Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
		Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
		Me.GradientPanel1.Name = "vih"
		Me.GradientPanel1.Size = New System.Drawing.Size(784, 562)
		Me.GradientPanel1.TabIndex = 4
		'
		'GroupBox4
		'
		Me.GroupBox4.Controls.Add(Me.list_vieewRestore)
		Me.GroupBox4.Location = New System.Drawing.Point(12, 50)
		Me.GroupBox4.Name = "viv"
		Me.GroupBox4.Size = New System.Drawing.Size(370, 440)
		Me.GroupBox4.TabIndex = 0
		Me.GroupBox4.TabStop = False
		Me.GroupBox4.Text = "Companies To Delete"
		'
		'list_vieewRestore
		'
		Me.list_vieewRestore.CheckBoxes = True
		Me.list_vieewRestore.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16})
		Me.list_vieewRestore.GridLines = True
		Me.list_vieewRestore.Location = New System.Drawing.Point(6, 19)
		Me.list_vieewRestore.Name = "vip"
		Me.list_vieewRestore.Size = New System.Drawing.Size(358, 415)
		Me.list_vieewRestore.TabIndex = 0
		Me.list_vieewRestore.UseCompatibleStateImageBehavior = False
		Me.list_vieewRestore.View = System.Windows.Forms.View.Details
		'
		'ColumnHeader12
		'
		Me.ColumnHeader12.Text = "###"
		Me.ColumnHeader12.Width = 40
		'
		'ColumnHeader13
		'
		Me.ColumnHeader13.DisplayIndex = 1
		Me.ColumnHeader13.Text = "id"
		Me.ColumnHeader13.Width = 80
		'
		'ColumnHeader14
		'
		Me.ColumnHeader14.DisplayIndex = 2
		Me.ColumnHeader14.Text = "description"
		Me.ColumnHeader14.Width = 200
		'
		'ColumnHeader15
		'
		Me.ColumnHeader15.Text = "Name"
		Me.ColumnHeader15.Width = 100
		'
		'ColumnHeader16
		'
		Me.ColumnHeader16.Text = "Surname"
		Me.ColumnHeader16.Width = 100
		'
		'GroupBox3
		'
		Me.GroupBox3.Controls.Add(Me.lstview)
		Me.GroupBox3.Location = New System.Drawing.Point(400, 50)
		Me.GroupBox3.Name = "viw"
		Me.GroupBox3.Size = New System.Drawing.Size(372, 440)
		Me.GroupBox3.TabIndex = 1
		Me.GroupBox3.TabStop = False
		Me.GroupBox3.Text = "Companies To Register"
		'
		'lstview
		'
		Me.lstview.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader11})
		Me.lstview.GridLines = True
		Me.lstview.Location = New System.Drawing.Point(6, 19)
		Me.lstview.Name = "vil"
		Me.lstview.Size = New System.Drawing.Size(360, 415)
		Me.lstview.TabIndex = 0
		Me.lstview.UseCompatibleStateImageBehavior = False
		Me.lstview.View = System.Windows.Forms.View.Details
		'
		'ColumnHeader7
		'
		Me.ColumnHeader7.Text = "###"
		Me.ColumnHeader7.Width = 40
		'
		'ColumnHeader8
		'
		Me.ColumnHeader8.Text = "id"
		Me.ColumnHeader8.Width = 80
		'
		'ColumnHeader11
		'
		Me.ColumnHeader11.Text = "description"
		Me.ColumnHeader11.Width = 200
		'
		'Btn_Close
		'
		Me.Btn_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
		Me.Btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Btn_Close.Location = New System.Drawing.Point(672, 505)
		Me.Btn_Close.Name = "vii"
		Me.Btn_Close.Size = New System.Drawing.Size(100, 40)
		Me.Btn_Close.TabIndex = 3
		Me.Btn_Close.Text = "Close"
		Me.Btn_Close.UseVisualStyleBackColor = True
		'
		'btn_DeleteComp
		'
		Me.btn_DeleteComp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btn_DeleteComp.Image = Global.NORROTIA.My.Resources.Resources.Import
		Me.btn_DeleteComp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btn_DeleteComp.Location = New System.Drawing.Point(500, 505)
		Me.btn_DeleteComp.Name = "vij"
		Me.btn_DeleteComp.Size = New System.Drawing.Size(160, 40)
		Me.btn_DeleteComp.TabIndex = 2
		Me.btn_DeleteComp.Text = "Restore Company(s)"
		Me.btn_DeleteComp.UseVisualStyleBackColor = True
		'
		'WebLabel3D1
		'
		Me.WebLabel3D1.Depth_3D = 3
		Me.WebLabel3D1.Fill3D = False
		Me.WebLabel3D1.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WebLabel3D1.ForeColor = System.Drawing.Color.ForestGreen
		Me.WebLabel3D1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.WebLabel3D1.Label3DColor = System.Drawing.Color.DimGray
		Me.WebLabel3D1.LabelBackColor = System.Drawing.SystemColors.Control
		Me.WebLabel3D1.LabelForeColor1 = System.Drawing.Color.White
		Me.WebLabel3D1.LabelForeColor2 = System.Drawing.Color.Black
		Me.WebLabel3D1.Location = New System.Drawing.Point(12, 9)
		Me.WebLabel3D1.Name = "vik"
		Me.WebLabel3D1.Shadow_Alignment = CType(1, WebControl.WebLabel3D.ShadowAlign)
		Me.WebLabel3D1.Size = New System.Drawing.Size(760, 35)
		Me.WebLabel3D1.TabIndex = 4
		Me.WebLabel3D1.Text = "uid"
		'
		'BackgroundWorker1
		'
		'
		'Frm_RestoreDeleteComp
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(784, 562)
		Me.Controls.Add(Me.GradientPanel1)
		Me.Controls.Add(Me.GroupBox2)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.lbl_main)
		Me.KeyPreview = True
		Me.Name = "Frm_RestoreDeleteComp"
		Me.Text = "uid"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox1.ResumeLayout(False)
		Me.GradientPanel1.ResumeLayout(False)
		Me.GroupBox4.ResumeLayout(False)
		Me.GroupBox3.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents lvw_filetorestore As System.Windows.Forms.ListView
	Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents lvw_list As System.Windows.Forms.ListView
	Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
	Friend WithEvents lbl_main As WebControl.WebLabel3D
	Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
	Friend WithEvents Btn_Close As System.Windows.Forms.Button
	Friend WithEvents btn_DeleteComp As System.Windows.Forms.Button
	Friend WithEvents WebLabel3D1 As WebControl.WebLabel3D
	Friend WithEvents lstview As System.Windows.Forms.ListView
	Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
	Friend WithEvents list_vieewRestore As System.Windows.Forms.ListView
	Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
	Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
End Class
