<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_FinParameterNew
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_FinParameterNew))
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.btn_next = New System.Windows.Forms.Button
        Me.btn_pvs = New System.Windows.Forms.Button
        Me.btn_NView = New System.Windows.Forms.Button
        Me.lbl_detail = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rb_No = New System.Windows.Forms.RadioButton
        Me.rb_yes = New System.Windows.Forms.RadioButton
        Me.Label137 = New System.Windows.Forms.Label
        Me.lblwhr_operating_lease_finan_yesno = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.btn_export = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.btn_save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.xls = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
        Me.GradientPanel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.xls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.btn_next)
        Me.GradientPanel1.Controls.Add(Me.btn_pvs)
        Me.GradientPanel1.Controls.Add(Me.btn_NView)
        Me.GradientPanel1.Controls.Add(Me.lbl_detail)
        Me.GradientPanel1.Controls.Add(Me.Button1)
        Me.GradientPanel1.Controls.Add(Me.GroupBox4)
        Me.GradientPanel1.Controls.Add(Me.Label137)
        Me.GradientPanel1.Controls.Add(Me.lblwhr_operating_lease_finan_yesno)
        Me.GradientPanel1.Controls.Add(Me.Label85)
        Me.GradientPanel1.Controls.Add(Me.btn_export)
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.btn_save)
        Me.GradientPanel1.Controls.Add(Me.btn_Close)
        Me.GradientPanel1.Controls.Add(Me.GroupBox1)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Rectangle
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(1020, 552)
        Me.GradientPanel1.TabIndex = 4
        '
        'btn_next
        '
        Me.btn_next.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_next.Image = Global.NORROTIA.My.Resources.Resources.right
        Me.btn_next.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_next.Location = New System.Drawing.Point(832, 525)
        Me.btn_next.Name = "btn_next"
        Me.btn_next.Size = New System.Drawing.Size(103, 24)
        Me.btn_next.TabIndex = 57
        Me.btn_next.Text = "Back to top "
        Me.btn_next.UseVisualStyleBackColor = True
        '
        'btn_pvs
        '
        Me.btn_pvs.BackColor = System.Drawing.Color.Transparent
        Me.btn_pvs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_pvs.Image = Global.NORROTIA.My.Resources.Resources.Import
        Me.btn_pvs.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_pvs.Location = New System.Drawing.Point(299, 24)
        Me.btn_pvs.Name = "btn_pvs"
        Me.btn_pvs.Size = New System.Drawing.Size(101, 24)
        Me.btn_pvs.TabIndex = 3
        Me.btn_pvs.Text = "Previous Year"
        Me.btn_pvs.UseVisualStyleBackColor = True
        Me.btn_pvs.Visible = False
        '
        'btn_NView
        '
        Me.btn_NView.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NView.Location = New System.Drawing.Point(0, 0)
        Me.btn_NView.Name = "btn_NView"
        Me.btn_NView.Size = New System.Drawing.Size(0, 0)
        Me.btn_NView.TabIndex = 3
        Me.btn_NView.Text = "Add Data"
        Me.btn_NView.UseVisualStyleBackColor = True
        '
        'lbl_detail
        '
        Me.lbl_detail.AutoSize = True
        Me.lbl_detail.Location = New System.Drawing.Point(529, 10)
        Me.lbl_detail.Name = "lbl_detail"
        Me.lbl_detail.Size = New System.Drawing.Size(83, 13)
        Me.lbl_detail.TabIndex = 16
        Me.lbl_detail.Text = "(*)Your Choice"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(925, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 24)
        Me.Button1.TabIndex = 54
        Me.Button1.Text = "View All"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rb_No)
        Me.GroupBox4.Controls.Add(Me.rb_yes)
        Me.GroupBox4.Location = New System.Drawing.Point(616, 5)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(156, 24)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Tag = "operating lease or finance lease_C1"
        '
        'rb_No
        '
        Me.rb_No.AutoSize = True
        Me.rb_No.Checked = True
        Me.rb_No.Location = New System.Drawing.Point(87, 6)
        Me.rb_No.Name = "rb_No"
        Me.rb_No.Size = New System.Drawing.Size(41, 17)
        Me.rb_No.TabIndex = 1
        Me.rb_No.TabStop = True
        Me.rb_No.Text = "No"
        Me.rb_No.UseVisualStyleBackColor = True
        '
        'rb_yes
        '
        Me.rb_yes.AutoSize = True
        Me.rb_yes.Location = New System.Drawing.Point(3, 6)
        Me.rb_yes.Name = "rb_yes"
        Me.rb_yes.Size = New System.Drawing.Size(43, 17)
        Me.rb_yes.TabIndex = 0
        Me.rb_yes.Text = "Yes"
        Me.rb_yes.UseVisualStyleBackColor = True
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.ForeColor = System.Drawing.Color.Red
        Me.Label137.Location = New System.Drawing.Point(408, 11)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(111, 13)
        Me.Label137.TabIndex = 59
        Me.Label137.Text = "Detail of Description (*)"
        '
        'lblwhr_operating_lease_finan_yesno
        '
        Me.lblwhr_operating_lease_finan_yesno.AutoSize = True
        Me.lblwhr_operating_lease_finan_yesno.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblwhr_operating_lease_finan_yesno.Location = New System.Drawing.Point(492, 4)
        Me.lblwhr_operating_lease_finan_yesno.Name = "lblwhr_operating_lease_finan_yesno"
        Me.lblwhr_operating_lease_finan_yesno.Size = New System.Drawing.Size(108, 25)
        Me.lblwhr_operating_lease_finan_yesno.TabIndex = 2
        Me.lblwhr_operating_lease_finan_yesno.Tag = "whr_operating_lease_finan_yesno_C1"
        Me.lblwhr_operating_lease_finan_yesno.Text = "whr operating lease or finance lease?"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Green
        Me.Label85.Location = New System.Drawing.Point(108, 533)
        Me.Label85.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(173, 15)
        Me.Label85.TabIndex = 53
        Me.Label85.Text = "(*)Financial data filled mandatory."
        '
        'btn_export
        '
        Me.btn_export.BackColor = System.Drawing.Color.Transparent
        Me.btn_export.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_export.Image = Global.NORROTIA.My.Resources.Resources.xls1
        Me.btn_export.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_export.Location = New System.Drawing.Point(29, 529)
        Me.btn_export.Name = "btn_export"
        Me.btn_export.Size = New System.Drawing.Size(96, 24)
        Me.btn_export.TabIndex = 58
        Me.btn_export.Text = "Import file"
        Me.btn_export.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(15, 13)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 13)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "ISIN / CIK Financial File"
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_save.Location = New System.Drawing.Point(640, 525)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(93, 24)
        Me.btn_save.TabIndex = 41
        Me.btn_save.Text = "Final update"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Close.Location = New System.Drawing.Point(739, 525)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(72, 24)
        Me.btn_Close.TabIndex = 42
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.xls)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 41)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1000, 478)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        '
        'xls
        '
        Me.xls.AllowDrop = True
        Me.xls.DataSource = Nothing
        Me.xls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xls.Enabled = True
        Me.xls.Location = New System.Drawing.Point(3, 16)
        Me.xls.Name = "xls"
        Me.xls.OcxState = CType(resources.GetObject("xls.OcxState"), System.Windows.Forms.AxHost.State)
        Me.xls.Size = New System.Drawing.Size(994, 459)
        Me.xls.TabIndex = 0
        '
        'frm_FinParameterNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 552)
        Me.Controls.Add(Me.GradientPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_FinParameterNew"
        Me.Text = "FINANCIAL PARAMETERS (*)"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.xls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents btn_export As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents xls As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents lblwhr_operating_lease_finan_yesno As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_No As System.Windows.Forms.RadioButton
    Friend WithEvents rb_yes As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lbl_detail As System.Windows.Forms.Label
    Friend WithEvents btn_NView As System.Windows.Forms.Button
    Friend WithEvents btn_pvs As System.Windows.Forms.Button
    Friend WithEvents btn_next As System.Windows.Forms.Button
End Class
