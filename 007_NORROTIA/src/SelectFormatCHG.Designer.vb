<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectFormat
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rb_excel = New System.Windows.Forms.RadioButton
        Me.rb_Normal = New System.Windows.Forms.RadioButton
        Me.btn_OK = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rb_excel)
        Me.GroupBox1.Controls.Add(Me.rb_Normal)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(1, -1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(216, 58)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ESEF Essential Elements Taxonomy"
        '
        'rb_excel
        '
        Me.rb_excel.AutoSize = True
        Me.rb_excel.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rb_excel.Location = New System.Drawing.Point(6, 9)
        Me.rb_excel.Name = "rb_excel"
        Me.rb_excel.Size = New System.Drawing.Size(99, 18)
        Me.rb_excel.TabIndex = 0
        Me.rb_excel.Text = "Excel format"
        Me.rb_excel.UseVisualStyleBackColor = True
        '
        'rb_Normal
        '
        Me.rb_Normal.AutoSize = True
        Me.rb_Normal.Checked = True
        Me.rb_Normal.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rb_Normal.Location = New System.Drawing.Point(6, 31)
        Me.rb_Normal.Name = "rb_Normal"
        Me.rb_Normal.Size = New System.Drawing.Size(99, 18)
        Me.rb_Normal.TabIndex = 1
        Me.rb_Normal.TabStop = True
        Me.rb_Normal.Text = "Normal format"
        Me.rb_Normal.UseVisualStyleBackColor = True
        '
        'btn_OK
        '
        Me.btn_OK.BackColor = System.Drawing.Color.Transparent
        Me.btn_OK.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btn_OK.Image = Global.NORROTIA.My.Resources.Resources._Select
        Me.btn_OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_OK.Location = New System.Drawing.Point(67, 68)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(84, 39)
        Me.btn_OK.TabIndex = 2
        Me.btn_OK.Text = "Apply"
        Me.btn_OK.UseVisualStyleBackColor = False
        '
        'SelectFormatCHG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(222, 112)
        Me.Controls.Add(Me.btn_OK)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SelectFormatCHG"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Set Format"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_excel As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Normal As System.Windows.Forms.RadioButton
    Friend WithEvents btn_OK As System.Windows.Forms.Button
End Class
