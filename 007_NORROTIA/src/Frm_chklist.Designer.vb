<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_chklist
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
        Me.chk_1 = New System.Windows.Forms.CheckBox
        Me.Chk_2 = New System.Windows.Forms.CheckBox
        Me.Chk_3 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn_print = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chk_1
        '
        Me.chk_1.AutoSize = True
        Me.chk_1.Location = New System.Drawing.Point(12, 12)
        Me.chk_1.Name = "chk_1"
        Me.chk_1.Size = New System.Drawing.Size(74, 16)
        Me.chk_1.TabIndex = 0
        Me.chk_1.Text = "Czech List"
        Me.chk_1.UseVisualStyleBackColor = True
        '
        'Chk_2
        '
        Me.Chk_2.AutoSize = True
        Me.Chk_2.Location = New System.Drawing.Point(12, 41)
        Me.Chk_2.Name = "Chk_2"
        Me.Chk_2.Size = New System.Drawing.Size(80, 16)
        Me.Chk_2.TabIndex = 1
        Me.Chk_2.Text = "AppAuditor"
        Me.Chk_2.UseVisualStyleBackColor = True
        '
        'Chk_3
        '
        Me.Chk_3.AutoSize = True
        Me.Chk_3.Location = New System.Drawing.Point(12, 69)
        Me.Chk_3.Name = "Chk_3"
        Me.Chk_3.Size = New System.Drawing.Size(85, 16)
        Me.Chk_3.TabIndex = 2
        Me.Chk_3.Text = "Accountant"
        Me.Chk_3.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Chk_3)
        Me.GroupBox1.Controls.Add(Me.chk_1)
        Me.GroupBox1.Controls.Add(Me.Chk_2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(186, 134)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'btn_print
        '
        Me.btn_print.BackColor = System.Drawing.Color.Transparent
        Me.btn_print.Font = New System.Drawing.Font("Book Antiqua", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_print.Image = Global.NORROTIA.My.Resources.Resources.Report
        Me.btn_print.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_print.Location = New System.Drawing.Point(68, 160)
        Me.btn_print.Name = "btn_print"
        Me.btn_print.Size = New System.Drawing.Size(79, 23)
        Me.btn_print.TabIndex = 4
        Me.btn_print.Text = "Print"
        Me.btn_print.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Book Antiqua", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_Close.Location = New System.Drawing.Point(160, 161)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(61, 23)
        Me.btn_Close.TabIndex = 5
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'Frm_chklist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(223, 187)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_print)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Frm_chklist"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chk_1 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_2 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_print As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button

End Class
