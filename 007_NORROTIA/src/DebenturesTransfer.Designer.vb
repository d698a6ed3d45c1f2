<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DebenturesTransfer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DebenturesTransfer))
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.btn_delMember = New System.Windows.Forms.Button()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_detailsbeing = New System.Windows.Forms.Label()
        Me.lbl_SepareteSheets = New System.Windows.Forms.Label()
        Me.lbl_priviusAGM = New System.Windows.Forms.Label()
        Me.dtp_perAGM = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rb_dettailsbeingNotAP = New System.Windows.Forms.RadioButton()
        Me.rb_dettailsbeingYES = New System.Windows.Forms.RadioButton()
        Me.rb_dettailsbeingNO = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rb_SeparateYES = New System.Windows.Forms.RadioButton()
        Me.rb_SeparateNO = New System.Windows.Forms.RadioButton()
        Me.btn_exportexobj = New System.Windows.Forms.Button()
        Me.btn_next = New System.Windows.Forms.Button()
        Me.btn_Previousfrm = New System.Windows.Forms.Button()
        Me.AxSpreadsheet1 = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.AxSpreadsheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label10.Location = New System.Drawing.Point(3, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(173, 19)
        Me.Label10.TabIndex = 164
        Me.Label10.Tag = ""
        Me.Label10.Text = "Debentures Transfer"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.AxSpreadsheet1)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 95)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1181, 627)
        Me.GroupBox3.TabIndex = 169
        Me.GroupBox3.TabStop = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'btn_delMember
        '
        Me.btn_delMember.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_delMember.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_delMember.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.btn_delMember.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_delMember.Location = New System.Drawing.Point(1091, 7)
        Me.btn_delMember.Name = "btn_delMember"
        Me.btn_delMember.Size = New System.Drawing.Size(30, 45)
        Me.btn_delMember.TabIndex = 170
        Me.btn_delMember.Text = "Delete"
        Me.btn_delMember.UseVisualStyleBackColor = True
        '
        'btn_save
        '
        Me.btn_save.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(1141, 7)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(34, 45)
        Me.btn_save.TabIndex = 171
        Me.btn_save.Text = "Save"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(1181, 7)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(31, 45)
        Me.btn_Close.TabIndex = 173
        Me.btn_Close.Text = "&Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(210, 266)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 14)
        Me.Label2.TabIndex = 215
        Me.Label2.Text = "Details Of :"
        '
        'lbl_detailsbeing
        '
        Me.lbl_detailsbeing.AutoSize = True
        Me.lbl_detailsbeing.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_detailsbeing.ForeColor = System.Drawing.Color.Black
        Me.lbl_detailsbeing.Location = New System.Drawing.Point(287, 284)
        Me.lbl_detailsbeing.Name = "lbl_detailsbeing"
        Me.lbl_detailsbeing.Size = New System.Drawing.Size(123, 14)
        Me.lbl_detailsbeing.TabIndex = 214
        Me.lbl_detailsbeing.Tag = "detailsbeing"
        Me.lbl_detailsbeing.Text = "Details For The Financial Year"
        '
        'lbl_SepareteSheets
        '
        Me.lbl_SepareteSheets.AutoSize = True
        Me.lbl_SepareteSheets.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_SepareteSheets.ForeColor = System.Drawing.Color.Black
        Me.lbl_SepareteSheets.Location = New System.Drawing.Point(7, 344)
        Me.lbl_SepareteSheets.Name = "lbl_SepareteSheets"
        Me.lbl_SepareteSheets.Size = New System.Drawing.Size(167, 14)
        Me.lbl_SepareteSheets.TabIndex = 224
        Me.lbl_SepareteSheets.Tag = "SepareteSheets"
        Me.lbl_SepareteSheets.Text = "Will separate sheets be filled?"
        '
        'lbl_priviusAGM
        '
        Me.lbl_priviusAGM.AutoSize = True
        Me.lbl_priviusAGM.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_priviusAGM.ForeColor = System.Drawing.Color.Black
        Me.lbl_priviusAGM.Location = New System.Drawing.Point(7, 365)
        Me.lbl_priviusAGM.Name = "lbl_priviusAGM"
        Me.lbl_priviusAGM.Size = New System.Drawing.Size(124, 14)
        Me.lbl_priviusAGM.TabIndex = 225
        Me.lbl_priviusAGM.Tag = "priviusAGM"
        Me.lbl_priviusAGM.Text = "Date Of precedingAGM"
        '
        'dtp_perAGM
        '
        Me.dtp_perAGM.Checked = False
        Me.dtp_perAGM.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.dtp_perAGM.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_perAGM.Location = New System.Drawing.Point(139, 363)
        Me.dtp_perAGM.Name = "dtp_perAGM"
        Me.dtp_perAGM.ShowCheckBox = True
        Me.dtp_perAGM.Size = New System.Drawing.Size(114, 23)
        Me.dtp_perAGM.TabIndex = 223
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rb_dettailsbeingNotAP)
        Me.GroupBox2.Controls.Add(Me.rb_dettailsbeingYES)
        Me.GroupBox2.Controls.Add(Me.rb_dettailsbeingNO)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(140, 272)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(406, 69)
        Me.GroupBox2.TabIndex = 222
        Me.GroupBox2.TabStop = False
        '
        'rb_dettailsbeingNotAP
        '
        Me.rb_dettailsbeingNotAP.AutoSize = True
        Me.rb_dettailsbeingNotAP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rb_dettailsbeingNotAP.ForeColor = System.Drawing.Color.Black
        Me.rb_dettailsbeingNotAP.Location = New System.Drawing.Point(5, 50)
        Me.rb_dettailsbeingNotAP.Name = "rb_dettailsbeingNotAP"
        Me.rb_dettailsbeingNotAP.Size = New System.Drawing.Size(191, 18)
        Me.rb_dettailsbeingNotAP.TabIndex = 2
        Me.rb_dettailsbeingNotAP.Text = "Not Applicable, There is No Change"
        Me.rb_dettailsbeingNotAP.UseVisualStyleBackColor = True
        '
        'rb_dettailsbeingYES
        '
        Me.rb_dettailsbeingYES.AutoSize = True
        Me.rb_dettailsbeingYES.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rb_dettailsbeingYES.ForeColor = System.Drawing.Color.Black
        Me.rb_dettailsbeingYES.Location = New System.Drawing.Point(5, 10)
        Me.rb_dettailsbeingYES.Name = "rb_dettailsbeingYES"
        Me.rb_dettailsbeingYES.Size = New System.Drawing.Size(44, 18)
        Me.rb_dettailsbeingYES.TabIndex = 0
        Me.rb_dettailsbeingYES.Text = "Yes"
        Me.rb_dettailsbeingYES.UseVisualStyleBackColor = True
        '
        'rb_dettailsbeingNO
        '
        Me.rb_dettailsbeingNO.AutoSize = True
        Me.rb_dettailsbeingNO.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rb_dettailsbeingNO.ForeColor = System.Drawing.Color.Black
        Me.rb_dettailsbeingNO.Location = New System.Drawing.Point(5, 30)
        Me.rb_dettailsbeingNO.Name = "rb_dettailsbeingNO"
        Me.rb_dettailsbeingNO.Size = New System.Drawing.Size(41, 18)
        Me.rb_dettailsbeingNO.TabIndex = 1
        Me.rb_dettailsbeingNO.Text = "No"
        Me.rb_dettailsbeingNO.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rb_SeparateYES)
        Me.GroupBox1.Controls.Add(Me.rb_SeparateNO)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(175, 330)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(406, 29)
        Me.GroupBox1.TabIndex = 221
        Me.GroupBox1.TabStop = False
        '
        'rb_SeparateYES
        '
        Me.rb_SeparateYES.AutoSize = True
        Me.rb_SeparateYES.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rb_SeparateYES.ForeColor = System.Drawing.Color.Black
        Me.rb_SeparateYES.Location = New System.Drawing.Point(9, 10)
        Me.rb_SeparateYES.Name = "rb_SeparateYES"
        Me.rb_SeparateYES.Size = New System.Drawing.Size(44, 18)
        Me.rb_SeparateYES.TabIndex = 0
        Me.rb_SeparateYES.Text = "Yes"
        Me.rb_SeparateYES.UseVisualStyleBackColor = True
        '
        'rb_SeparateNO
        '
        Me.rb_SeparateNO.AutoSize = True
        Me.rb_SeparateNO.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rb_SeparateNO.ForeColor = System.Drawing.Color.Black
        Me.rb_SeparateNO.Location = New System.Drawing.Point(140, 10)
        Me.rb_SeparateNO.Name = "rb_SeparateNO"
        Me.rb_SeparateNO.Size = New System.Drawing.Size(41, 18)
        Me.rb_SeparateNO.TabIndex = 1
        Me.rb_SeparateNO.Text = "No"
        Me.rb_SeparateNO.UseVisualStyleBackColor = True
        '
        'btn_exportexobj
        '
        Me.btn_exportexobj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_exportexobj.BackColor = System.Drawing.Color.Transparent
        Me.btn_exportexobj.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_exportexobj.Image = Global.NORROTIA.My.Resources.Resources.xls1
        Me.btn_exportexobj.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_exportexobj.Location = New System.Drawing.Point(787, 7)
        Me.btn_exportexobj.Name = "btn_exportexobj"
        Me.btn_exportexobj.Size = New System.Drawing.Size(157, 45)
        Me.btn_exportexobj.TabIndex = 226
        Me.btn_exportexobj.Text = "Export Excel Objects"
        Me.btn_exportexobj.UseVisualStyleBackColor = True
        '
        'btn_next
        '
        Me.btn_next.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_next.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_next.Image = Global.NORROTIA.My.Resources.Resources.right
        Me.btn_next.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_next.Location = New System.Drawing.Point(593, 7)
        Me.btn_next.Name = "btn_next"
        Me.btn_next.Size = New System.Drawing.Size(73, 45)
        Me.btn_next.TabIndex = 228
        Me.btn_next.Text = "Next"
        Me.btn_next.UseVisualStyleBackColor = True
        '
        'btn_Previousfrm
        '
        Me.btn_Previousfrm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_Previousfrm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Previousfrm.Image = Global.NORROTIA.My.Resources.Resources.left
        Me.btn_Previousfrm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Previousfrm.Location = New System.Drawing.Point(500, 7)
        Me.btn_Previousfrm.Name = "btn_Previousfrm"
        Me.btn_Previousfrm.Size = New System.Drawing.Size(87, 45)
        Me.btn_Previousfrm.TabIndex = 227
        Me.btn_Previousfrm.Text = "Previous"
        Me.btn_Previousfrm.UseVisualStyleBackColor = True
        '
        'AxSpreadsheet1
        '
        Me.AxSpreadsheet1.AllowDrop = True
        Me.AxSpreadsheet1.DataSource = Nothing
        Me.AxSpreadsheet1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxSpreadsheet1.Enabled = True
        Me.AxSpreadsheet1.Location = New System.Drawing.Point(6, 14)
        Me.AxSpreadsheet1.Name = "AxSpreadsheet1"
        Me.AxSpreadsheet1.OcxState = CType(resources.GetObject("AxSpreadsheet1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxSpreadsheet1.Size = New System.Drawing.Size(1169, 607)
        Me.AxSpreadsheet1.TabIndex = 0
        '
        'DebenturesTransfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1197, 727)
        Me.Controls.Add(Me.btn_Previousfrm)
        Me.Controls.Add(Me.btn_next)
        Me.Controls.Add(Me.btn_exportexobj)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lbl_priviusAGM)
        Me.Controls.Add(Me.dtp_perAGM)
        Me.Controls.Add(Me.lbl_SepareteSheets)
        Me.Controls.Add(Me.lbl_detailsbeing)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btn_delMember)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label10)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "DebenturesTransfer"
        Me.Text = "Debentures Transfer [ AHR - Change, Debentures Transferred ]"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.AxSpreadsheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents AxSpreadsheet1 As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_delMember As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_detailsbeing As System.Windows.Forms.Label
    Friend WithEvents lbl_SepareteSheets As System.Windows.Forms.Label
    Friend WithEvents lbl_priviusAGM As System.Windows.Forms.Label
    Friend WithEvents dtp_perAGM As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_dettailsbeingNotAP As System.Windows.Forms.RadioButton
    Friend WithEvents rb_dettailsbeingYES As System.Windows.Forms.RadioButton
    Friend WithEvents rb_dettailsbeingNO As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_SeparateYES As System.Windows.Forms.RadioButton
    Friend WithEvents rb_SeparateNO As System.Windows.Forms.RadioButton
    Friend WithEvents btn_exportexobj As System.Windows.Forms.Button
    Friend WithEvents btn_next As System.Windows.Forms.Button
    Friend WithEvents btn_Previousfrm As System.Windows.Forms.Button
End Class
