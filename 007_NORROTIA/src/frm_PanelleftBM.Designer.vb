<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_PanelleftBM
    Inherits WeifenLuo.WinFormsUI.DockContent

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
        Me.components = New System.ComponentModel.Container()
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chk_sign = New System.Windows.Forms.CheckBox()
        Me.rbn_PDF = New System.Windows.Forms.RadioButton()
        Me.rbn_word = New System.Windows.Forms.RadioButton()
        Me.btn_print = New System.Windows.Forms.Button()
        Me.lblstatus = New System.Windows.Forms.Label()
        Me.trv_temp = New System.Windows.Forms.TreeView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btn_prv = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.addsubResolution = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteResolutionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshResolutionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GradientPanel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel2
        '
        Me.GradientPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel2.Controls.Add(Me.Label2)
        Me.GradientPanel2.Controls.Add(Me.btn_save)
        Me.GradientPanel2.Controls.Add(Me.GroupBox1)
        Me.GradientPanel2.Controls.Add(Me.btn_print)
        Me.GradientPanel2.Controls.Add(Me.lblstatus)
        Me.GradientPanel2.Controls.Add(Me.trv_temp)
        Me.GradientPanel2.Controls.Add(Me.Label1)
        Me.GradientPanel2.Controls.Add(Me.Button1)
        Me.GradientPanel2.Controls.Add(Me.btn_prv)
        Me.GradientPanel2.CornerType = UIComponents.CornerType.rectangle
        Me.GradientPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel2.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel2.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel2.Name = "GradientPanel2"
        Me.GradientPanel2.Size = New System.Drawing.Size(403, 469)
        Me.GradientPanel2.TabIndex = 19
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(216, 434)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(63, 28)
        Me.btn_save.TabIndex = 27
        Me.btn_save.Text = "Save"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk_sign)
        Me.GroupBox1.Controls.Add(Me.rbn_PDF)
        Me.GroupBox1.Controls.Add(Me.rbn_word)
        Me.GroupBox1.Location = New System.Drawing.Point(221, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(160, 71)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Document Type"
        '
        'chk_sign
        '
        Me.chk_sign.AutoSize = True
        Me.chk_sign.Enabled = False
        Me.chk_sign.Location = New System.Drawing.Point(15, 45)
        Me.chk_sign.Name = "chk_sign"
        Me.chk_sign.Size = New System.Drawing.Size(72, 17)
        Me.chk_sign.TabIndex = 32
        Me.chk_sign.Text = "Signature"
        Me.chk_sign.UseVisualStyleBackColor = True
        '
        'rbn_PDF
        '
        Me.rbn_PDF.AutoSize = True
        Me.rbn_PDF.Location = New System.Drawing.Point(67, 22)
        Me.rbn_PDF.Name = "rbn_PDF"
        Me.rbn_PDF.Size = New System.Drawing.Size(45, 17)
        Me.rbn_PDF.TabIndex = 30
        Me.rbn_PDF.Text = "PDF"
        Me.rbn_PDF.UseVisualStyleBackColor = True
        '
        'rbn_word
        '
        Me.rbn_word.AutoSize = True
        Me.rbn_word.Checked = True
        Me.rbn_word.Location = New System.Drawing.Point(15, 22)
        Me.rbn_word.Name = "rbn_word"
        Me.rbn_word.Size = New System.Drawing.Size(49, 17)
        Me.rbn_word.TabIndex = 29
        Me.rbn_word.TabStop = True
        Me.rbn_word.Text = "Word"
        Me.rbn_word.UseVisualStyleBackColor = True
        '
        'btn_print
        '
        Me.btn_print.BackColor = System.Drawing.Color.Transparent
        Me.btn_print.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_print.Image = Global.NORROTIA.My.Resources.Resources.Report
        Me.btn_print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_print.Location = New System.Drawing.Point(22, 434)
        Me.btn_print.Name = "btn_print"
        Me.btn_print.Size = New System.Drawing.Size(108, 28)
        Me.btn_print.TabIndex = 22
        Me.btn_print.Text = "Save Preview"
        Me.btn_print.UseVisualStyleBackColor = False
        '
        'lblstatus
        '
        Me.lblstatus.AutoSize = True
        Me.lblstatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstatus.ForeColor = System.Drawing.Color.Maroon
        Me.lblstatus.Location = New System.Drawing.Point(2, 40)
        Me.lblstatus.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblstatus.Name = "lblstatus"
        Me.lblstatus.Size = New System.Drawing.Size(130, 17)
        Me.lblstatus.TabIndex = 20
        Me.lblstatus.Text = "Create Document:"
        Me.lblstatus.Visible = False
        '
        'trv_temp
        '
        Me.trv_temp.AllowDrop = True
        Me.trv_temp.Location = New System.Drawing.Point(2, 61)
        Me.trv_temp.Name = "trv_temp"
        Me.trv_temp.ShowNodeToolTips = True
        Me.trv_temp.ShowRootLines = False
        Me.trv_temp.Size = New System.Drawing.Size(398, 368)
        Me.trv_temp.TabIndex = 18
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(2, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(163, 17)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Board Meeting Outward"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(335, 434)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 28)
        Me.Button1.TabIndex = 28
        Me.Button1.Text = "Close "
        Me.Button1.UseVisualStyleBackColor = False
        '
        'btn_prv
        '
        Me.btn_prv.BackColor = System.Drawing.Color.Transparent
        Me.btn_prv.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_prv.Image = Global.NORROTIA.My.Resources.Resources.Report
        Me.btn_prv.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_prv.Location = New System.Drawing.Point(128, 434)
        Me.btn_prv.Name = "btn_prv"
        Me.btn_prv.Size = New System.Drawing.Size(83, 28)
        Me.btn_prv.TabIndex = 23
        Me.btn_prv.Text = "Generate"
        Me.btn_prv.UseVisualStyleBackColor = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.addsubResolution, Me.DeleteResolutionToolStripMenuItem, Me.RefreshResolutionToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(188, 70)
        '
        'addsubResolution
        '
        Me.addsubResolution.Image = Global.NORROTIA.My.Resources.Resources.add_file
        Me.addsubResolution.Name = "addsubResolution"
        Me.addsubResolution.Size = New System.Drawing.Size(187, 22)
        Me.addsubResolution.Text = "Add Resolution"
        Me.addsubResolution.Visible = False
        '
        'DeleteResolutionToolStripMenuItem
        '
        Me.DeleteResolutionToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.DeleteResolutionToolStripMenuItem.Name = "DeleteResolutionToolStripMenuItem"
        Me.DeleteResolutionToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.DeleteResolutionToolStripMenuItem.Text = "Delete Resolution"
        Me.DeleteResolutionToolStripMenuItem.Visible = False
        '
        'RefreshResolutionToolStripMenuItem
        '
        Me.RefreshResolutionToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.Import
        Me.RefreshResolutionToolStripMenuItem.Name = "RefreshResolutionToolStripMenuItem"
        Me.RefreshResolutionToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.RefreshResolutionToolStripMenuItem.Text = "Refresh Resolution"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(2, 40)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 17)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Create Document:"
        Me.Label2.Visible = False
        '
        'frm_PanelleftBM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(403, 469)
        Me.Controls.Add(Me.GradientPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.KeyPreview = True
        Me.Name = "frm_PanelleftBM"
        Me.ShowHint = WeifenLuo.WinFormsUI.DockState.DockLeft
        Me.GradientPanel2.ResumeLayout(False)
        Me.GradientPanel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btn_prv As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents trv_temp As System.Windows.Forms.TreeView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents addsubResolution As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteResolutionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblstatus As System.Windows.Forms.Label
    Friend WithEvents btn_print As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbn_PDF As System.Windows.Forms.RadioButton
    Friend WithEvents rbn_word As System.Windows.Forms.RadioButton
    Friend WithEvents chk_sign As System.Windows.Forms.CheckBox
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents RefreshResolutionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
