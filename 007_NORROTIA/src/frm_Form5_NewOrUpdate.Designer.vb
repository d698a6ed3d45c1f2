<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Form5_NewOrUpdate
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
        Me.WebButton2 = New WebControl.WebButton
        Me.WebButton1 = New WebControl.WebButton
        Me.lvw_Form5_2_Data = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ID = New System.Windows.Forms.ColumnHeader
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btn_update = New System.Windows.Forms.Button
        Me.bkw_loaddata = New System.ComponentModel.BackgroundWorker
        Me.Label4 = New System.Windows.Forms.Label
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'WebButton2
        '
        Me.WebButton2.cuteColor1 = System.Drawing.Color.LightGray
        Me.WebButton2.cuteColor2 = System.Drawing.Color.DarkGray
        Me.WebButton2.cuteFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.WebButton2.cuteTransParent1 = 100
        Me.WebButton2.cuteTransParent2 = 50
        Me.WebButton2.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.WebButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.WebButton2.Location = New System.Drawing.Point(446, 295)
        Me.WebButton2.Name = "WebButton2"
        Me.WebButton2.Size = New System.Drawing.Size(186, 26)
        Me.WebButton2.TabIndex = 114
        Me.WebButton2.Text = "إغلاق"
        Me.WebButton2.UseVisualStyleBackColor = True
        '
        'WebButton1
        '
        Me.WebButton1.cuteColor1 = System.Drawing.Color.LightGray
        Me.WebButton1.cuteColor2 = System.Drawing.Color.DarkGray
        Me.WebButton1.cuteFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.WebButton1.cuteTransParent1 = 100
        Me.WebButton1.cuteTransParent2 = 50
        Me.WebButton1.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.WebButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.WebButton1.Location = New System.Drawing.Point(644, 295)
        Me.WebButton1.Name = "WebButton1"
        Me.WebButton1.Size = New System.Drawing.Size(165, 26)
        Me.WebButton1.TabIndex = 113
        Me.WebButton1.Text = "جديد"
        Me.WebButton1.UseVisualStyleBackColor = True
        '
        'lvw_Form5_2_Data
        '
        Me.lvw_Form5_2_Data.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ID})
        Me.lvw_Form5_2_Data.FullRowSelect = True
        Me.lvw_Form5_2_Data.Location = New System.Drawing.Point(476, 44)
        Me.lvw_Form5_2_Data.MultiSelect = False
        Me.lvw_Form5_2_Data.Name = "lvw_Form5_2_Data"
        Me.lvw_Form5_2_Data.Size = New System.Drawing.Size(322, 230)
        Me.lvw_Form5_2_Data.TabIndex = 112
        Me.lvw_Form5_2_Data.UseCompatibleStateImageBehavior = False
        Me.lvw_Form5_2_Data.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "العام المالي"
        Me.ColumnHeader1.Width = 236
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "الهيكل راس المال"
        Me.ColumnHeader2.Width = 148
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "نوع التقرير"
        Me.ColumnHeader3.Width = 155
        '
        'ID
        '
        Me.ID.Text = "عرض البيانات"
        Me.ID.Width = 63
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.Label4)
        Me.GradientPanel1.Controls.Add(Me.Label1)
        Me.GradientPanel1.Controls.Add(Me.Label3)
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.btn_update)
        Me.GradientPanel1.Controls.Add(Me.WebButton2)
        Me.GradientPanel1.Controls.Add(Me.lvw_Form5_2_Data)
        Me.GradientPanel1.Controls.Add(Me.WebButton1)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.AllCorners
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(815, 338)
        Me.GradientPanel1.TabIndex = 116
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(184, 14)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 15)
        Me.Label1.TabIndex = 123
        Me.Label1.Text = "بيان التوزيعات الأولية "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(343, 13)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 15)
        Me.Label3.TabIndex = 122
        Me.Label3.Text = "مكونات التوزيعات"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(744, 14)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 15)
        Me.Label2.TabIndex = 121
        Me.Label2.Text = "الهيكل راس المال "
        '
        'btn_update
        '
        Me.btn_update.Image = Global.NORROTIA.My.Resources.Resources.EditDoc
        Me.btn_update.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_update.Location = New System.Drawing.Point(677, 37)
        Me.btn_update.Name = "btn_update"
        Me.btn_update.Size = New System.Drawing.Size(133, 29)
        Me.btn_update.TabIndex = 120
        Me.btn_update.Text = "تعديل"
        Me.btn_update.UseVisualStyleBackColor = True
        '
        'bkw_loaddata
        '
        Me.bkw_loaddata.WorkerSupportsCancellation = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(567, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 13)
        Me.Label4.TabIndex = 124
        Me.Label4.Tag = ""
        Me.Label4.Text = "الهيكل راس المال :"
        '
        'frm_Form5_NewOrUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(815, 338)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frm_Form5_NewOrUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvw_Form5_2_Data As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents WebButton1 As WebControl.WebButton
    Friend WithEvents WebButton2 As WebControl.WebButton
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents btn_update As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
