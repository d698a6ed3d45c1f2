<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Update_ADT1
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
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.Label7 = New System.Windows.Forms.Label
        Me.btn_update = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.lvw_Form2_Data = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ID = New System.Windows.Forms.ColumnHeader
        Me.btn_Close = New WebControl.WebButton
        Me.btn_New = New WebControl.WebButton
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.Label7)
        Me.GradientPanel1.Controls.Add(Me.btn_update)
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.lvw_Form2_Data)
        Me.GradientPanel1.Controls.Add(Me.btn_Close)
        Me.GradientPanel1.Controls.Add(Me.btn_New)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Sharp
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(763, 426)
        Me.GradientPanel1.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(8, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(734, 20)
        Me.Label7.TabIndex = 29
        Me.Label7.Tag = ""
        Me.Label7.Text = "ประกาศคณะกรรมการกำกับหลักทรัพย์และตลาดหลักทรัพย์ เรื่อง การเปิดเผยข้อมูลธุรกรรม" & _
            "ที่เกี่ยวข้องกัน"
        '
        'btn_update
        '
        Me.btn_update.Image = Global.NORROTIA.My.Resources.Resources.EditDoc
        Me.btn_update.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_update.Location = New System.Drawing.Point(597, 43)
        Me.btn_update.Name = "btn_update"
        Me.btn_update.Size = New System.Drawing.Size(151, 21)
        Me.btn_update.TabIndex = 49
        Me.btn_update.Text = "แก้ไข"
        Me.btn_update.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(3, 44)
        Me.Label2.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 18)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "ข้อมูลงวดการบันทึก"
        '
        'lvw_Form2_Data
        '
        Me.lvw_Form2_Data.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ID})
        Me.lvw_Form2_Data.FullRowSelect = True
        Me.lvw_Form2_Data.Location = New System.Drawing.Point(2, 67)
        Me.lvw_Form2_Data.MultiSelect = False
        Me.lvw_Form2_Data.Name = "lvw_Form2_Data"
        Me.lvw_Form2_Data.Size = New System.Drawing.Size(746, 350)
        Me.lvw_Form2_Data.TabIndex = 1
        Me.lvw_Form2_Data.UseCompatibleStateImageBehavior = False
        Me.lvw_Form2_Data.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ชื่องวดบัญชี"
        Me.ColumnHeader2.Width = 668
        '
        'ID
        '
        Me.ID.Width = 0
        '
        'btn_Close
        '
        Me.btn_Close.cuteColor1 = System.Drawing.Color.LightGray
        Me.btn_Close.cuteColor2 = System.Drawing.Color.DarkGray
        Me.btn_Close.cuteFont = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular)
        Me.btn_Close.cuteTransParent1 = 100
        Me.btn_Close.cuteTransParent2 = 100
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Close.Location = New System.Drawing.Point(664, 18)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(84, 20)
        Me.btn_Close.TabIndex = 48
        Me.btn_Close.Text = "ปิดหน้าต่าง"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_New
        '
        Me.btn_New.cuteColor1 = System.Drawing.Color.LightGray
        Me.btn_New.cuteColor2 = System.Drawing.Color.DarkGray
        Me.btn_New.cuteFont = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular)
        Me.btn_New.cuteTransParent1 = 100
        Me.btn_New.cuteTransParent2 = 100
        Me.btn_New.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.btn_New.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_New.Location = New System.Drawing.Point(457, 43)
        Me.btn_New.Name = "btn_New"
        Me.btn_New.Size = New System.Drawing.Size(136, 22)
        Me.btn_New.TabIndex = 50
        Me.btn_New.Text = "งวดบัญชีใหม่"
        Me.btn_New.UseVisualStyleBackColor = True
        '
        'BackgroundWorker1
        '
        '
        'Form_Update_ADT1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(763, 426)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "Form_Update_ADT1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form_Update_ADT1"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btn_update As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lvw_Form2_Data As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_Close As WebControl.WebButton
    Friend WithEvents btn_New As WebControl.WebButton
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
End Class
