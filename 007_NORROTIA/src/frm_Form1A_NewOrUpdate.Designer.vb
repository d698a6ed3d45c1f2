<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Form1A_NewOrUpdate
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
        Me.WebButton2 = New WebControl.WebButton()
        Me.WebButton1 = New WebControl.WebButton()
        Me.lvw_Form1A_2_Data = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ID_form1A = New System.Windows.Forms.ColumnHeader()
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.btn_update = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'WebButton2
        '
        Me.WebButton2.cuteColor1 = System.Drawing.Color.LightGray
        Me.WebButton2.cuteColor2 = System.Drawing.Color.DarkGray
        Me.WebButton2.cuteFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.WebButton2.cuteTransParent1 = 185
        Me.WebButton2.cuteTransParent2 = 50
        Me.WebButton2.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.WebButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WebButton2.Location = New System.Drawing.Point(216, 352)
        Me.WebButton2.Name = "WebButton2"
        Me.WebButton2.Size = New System.Drawing.Size(127, 36)
        Me.WebButton2.TabIndex = 1
        Me.WebButton2.Text = "خـــــــروج"
        Me.WebButton2.UseVisualStyleBackColor = True
        '
        'WebButton1
        '
        Me.WebButton1.cuteColor1 = System.Drawing.Color.LightGray
        Me.WebButton1.cuteColor2 = System.Drawing.Color.DarkGray
        Me.WebButton1.cuteFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.WebButton1.cuteTransParent1 = 185
        Me.WebButton1.cuteTransParent2 = 50
        Me.WebButton1.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.WebButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WebButton1.Location = New System.Drawing.Point(336, 352)
        Me.WebButton1.Name = "WebButton1"
        Me.WebButton1.Size = New System.Drawing.Size(143, 36)
        Me.WebButton1.TabIndex = 4
        Me.WebButton1.Text = "محضر جديد"
        Me.WebButton1.UseVisualStyleBackColor = True
        '
        'lvw_Form1A_2_Data
        '
        Me.lvw_Form1A_2_Data.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ID_form1A})
        Me.lvw_Form1A_2_Data.FullRowSelect = True
        Me.lvw_Form1A_2_Data.Location = New System.Drawing.Point(24, 35)
        Me.lvw_Form1A_2_Data.MultiSelect = False
        Me.lvw_Form1A_2_Data.Name = "lvw_Form1A_2_Data"
        Me.lvw_Form1A_2_Data.Size = New System.Drawing.Size(655, 298)
        Me.lvw_Form1A_2_Data.TabIndex = 0
        Me.lvw_Form1A_2_Data.UseCompatibleStateImageBehavior = False
        Me.lvw_Form1A_2_Data.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "المحكمة"
        Me.ColumnHeader1.Width = 247
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "رقم المحضر"
        Me.ColumnHeader2.Width = 135
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "تاريخ المحضر"
        Me.ColumnHeader3.Width = 208
        '
        'ID_form1A
        '
        Me.ID_form1A.Width = 0
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GradientPanel1.Controls.Add(Me.btn_update)
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.lvw_Form1A_2_Data)
        Me.GradientPanel1.Controls.Add(Me.WebButton2)
        Me.GradientPanel1.Controls.Add(Me.WebButton1)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Round
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(695, 397)
        Me.GradientPanel1.TabIndex = 7
        '
        'btn_update
        '
        Me.btn_update.Image = Global.NORROTIA.My.Resources.Resources.EditDoc
        Me.btn_update.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_update.Location = New System.Drawing.Point(23, 352)
        Me.btn_update.Name = "btn_update"
        Me.btn_update.Size = New System.Drawing.Size(177, 36)
        Me.btn_update.TabIndex = 7
        Me.btn_update.Text = "تعديل محضر"
        Me.btn_update.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(612, 10)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 25)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "محاضر الجلسات"
        '
        'frm_Form1A_NewOrUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(695, 397)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frm_Form1A_NewOrUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1A_newOrUpdate"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvw_Form1A_2_Data As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents WebButton1 As WebControl.WebButton
    Friend WithEvents WebButton2 As WebControl.WebButton
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_update As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ID_form1A As System.Windows.Forms.ColumnHeader
End Class
