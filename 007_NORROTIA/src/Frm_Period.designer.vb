<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Period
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.dt_finyearPeriodFRom = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl_finyearPeriodTo = New System.Windows.Forms.Label()
        Me.lbl_finyearPeriodFRom = New System.Windows.Forms.Label()
        Me.dt_finyearPeriodTo = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_Save
        '
        Me.btn_Save.BackColor = System.Drawing.Color.Transparent
        Me.btn_Save.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Save.Location = New System.Drawing.Point(213, 102)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 31)
        Me.btn_Save.TabIndex = 8
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'dt_finyearPeriodFRom
        '
        Me.dt_finyearPeriodFRom.Checked = False
        Me.dt_finyearPeriodFRom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_finyearPeriodFRom.Location = New System.Drawing.Point(192, 40)
        Me.dt_finyearPeriodFRom.Name = "dt_finyearPeriodFRom"
        Me.dt_finyearPeriodFRom.ShowCheckBox = True
        Me.dt_finyearPeriodFRom.Size = New System.Drawing.Size(87, 20)
        Me.dt_finyearPeriodFRom.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Bookman Old Style", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(9, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 15)
        Me.Label6.TabIndex = 15
        Me.Label6.Tag = ""
        Me.Label6.Text = "Current year"
        '
        'lbl_finyearPeriodTo
        '
        Me.lbl_finyearPeriodTo.AutoSize = True
        Me.lbl_finyearPeriodTo.Font = New System.Drawing.Font("Bookman Old Style", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_finyearPeriodTo.ForeColor = System.Drawing.Color.Black
        Me.lbl_finyearPeriodTo.Location = New System.Drawing.Point(16, 72)
        Me.lbl_finyearPeriodTo.Name = "lbl_finyearPeriodTo"
        Me.lbl_finyearPeriodTo.Size = New System.Drawing.Size(81, 15)
        Me.lbl_finyearPeriodTo.TabIndex = 17
        Me.lbl_finyearPeriodTo.Tag = ""
        Me.lbl_finyearPeriodTo.Text = "Previous year"
        '
        'lbl_finyearPeriodFRom
        '
        Me.lbl_finyearPeriodFRom.AutoSize = True
        Me.lbl_finyearPeriodFRom.Font = New System.Drawing.Font("Bookman Old Style", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_finyearPeriodFRom.ForeColor = System.Drawing.Color.Black
        Me.lbl_finyearPeriodFRom.Location = New System.Drawing.Point(8, 10)
        Me.lbl_finyearPeriodFRom.Name = "lbl_finyearPeriodFRom"
        Me.lbl_finyearPeriodFRom.Size = New System.Drawing.Size(140, 15)
        Me.lbl_finyearPeriodFRom.TabIndex = 16
        Me.lbl_finyearPeriodFRom.Tag = "ElementName=""CommencementDateOfCurrentPreviousFinancialYear"""
        Me.lbl_finyearPeriodFRom.Text = "Property & Casualty"
        '
        'dt_finyearPeriodTo
        '
        Me.dt_finyearPeriodTo.Checked = False
        Me.dt_finyearPeriodTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_finyearPeriodTo.Location = New System.Drawing.Point(192, 72)
        Me.dt_finyearPeriodTo.Name = "dt_finyearPeriodTo"
        Me.dt_finyearPeriodTo.ShowCheckBox = True
        Me.dt_finyearPeriodTo.Size = New System.Drawing.Size(87, 20)
        Me.dt_finyearPeriodTo.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.dt_finyearPeriodTo)
        Me.GroupBox1.Controls.Add(Me.lbl_finyearPeriodTo)
        Me.GroupBox1.Controls.Add(Me.lbl_finyearPeriodFRom)
        Me.GroupBox1.Controls.Add(Me.dt_finyearPeriodFRom)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(292, 99)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        '
        'Frm_Period
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(304, 138)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_Save)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Period"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Period"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents dt_finyearPeriodFRom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_finyearPeriodTo As System.Windows.Forms.Label
    Friend WithEvents lbl_finyearPeriodFRom As System.Windows.Forms.Label
    Friend WithEvents dt_finyearPeriodTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
