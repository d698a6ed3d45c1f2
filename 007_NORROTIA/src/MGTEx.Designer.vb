<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MGTEx
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If (Not (components) Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents lbl As System.Windows.Forms.Label
    Friend WithEvents cmb As WebControl.WebCombo
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim cbtp1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Me.lbl = New System.Windows.Forms.Label
        Me.cmb = New WebControl.WebCombo
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btn_Save = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl
        '
        Me.lbl.AutoSize = True
        Me.lbl.Location = New System.Drawing.Point(34, 65)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(97, 13)
        Me.lbl.TabIndex = 1
        Me.lbl.Text = "lbl"
        '
        'cmb
        '
        Me.cmb.BackColor = System.Drawing.Color.White
        cbtp1.BackColor = 0
        cbtp1.Centered = False
        cbtp1.DelayTime = 0
        cbtp1.ForeColor = 0
        cbtp1.Icon = WebControl.CBalloonToolTip.ttIconType.None
        cbtp1.PopupOnDemand = False
        cbtp1.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBaloon
        cbtp1.TipFont = Nothing
        cbtp1.TipText = Nothing
        cbtp1.Title = Nothing
        cbtp1.VisibleTime = 0
        Me.cmb.BaloonToolTip = cbtp1
        Me.cmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb.EnterColor = System.Drawing.Color.Lavender
        Me.cmb.EnterForeColor = System.Drawing.Color.Black
        Me.cmb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb.ForeColor = System.Drawing.Color.Black
        Me.cmb.FormattingEnabled = True
        Me.cmb.LeaveColor = System.Drawing.Color.White
        Me.cmb.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb.Location = New System.Drawing.Point(142, 61)
        Me.cmb.Name = "cmb"
        Me.cmb.Size = New System.Drawing.Size(266, 20)
        Me.cmb.TabIndex = 6
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(437, 23)
        Me.Panel1.TabIndex = 8
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox1.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.PictureBox1.Location = New System.Drawing.Point(414, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(23, 23)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(8, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = ""
        '
        'btn_Save
        '
        Me.btn_Save.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Save.Location = New System.Drawing.Point(3, 2)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(102, 27)
        Me.btn_Save.TabIndex = 9
        Me.btn_Save.Text = "Save and close"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'MGTEx
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 209)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.lbl)
        Me.Controls.Add(Me.cmb)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MGTEx"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MGTEx"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
