<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_PopUp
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblOpenBrasatiaSite = New System.Windows.Forms.Label
        Me.lblClickHere = New System.Windows.Forms.Label
        Me.lblOpenGstIndia = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = Global.NORROTIA.My.Resources.Cross
        Me.PictureBox1.Location = New System.Drawing.Point(946, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'lblOpenBrasatiaSite
        '
        Me.lblOpenBrasatiaSite.BackColor = System.Drawing.Color.Transparent
        Me.lblOpenBrasatiaSite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOpenBrasatiaSite.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenBrasatiaSite.Location = New System.Drawing.Point(106, 57)
        Me.lblOpenBrasatiaSite.Name = "lblOpenBrasatiaSite"
        Me.lblOpenBrasatiaSite.Size = New System.Drawing.Size(156, 25)
        Me.lblOpenBrasatiaSite.TabIndex = 1
        '
        'lblClickHere
        '
        Me.lblClickHere.BackColor = System.Drawing.Color.Transparent
        Me.lblClickHere.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblClickHere.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClickHere.Location = New System.Drawing.Point(106, 171)
        Me.lblClickHere.Name = "lblClickHere"
        Me.lblClickHere.Size = New System.Drawing.Size(119, 25)
        Me.lblClickHere.TabIndex = 2
        '
        'lblOpenGstIndia
        '
        Me.lblOpenGstIndia.BackColor = System.Drawing.Color.Transparent
        Me.lblOpenGstIndia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOpenGstIndia.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenGstIndia.Location = New System.Drawing.Point(105, 114)
        Me.lblOpenGstIndia.Name = "lblOpenGstIndia"
        Me.lblOpenGstIndia.Size = New System.Drawing.Size(140, 25)
        Me.lblOpenGstIndia.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(554, 171)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 25)
        Me.Label1.TabIndex = 4
        '
        'frm_PopUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.BackgroundImage = Global.NORROTIA.My.Resources.final_popup
        Me.ClientSize = New System.Drawing.Size(970, 225)
        Me.ControlBox = True
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblOpenGstIndia)
        Me.Controls.Add(Me.lblClickHere)
        Me.Controls.Add(Me.lblOpenBrasatiaSite)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(970, 225)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(950, 225)
        Me.Name = "frm_PopUp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblOpenBrasatiaSite As System.Windows.Forms.Label
    Friend WithEvents lblClickHere As System.Windows.Forms.Label
    Friend WithEvents lblOpenGstIndia As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
