Imports UIComponents
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_RegNetAvailable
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
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.lbl_RedID = New System.Windows.Forms.Label
        Me.lbl_CDKey = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GradientPanel1.Controls.Add(Me.lbl_RedID)
        Me.GradientPanel1.Controls.Add(Me.lbl_CDKey)
        Me.GradientPanel1.Controls.Add(Me.Label1)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Bevel
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.[End] = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.WhiteSmoke
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(390, 75)
        Me.GradientPanel1.TabIndex = 1
        '
        'lbl_RedID
        '
        Me.lbl_RedID.AutoSize = True
        Me.lbl_RedID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_RedID.ForeColor = System.Drawing.Color.Black
        Me.lbl_RedID.Location = New System.Drawing.Point(107, 12)
        Me.lbl_RedID.Name = "lbl_RedID"
        Me.lbl_RedID.Size = New System.Drawing.Size(0, 24)
        Me.lbl_RedID.TabIndex = 78
        Me.lbl_RedID.Text = "Label13"
        '
        'lbl_CDKey
        '
        Me.lbl_CDKey.AutoSize = True
        Me.lbl_CDKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CDKey.ForeColor = System.Drawing.Color.Black
        Me.lbl_CDKey.Location = New System.Drawing.Point(107, 41)
        Me.lbl_CDKey.Name = "lbl_CDKey"
        Me.lbl_CDKey.Size = New System.Drawing.Size(0, 24)
        Me.lbl_CDKey.TabIndex = 79
        Me.lbl_CDKey.Text = "Label13"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(18, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Detail"
        '
        'frm_RegNetAvailable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(390, 75)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_RegNetAvailable"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Public WithEvents lbl_RedID As System.Windows.Forms.Label
    Public WithEvents lbl_CDKey As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
