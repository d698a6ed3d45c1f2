<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_MBPExcel1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_MBPExcel1))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_delete = New System.Windows.Forms.Button()
        Me.btn_NView = New System.Windows.Forms.Button()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn_OK = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtp_Dated = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtp_from = New System.Windows.Forms.DateTimePicker()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.tbcDocsCont = New System.Windows.Forms.TabControl()
        Me.tbDoc1 = New System.Windows.Forms.TabPage()
        Me.AxFramerControl4 = New AxDSOFramer.AxFramerControl()
        Me.tbDoc2 = New System.Windows.Forms.TabPage()
        Me.AxFramerControl3 = New AxDSOFramer.AxFramerControl()
        Me.tbDoc3 = New System.Windows.Forms.TabPage()
        Me.AxFramerControl2 = New AxDSOFramer.AxFramerControl()
        Me.tbDoc4 = New System.Windows.Forms.TabPage()
        Me.AxFramerControl1 = New AxDSOFramer.AxFramerControl()
        Me.btn_export = New System.Windows.Forms.Button()
        Me.btn_print = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tbDoc1.SuspendLayout()
        CType(Me.AxFramerControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDoc2.SuspendLayout()
        CType(Me.AxFramerControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDoc3.SuspendLayout()
        CType(Me.AxFramerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDoc4.SuspendLayout()
        CType(Me.AxFramerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.945422!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(147, 17)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 17)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "<<Date>>"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.945422!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(272, 17)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 17)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "<<From>>"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.945422!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(3, 17)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 17)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "<<File>>"
        '
        'btn_delete
        '
        Me.btn_delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_delete.Image = My.Resources.Resources.delete1
        Me.btn_delete.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_delete.Location = New System.Drawing.Point(1077, 9)
        Me.btn_delete.Name = "btn_delete"
        Me.btn_delete.Size = New System.Drawing.Size(119, 46)
        Me.btn_delete.TabIndex = 4
        Me.btn_delete.Text = "Delete"
        Me.btn_delete.UseVisualStyleBackColor = False
        '
        'btn_NView
        '
        Me.btn_NView.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NView.Location = New System.Drawing.Point(245, 9)
        Me.btn_NView.Name = "btn_NView"
        Me.btn_NView.Size = New System.Drawing.Size(124, 46)
        Me.btn_NView.TabIndex = 0
        Me.btn_NView.Text = "تعريف جديد"
        Me.btn_NView.UseVisualStyleBackColor = False
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_save.Image = My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_save.Location = New System.Drawing.Point(979, 9)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(92, 46)
        Me.btn_save.TabIndex = 5
        Me.btn_save.Text = "حفظ"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_Close.Image = My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Close.Location = New System.Drawing.Point(62, 9)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(96, 46)
        Me.btn_Close.TabIndex = 4
        Me.btn_Close.Text = "اغلاق"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_OK)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.dtp_Dated)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.dtp_from)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(296, 637)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(210, 65)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'btn_OK
        '
        Me.btn_OK.BackColor = System.Drawing.Color.Transparent
        Me.btn_OK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_OK.Image = My.Resources.Resources.Import
        Me.btn_OK.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_OK.Location = New System.Drawing.Point(9, 10)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(116, 48)
        Me.btn_OK.TabIndex = 32
        Me.btn_OK.Text = "تحميل"
        Me.btn_OK.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(387, 10)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 18)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "@ Date"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(157, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 18)
        Me.Label5.TabIndex = 11
        Me.Label5.Tag = ""
        Me.Label5.Text = "to"
        '
        'dtp_Dated
        '
        Me.dtp_Dated.Checked = False
        Me.dtp_Dated.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_Dated.Location = New System.Drawing.Point(199, 9)
        Me.dtp_Dated.Name = "dtp_Dated"
        Me.dtp_Dated.ShowCheckBox = True
        Me.dtp_Dated.Size = New System.Drawing.Size(150, 22)
        Me.dtp_Dated.TabIndex = 42
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(136, 32)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 18)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Form"
        '
        'dtp_from
        '
        Me.dtp_from.Checked = False
        Me.dtp_from.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_from.Location = New System.Drawing.Point(5, 32)
        Me.dtp_from.Name = "dtp_from"
        Me.dtp_from.ShowCheckBox = True
        Me.dtp_from.Size = New System.Drawing.Size(144, 22)
        Me.dtp_from.TabIndex = 42
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.tbcDocsCont)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 75)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1187, 556)
        Me.GroupBox2.TabIndex = 34
        Me.GroupBox2.TabStop = False
        '
        'tbcDocsCont
        '
        Me.tbcDocsCont.AllowDrop = True
        Me.tbcDocsCont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcDocsCont.Location = New System.Drawing.Point(0, 0)
        Me.tbcDocsCont.Name = "tbcDocsCont"
        Me.tbcDocsCont.SelectedIndex = 0
        Me.tbcDocsCont.Size = New System.Drawing.Size(1187, 556)
        Me.tbcDocsCont.TabIndex = 34
        '
        'tbDoc1
        '
        Me.tbDoc1.Controls.Add(Me.AxFramerControl4)
        Me.tbDoc1.Location = New System.Drawing.Point(4, 25)
        Me.tbDoc1.Name = "tbDoc1"
        Me.tbDoc1.Size = New System.Drawing.Size(1179, 527)
        Me.tbDoc1.TabIndex = 0
        Me.tbDoc1.Tag = 1
        Me.tbDoc1.Text = "دفتر رقم 1"
        '
        'AxFramerControl4
        '
        Me.AxFramerControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxFramerControl4.Enabled = False
        Me.AxFramerControl4.Location = New System.Drawing.Point(0, 0)
        Me.AxFramerControl4.Name = "AxFramerControl4"
        Me.AxFramerControl4.OcxState = CType(resources.GetObject("AxFramerControl4.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxFramerControl4.Size = New System.Drawing.Size(1179, 527)
        Me.AxFramerControl4.TabIndex = 0
        '
        'tbDoc2
        '
        Me.tbDoc2.Controls.Add(Me.AxFramerControl3)
        Me.tbDoc2.Location = New System.Drawing.Point(4, 25)
        Me.tbDoc2.Name = "tbDoc2"
        Me.tbDoc2.Size = New System.Drawing.Size(1179, 527)
        Me.tbDoc2.TabIndex = 1
        Me.tbDoc2.Tag = 2
        Me.tbDoc2.Text = "دفتر رقم 2"
        '
        'AxFramerControl3
        '
        Me.AxFramerControl3.Enabled = False
        Me.AxFramerControl3.Location = New System.Drawing.Point(62, 27)
        Me.AxFramerControl3.Name = "AxFramerControl3"
        Me.AxFramerControl3.OcxState = CType(resources.GetObject("AxFramerControl3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxFramerControl3.Size = New System.Drawing.Size(1064, 476)
        Me.AxFramerControl3.TabIndex = 0
        '
        'tbDoc3
        '
        Me.tbDoc3.Controls.Add(Me.AxFramerControl2)
        Me.tbDoc3.Location = New System.Drawing.Point(4, 25)
        Me.tbDoc3.Name = "tbDoc3"
        Me.tbDoc3.Size = New System.Drawing.Size(1179, 527)
        Me.tbDoc3.TabIndex = 2
        Me.tbDoc3.Tag = 3
        Me.tbDoc3.Text = "دفتر رقم 3"
        '
        'AxFramerControl2
        '
        Me.AxFramerControl2.Enabled = False
        Me.AxFramerControl2.Location = New System.Drawing.Point(62, 27)
        Me.AxFramerControl2.Name = "AxFramerControl2"
        Me.AxFramerControl2.OcxState = CType(resources.GetObject("AxFramerControl2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxFramerControl2.Size = New System.Drawing.Size(1064, 476)
        Me.AxFramerControl2.TabIndex = 0
        '
        'tbDoc4
        '
        Me.tbDoc4.Controls.Add(Me.AxFramerControl1)
        Me.tbDoc4.Location = New System.Drawing.Point(4, 25)
        Me.tbDoc4.Name = "tbDoc4"
        Me.tbDoc4.Size = New System.Drawing.Size(1179, 527)
        Me.tbDoc4.TabIndex = 3
        Me.tbDoc4.Tag = 4
        Me.tbDoc4.Text = "دفتر رقم 4"
        '
        'AxFramerControl1
        '
        Me.AxFramerControl1.Enabled = False
        Me.AxFramerControl1.Location = New System.Drawing.Point(62, 27)
        Me.AxFramerControl1.Name = "AxFramerControl1"
        Me.AxFramerControl1.OcxState = CType(resources.GetObject("AxFramerControl1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxFramerControl1.Size = New System.Drawing.Size(1064, 476)
        Me.AxFramerControl1.TabIndex = 0
        '
        'btn_export
        '
        Me.btn_export.BackColor = System.Drawing.Color.Transparent
        Me.btn_export.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_export.Image = My.Resources.Resources.xls1
        Me.btn_export.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_export.Location = New System.Drawing.Point(641, 9)
        Me.btn_export.Name = "btn_export"
        Me.btn_export.Size = New System.Drawing.Size(113, 46)
        Me.btn_export.TabIndex = 0
        Me.btn_export.Text = "تصدير"
        Me.btn_export.UseVisualStyleBackColor = False
        '
        'btn_print
        '
        Me.btn_print.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_print.Image = My.Resources.Resources.NewDoc
        Me.btn_print.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_print.Location = New System.Drawing.Point(815, 9)
        Me.btn_print.Name = "btn_print"
        Me.btn_print.Size = New System.Drawing.Size(152, 46)
        Me.btn_print.TabIndex = 0
        Me.btn_print.Text = "مسير النقدية"
        Me.btn_print.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(519, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 18)
        Me.Label7.TabIndex = 11
        Me.Label7.Tag = ""
        Me.Label7.Text = "تفاصيل البسطة"
        '
        'Frm_MBPExcel1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1205, 713)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btn_print)
        Me.Controls.Add(Me.btn_export)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_delete)
        Me.Controls.Add(Me.btn_NView)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.KeyPreview = True
        Me.Name = "Frm_MBPExcel1"
        Me.Text = "<<File>>"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.tbDoc1.ResumeLayout(False)
        CType(Me.AxFramerControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDoc2.ResumeLayout(False)
        CType(Me.AxFramerControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDoc3.ResumeLayout(False)
        CType(Me.AxFramerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDoc4.ResumeLayout(False)
        CType(Me.AxFramerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AxFramerControl5 = New AxDSOFramer.AxFramerControl()
        Me.Controls.Add(Me.AxFramerControl5)
        Me.framer = New AxDSOFramer.AxFramerControl()
        Me.Controls.Add(Me.framer)
        Me.framer = New AxDSOFramer.AxFramerControl()
        Me.Controls.Add(Me.framer)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_delete As System.Windows.Forms.Button
    Friend WithEvents btn_NView As System.Windows.Forms.Button
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtp_Dated As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtp_from As System.Windows.Forms.DateTimePicker
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tbcDocsCont As System.Windows.Forms.TabControl
    Friend WithEvents tbDoc1 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc2 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc3 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc4 As System.Windows.Forms.TabPage
    Friend WithEvents AxFramerControl4 As AxDSOFramer.AxFramerControl
    Friend WithEvents AxFramerControl3 As AxDSOFramer.AxFramerControl
    Friend WithEvents AxFramerControl2 As AxDSOFramer.AxFramerControl
    Friend WithEvents AxFramerControl1 As AxDSOFramer.AxFramerControl
    Friend WithEvents btn_export As System.Windows.Forms.Button
    Friend WithEvents btn_print As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label

    Friend WithEvents framer As AxDSOFramer.AxFramerControl
End Class
