<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_RegNetAvailable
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
        Me.BackgroundPanel = New UIComponents.GradientPanel()
        Me.lbl_RedID = New System.Windows.Forms.Label()
        Me.lbl_CDKey = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.BackgroundPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BackgroundPanel
        '
        Me.BackgroundPanel.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundPanel.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.BackgroundPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackgroundPanel.Controls.Add(Me.lbl_RedID)
        Me.BackgroundPanel.Controls.Add(Me.lbl_CDKey)
        Me.BackgroundPanel.Controls.Add(Me.StatusLabel)
        Me.BackgroundPanel.CornerType = UIComponents.CornerType.Angular
        Me.BackgroundPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BackgroundPanel.Gradient.End = System.Drawing.Color.White
        Me.BackgroundPanel.Gradient.Start = System.Drawing.Color.WhiteSmoke
        Me.BackgroundPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BackgroundPanel.Location = New System.Drawing.Point(0, 0)
        Me.BackgroundPanel.Name = "GradientPanel1"
        Me.BackgroundPanel.Size = New System.Drawing.Size(400, 112)
        Me.BackgroundPanel.TabIndex = 0
        '
        'lbl_RedID
        '
        Me.lbl_RedID.AutoSize = True
        Me.lbl_RedID.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_RedID.ForeColor = System.Drawing.Color.Black
        Me.lbl_RedID.Location = New System.Drawing.Point(240, 40)
        Me.lbl_RedID.Name = "lbl_RedID"
        Me.lbl_RedID.Size = New System.Drawing.Size(134, 16)
        Me.lbl_RedID.TabIndex = 4
        Me.lbl_RedID.Text = "..."
        '
        'lbl_CDKey
        '
        Me.lbl_CDKey.AutoSize = True
        Me.lbl_CDKey.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CDKey.ForeColor = System.Drawing.Color.Black
        Me.lbl_CDKey.Location = New System.Drawing.Point(240, 16)
        Me.lbl_CDKey.Name = "lbl_CDKey"
        Me.lbl_CDKey.Size = New System.Drawing.Size(134, 16)
        Me.lbl_CDKey.TabIndex = 3
        Me.lbl_CDKey.Text = "..."
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.Black
        Me.StatusLabel.Location = New System.Drawing.Point(304, 8)
        Me.StatusLabel.Name = "Label1"
        Me.StatusLabel.Size = New System.Drawing.Size(70, 16)
        Me.StatusLabel.TabIndex = 10
        Me.StatusLabel.Text = "  لا تملك"
        '
        'frm_RegNetAvailable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 112)
        Me.Controls.Add(Me.BackgroundPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_RegNetAvailable"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.BackgroundPanel.ResumeLayout(False)
        Me.BackgroundPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BackgroundPanel As UIComponents.GradientPanel
    Public WithEvents lbl_RedID As System.Windows.Forms.Label
    Public WithEvents lbl_CDKey As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
End Class
