<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_AddFootNote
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
        Me.components = New System.ComponentModel.Container()
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.txt_FootNote = New System.Windows.Forms.TextBox()
        Me.FormRegionExtenderProvider1 = New UIComponents.FormRegionExtenderProvider(Me.components)
        Me.FormCaption1 = New UIComponents.FormCaption()
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.btn_Close)
        Me.GradientPanel1.Controls.Add(Me.btn_Save)
        Me.GradientPanel1.Controls.Add(Me.txt_FootNote)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.RoundedTop
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(345, 257)
        Me.GradientPanel1.TabIndex = 1
        '
        'btn_Close
        '
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Close.Location = New System.Drawing.Point(193, 221)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(57, 25)
        Me.btn_Close.TabIndex = 7
        Me.btn_Close.Text = "ปิด"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_Save
        '
        Me.btn_Save.BackColor = System.Drawing.Color.Transparent
        Me.btn_Save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Save.Location = New System.Drawing.Point(91, 221)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(74, 25)
        Me.btn_Save.TabIndex = 6
        Me.btn_Save.Text = "บันทึก"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'txt_FootNote
        '
        Me.txt_FootNote.Location = New System.Drawing.Point(15, 50)
        Me.txt_FootNote.Multiline = True
        Me.txt_FootNote.Name = "txt_FootNote"
        Me.txt_FootNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_FootNote.Size = New System.Drawing.Size(318, 152)
        Me.txt_FootNote.TabIndex = 2
        '
        'FormRegionExtenderProvider1
        '
        Me.FormRegionExtenderProvider1.Form = Me
        Me.FormRegionExtenderProvider1.ShowFormAsRegion = True
        '
        'FormCaption1
        '
        Me.FormCaption1.BackColor = System.Drawing.SystemColors.Control
        Me.FormCaption1.ControlBox = True
        Me.FormCaption1.Location = New System.Drawing.Point(0, 0)
        Me.FormCaption1.MaximizeBox = True
        Me.FormCaption1.MinimizeBox = True
        Me.FormCaption1.Name = "FormCaption1"
        Me.FormCaption1.Size = New System.Drawing.Size(347, 25)
        Me.FormCaption1.TabIndex = 3
        '
        'frm_AddFootNote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(347, 259)
        Me.Controls.Add(Me.FormCaption1)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_AddFootNote"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ประกาศเตือนล่วงหน้า"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.AppConfig = New WebControl.WebTextBox()
        Me.Controls.Add(Me.AppConfig)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents FormRegionExtenderProvider1 As UIComponents.FormRegionExtenderProvider
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Public WithEvents txt_FootNote As System.Windows.Forms.TextBox
    Friend WithEvents FormCaption1 As UIComponents.FormCaption
    Friend WithEvents AppConfig As WebControl.WebTextBox
End Class
