<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_FormMBP1_NewOrUpdate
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
        Me.WebButton2 = New WebControl.WebButton()
        Me.WebButton1 = New WebControl.WebButton()
        Me.lvw_FormMBP1_2_Data = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.DirID = New System.Windows.Forms.ColumnHeader()
        Me.ID = New System.Windows.Forms.ColumnHeader()
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.btn_update = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.bkw_loaddata = New System.ComponentModel.BackgroundWorker()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'WebButton2
        '
        Me.WebButton2.cuteColor1 = System.Drawing.Color.LightGray
        Me.WebButton2.cuteColor2 = System.Drawing.Color.DarkGray
        Me.WebButton2.cuteFont = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.WebButton2.cuteTransParent1 = 200
        Me.WebButton2.cuteTransParent2 = 255
        Me.WebButton2.Image = My.Resources.ImageResourceOCIS.close
        Me.WebButton2.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.WebButton2.Location = New System.Drawing.Point(4, 470)
        Me.WebButton2.Name = "WebButton2"
        Me.WebButton2.Size = New System.Drawing.Size(54, 58)
        Me.WebButton2.TabIndex = 308
        Me.WebButton2.Text = "Close"
        Me.WebButton2.UseVisualStyleBackColor = True
        '
        'WebButton1
        '
        Me.WebButton1.cuteColor1 = System.Drawing.Color.LightGray
        Me.WebButton1.cuteColor2 = System.Drawing.Color.DarkGray
        Me.WebButton1.cuteFont = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.WebButton1.cuteTransParent1 = 200
        Me.WebButton1.cuteTransParent2 = 255
        Me.WebButton1.Image = My.Resources.ImageResourceOCIS.NewDoc
        Me.WebButton1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.WebButton1.Location = New System.Drawing.Point(64, 470)
        Me.WebButton1.Name = "WebButton1"
        Me.WebButton1.Size = New System.Drawing.Size(54, 58)
        Me.WebButton1.TabIndex = 310
        Me.WebButton1.Text = "New"
        Me.WebButton1.UseVisualStyleBackColor = True
        '
        'lvw_FormMBP1_2_Data
        '
        Me.lvw_FormMBP1_2_Data.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader4, Me.DirID, Me.ID})
        Me.lvw_FormMBP1_2_Data.FullRowSelect = True
        Me.lvw_FormMBP1_2_Data.Location = New System.Drawing.Point(3, 55)
        Me.lvw_FormMBP1_2_Data.MultiSelect = False
        Me.lvw_FormMBP1_2_Data.Name = "lvw_FormMBP1_2_Data"
        Me.lvw_FormMBP1_2_Data.Size = New System.Drawing.Size(791, 401)
        Me.lvw_FormMBP1_2_Data.TabIndex = 307
        Me.lvw_FormMBP1_2_Data.UseCompatibleStateImageBehavior = False
        Me.lvw_FormMBP1_2_Data.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Tên"
        Me.ColumnHeader2.Width = 508
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Mẹ"
        Me.ColumnHeader4.Width = 1
        '
        'DirID
        '
        Me.DirID.Text = ""
        Me.DirID.Width = 1
        '
        'ID
        '
        Me.ID.Text = ""
        Me.ID.Width = 100
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.btn_update)
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.lvw_FormMBP1_2_Data)
        Me.GradientPanel1.Controls.Add(Me.WebButton2)
        Me.GradientPanel1.Controls.Add(Me.WebButton1)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.All
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(800, 532)
        Me.GradientPanel1.TabIndex = 313
        '
        'btn_update
        '
        Me.btn_update.Image = My.Resources.ImageResourceOCIS.EditDoc
        Me.btn_update.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_update.Location = New System.Drawing.Point(124, 470)
        Me.btn_update.Name = "btn_update"
        Me.btn_update.Size = New System.Drawing.Size(54, 58)
        Me.btn_update.TabIndex = 313
        Me.btn_update.Text = "Chi Tiết"
        Me.btn_update.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(4, 3)
        Me.Label2.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(184, 15)
        Me.Label2.TabIndex = 311
        Me.Label2.Text = "DANH SÁCH BÁO CÁO"
        '
        'bkw_loaddata
        '
        Me.bkw_loaddata.WorkerSupportsCancellation = True
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Nhóm"
        Me.ColumnHeader1.Width = 756
        '
        'frm_FormMBP1_NewOrUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 532)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_FormMBP1_NewOrUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "I. DANH SÁCH BÁO CÁO KẾT QUẢ KINH DOANH"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvw_FormMBP1_2_Data As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents WebButton1 As WebControl.WebButton
    Friend WithEvents WebButton2 As WebControl.WebButton
    Friend WithEvents ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_update As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DirID As System.Windows.Forms.ColumnHeader
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
End Class
