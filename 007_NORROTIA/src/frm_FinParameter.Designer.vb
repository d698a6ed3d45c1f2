<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_FinParameter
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_FinParameter))
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.btn_NView = New System.Windows.Forms.Button()
        Me.lbl_detail = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rb_No = New System.Windows.Forms.RadioButton()
        Me.rb_yes = New System.Windows.Forms.RadioButton()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.lblwhr_operating_lease_finan_yesno = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.btn_export = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.AxSpreadsheet1 = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.GradientPanel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.AxSpreadsheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.None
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
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Square
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(1010, 750)
        Me.GradientPanel1.TabIndex = 0
        '
        'btn_NView
        '
        Me.btn_NView.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NView.Location = New System.Drawing.Point(765, 434)
        Me.btn_NView.Name = "btn_NView"
        Me.btn_NView.Size = New System.Drawing.Size(110, 24)
        Me.btn_NView.TabIndex = 56
        Me.btn_NView.Text = "Data Export"
        Me.btn_NView.UseVisualStyleBackColor = True
        '
        'lbl_detail
        '
        Me.lbl_detail.AutoSize = True
        Me.lbl_detail.Location = New System.Drawing.Point(24, 9)
        Me.lbl_detail.Name = "lbl_detail"
        Me.lbl_detail.Size = New System.Drawing.Size(97, 13)
        Me.lbl_detail.TabIndex = 54
        Me.lbl_detail.Text = "Financial Parameter"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(118, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(83, 31)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Description"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rb_No)
        Me.GroupBox4.Controls.Add(Me.rb_yes)
        Me.GroupBox4.Location = New System.Drawing.Point(172, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(171, 48)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Tag = "whr_operating_lease_finan_yesno"
        '
        'rb_No
        '
        Me.rb_No.AutoSize = True
        Me.rb_No.Checked = True
        Me.rb_No.Location = New System.Drawing.Point(83, 16)
        Me.rb_No.Name = "rb_No"
        Me.rb_No.Size = New System.Drawing.Size(39, 17)
        Me.rb_No.TabIndex = 4
        Me.rb_No.TabStop = True
        Me.rb_No.Text = "No"
        Me.rb_No.UseVisualStyleBackColor = True
        '
        'rb_yes
        '
        Me.rb_yes.AutoSize = True
        Me.rb_yes.Location = New System.Drawing.Point(16, 16)
        Me.rb_yes.Name = "rb_yes"
        Me.rb_yes.Size = New System.Drawing.Size(43, 17)
        Me.rb_yes.TabIndex = 3
        Me.rb_yes.Text = "Yes"
        Me.rb_yes.UseVisualStyleBackColor = True
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.ForeColor = System.Drawing.Color.Red
        Me.Label137.Location = New System.Drawing.Point(169, -10)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(37, 13)
        Me.Label137.TabIndex = 2
        Me.Label137.Text = "Value "
        '
        'lblwhr_operating_lease_finan_yesno
        '
        Me.lblwhr_operating_lease_finan_yesno.AutoSize = True
        Me.lblwhr_operating_lease_finan_yesno.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblwhr_operating_lease_finan_yesno.Location = New System.Drawing.Point(9, 14)
        Me.lblwhr_operating_lease_finan_yesno.Name = "lblwhr_operating_lease_finan_yesno"
        Me.lblwhr_operating_lease_finan_yesno.Size = New System.Drawing.Size(149, 13)
        Me.lblwhr_operating_lease_finan_yesno.TabIndex = 1
        Me.lblwhr_operating_lease_finan_yesno.Tag = "whr_operating_lease_finan_yesno"
        Me.lblwhr_operating_lease_finan_yesno.Text = "Operating Lease Finance ?"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Green
        Me.Label85.Location = New System.Drawing.Point(369, -10)
        Me.Label85.Margin = New System.Windows.Forms.Padding(3, 5, 3, 6)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(165, 36)
        Me.Label85.TabIndex = 0
        Me.Label85.Text = "Disclosure"
        '
        'btn_export
        '
        Me.btn_export.BackColor = System.Drawing.Color.Transparent
        Me.btn_export.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_export.Image = Global.NORROTIA.My.Resources.Resources.xls1
        Me.btn_export.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_export.Location = New System.Drawing.Point(680, 3)
        Me.btn_export.Name = "btn_export"
        Me.btn_export.Size = New System.Drawing.Size(77, 41)
        Me.btn_export.TabIndex = 47
        Me.btn_export.Text = "Excel"
        Me.btn_export.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(19, 14)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 5, 3, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 26)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Value"
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(562, 3)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(49, 40)
        Me.btn_save.TabIndex = 46
        Me.btn_save.Text = "Save"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(617, 3)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(51, 41)
        Me.btn_Close.TabIndex = 45
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.AxSpreadsheet1)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 53)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(983, 375)
        Me.GroupBox1.TabIndex = 34
        Me.GroupBox1.TabStop = False
        '
        'AxSpreadsheet1
        '
        Me.AxSpreadsheet1.AllowDrop = True
        Me.AxSpreadsheet1.DataSource = Nothing
        Me.AxSpreadsheet1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxSpreadsheet1.Enabled = True
        Me.AxSpreadsheet1.Location = New System.Drawing.Point(3, 16)
        Me.AxSpreadsheet1.Name = "AxSpreadsheet1"
        Me.AxSpreadsheet1.OcxState = CType(resources.GetObject("AxSpreadsheet1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxSpreadsheet1.Size = New System.Drawing.Size(977, 356)
        Me.AxSpreadsheet1.TabIndex = 17
        '
        'frm_FinParameter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 750)
        Me.Controls.Add(Me.GradientPanel1)
        Me.Name = "frm_FinParameter"
        Me.Text = "frm_FinParameter"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.AxSpreadsheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents btn_export As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents AxSpreadsheet1 As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents lblwhr_operating_lease_finan_yesno As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_No As System.Windows.Forms.RadioButton
    Friend WithEvents rb_yes As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lbl_detail As System.Windows.Forms.Label
    Friend WithEvents btn_NView As System.Windows.Forms.Button
End Class
