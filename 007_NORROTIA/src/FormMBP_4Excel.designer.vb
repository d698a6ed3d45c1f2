<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMBP_4Excel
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
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.tbcDocsCont = New System.Windows.Forms.TabControl
        Me.tbDoc1 = New System.Windows.Forms.TabPage
        Me.tbDoc2 = New System.Windows.Forms.TabPage
        Me.tbDoc3 = New System.Windows.Forms.TabPage
        Me.tbDoc4 = New System.Windows.Forms.TabPage
        Me.axFrameInput = New AxDSOFramer.AxFramerControl
        Me.axFrameCT_File = New AxDSOFramer.AxFramerControl
        Me.axFrameOut_File = New AxDSOFramer.AxFramerControl
        Me.btn_export = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.btn_delete = New System.Windows.Forms.Button
        Me.btn_NView = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btn_OK = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtp_Dated = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.dtp_from = New System.Windows.Forms.DateTimePicker
        Me.btn_save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Rupee Foradian", 17.45!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(308, 9)
        Me.Label3.Margin = New System.Windows.Forms.Padding(9, 0, 9, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(245, 31)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Statement of financial"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Rupee Foradian", 17.45!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(236, 44)
        Me.Label1.Margin = New System.Windows.Forms.Padding(9, 0, 9, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(375, 31)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "and performance indicators"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Rupee Foradian", 17.45!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(397, 79)
        Me.Label2.Margin = New System.Windows.Forms.Padding(9, 0, 9, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 31)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "(XBRL)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.tbcDocsCont)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 128)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(994, 343)
        Me.GroupBox2.TabIndex = 54
        Me.GroupBox2.TabStop = False
        '
        'tbcDocsCont
        '
        Me.tbcDocsCont.AllowDrop = True
        Me.tbcDocsCont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcDocsCont.Location = New System.Drawing.Point(3, 16)
        Me.tbcDocsCont.Name = "tbcDocsCont"
        Me.tbcDocsCont.SelectedIndex = 0
        Me.tbcDocsCont.Size = New System.Drawing.Size(988, 324)
        Me.tbcDocsCont.TabIndex = 0
        '
        'tbDoc1
        '
        Me.tbDoc1.AllowDrop = True
        Me.tbDoc1.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc1.Name = "tbDoc1"
        Me.tbDoc1.Padding = New System.Windows.Forms.Padding(3)
        Me.tbDoc1.Size = New System.Drawing.Size(980, 298)
        Me.tbDoc1.TabIndex = 0
        Me.tbDoc1.Text = "Document-1"
        Me.tbDoc1.UseVisualStyleBackColor = True
        '
        'tbDoc2
        '
        Me.tbDoc2.AllowDrop = True
        Me.tbDoc2.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc2.Name = "tbDoc2"
        Me.tbDoc2.Padding = New System.Windows.Forms.Padding(3)
        Me.tbDoc2.Size = New System.Drawing.Size(980, 298)
        Me.tbDoc2.TabIndex = 1
        Me.tbDoc2.Text = "Document-2"
        Me.tbDoc2.UseVisualStyleBackColor = True
        '
        'tbDoc3
        '
        Me.tbDoc3.AllowDrop = True
        Me.tbDoc3.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc3.Name = "tbDoc3"
        Me.tbDoc3.Padding = New System.Windows.Forms.Padding(3)
        Me.tbDoc3.Size = New System.Drawing.Size(980, 298)
        Me.tbDoc3.TabIndex = 2
        Me.tbDoc3.Text = "Document-3"
        Me.tbDoc3.UseVisualStyleBackColor = True
        '
        'tbDoc4
        '
        Me.tbDoc4.AllowDrop = True
        Me.tbDoc4.Location = New System.Drawing.Point(4, 22)
        Me.tbDoc4.Name = "tbDoc4"
        Me.tbDoc4.Padding = New System.Windows.Forms.Padding(3)
        Me.tbDoc4.Size = New System.Drawing.Size(980, 298)
        Me.tbDoc4.TabIndex = 3
        Me.tbDoc4.Text = "Document-4"
        Me.tbDoc4.UseVisualStyleBackColor = True
        '
        'axFrameInput
        '
        Me.axFrameInput.Location = New System.Drawing.Point(3, 16)
        Me.axFrameInput.Name = "axFrameInput"
        Me.axFrameInput.Size = New System.Drawing.Size(972, 270)
        Me.axFrameInput.TabIndex = 1
        '
        'axFrameCT_File
        '
        Me.axFrameCT_File.Location = New System.Drawing.Point(3, 16)
        Me.axFrameCT_File.Name = "axFrameCT_File"
        Me.axFrameCT_File.Size = New System.Drawing.Size(972, 270)
        Me.axFrameCT_File.TabIndex = 1
        '
        'axFrameOut_File
        '
        Me.axFrameOut_File.Location = New System.Drawing.Point(3, 16)
        Me.axFrameOut_File.Name = "axFrameOut_File"
        Me.axFrameOut_File.Size = New System.Drawing.Size(972, 270)
        Me.axFrameOut_File.TabIndex = 1
        '
        'btn_export
        '
        Me.btn_export.BackColor = System.Drawing.Color.Transparent
        Me.btn_export.Font = New System.Drawing.Font("Rupee Foradian", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_export.Image = Global.NORROTIA.My.Resources.Resources.xls1
        Me.btn_export.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_export.Location = New System.Drawing.Point(474, 9)
        Me.btn_export.Name = "btn_export"
        Me.btn_export.Size = New System.Drawing.Size(106, 24)
        Me.btn_export.TabIndex = 45
        Me.btn_export.Text = "Export As Excel"
        Me.btn_export.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Rupee Foradian", 11.05!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(394, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 17)
        Me.Label7.TabIndex = 48
        Me.Label7.Tag = ""
        Me.Label7.Text = "Click here"
        '
        'btn_delete
        '
        Me.btn_delete.Font = New System.Drawing.Font("Rupee Foradian", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_delete.Image = Global.NORROTIA.My.Resources.Resources.delete1
        Me.btn_delete.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_delete.Location = New System.Drawing.Point(812, 9)
        Me.btn_delete.Name = "btn_delete"
        Me.btn_delete.Size = New System.Drawing.Size(82, 24)
        Me.btn_delete.TabIndex = 46
        Me.btn_delete.Text = "Cancel"
        Me.btn_delete.UseVisualStyleBackColor = True
        '
        'btn_NView
        '
        Me.btn_NView.Font = New System.Drawing.Font("Rupee Foradian", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NView.Location = New System.Drawing.Point(722, 9)
        Me.btn_NView.Name = "btn_NView"
        Me.btn_NView.Size = New System.Drawing.Size(84, 24)
        Me.btn_NView.TabIndex = 47
        Me.btn_NView.Text = "New View"
        Me.btn_NView.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.btn_OK)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.dtp_Dated)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.dtp_from)
        Me.GroupBox5.Font = New System.Drawing.Font("Rupee Foradian", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(219, 476)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(587, 60)
        Me.GroupBox5.TabIndex = 53
        Me.GroupBox5.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Rupee Foradian", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(24, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 17)
        Me.Label6.TabIndex = 35
        Me.Label6.Tag = ""
        Me.Label6.Text = "From Date"
        '
        'btn_OK
        '
        Me.btn_OK.BackColor = System.Drawing.Color.Transparent
        Me.btn_OK.Font = New System.Drawing.Font("Rupee Foradian", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_OK.Image = Global.NORROTIA.My.Resources.Resources.Import
        Me.btn_OK.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_OK.Location = New System.Drawing.Point(497, 12)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(83, 24)
        Me.btn_OK.TabIndex = 45
        Me.btn_OK.Text = "Import"
        Me.btn_OK.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Rupee Foradian", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(211, 12)
        Me.Label4.Margin = New System.Windows.Forms.Padding(9, 0, 9, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 17)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "To"
        '
        'dtp_Dated
        '
        Me.dtp_Dated.Checked = False
        Me.dtp_Dated.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtp_Dated.Location = New System.Drawing.Point(240, 12)
        Me.dtp_Dated.Name = "dtp_Dated"
        Me.dtp_Dated.ShowCheckBox = True
        Me.dtp_Dated.Size = New System.Drawing.Size(109, 20)
        Me.dtp_Dated.TabIndex = 34
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Rupee Foradian", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(95, 11)
        Me.Label5.Margin = New System.Windows.Forms.Padding(9, 0, 9, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 17)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "From Date"
        '
        'dtp_from
        '
        Me.dtp_from.Checked = False
        Me.dtp_from.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtp_from.Location = New System.Drawing.Point(159, 11)
        Me.dtp_from.Name = "dtp_from"
        Me.dtp_from.ShowCheckBox = True
        Me.dtp_from.Size = New System.Drawing.Size(45, 20)
        Me.dtp_from.TabIndex = 34
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Rupee Foradian", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_save.Location = New System.Drawing.Point(426, 539)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(121, 30)
        Me.btn_save.TabIndex = 55
        Me.btn_save.Text = "Save to Database"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Rupee Foradian", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Close.Location = New System.Drawing.Point(886, 9)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(117, 24)
        Me.btn_Close.TabIndex = 56
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'FormMBP_4Excel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1011, 572)
        Me.Controls.Add(Me.btn_export)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btn_delete)
        Me.Controls.Add(Me.btn_NView)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Name = "FormMBP_4Excel"
        Me.Text = "(XBRL)"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.axFrameDoc4 = New AxDSOFramer.AxFramerControl()
        Me.Controls.Add(Me.axFrameDoc4)
        Me.axFGK = New AxDSOFramer.AxFramerControl()
        Me.Controls.Add(Me.axFGK)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tbcDocsCont As System.Windows.Forms.TabControl
    Friend WithEvents tbDoc1 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc2 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc3 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc4 As System.Windows.Forms.TabPage
    Friend WithEvents axFrameOut_File As AxDSOFramer.AxFramerControl
    Friend WithEvents axFrameInput As AxDSOFramer.AxFramerControl
    Friend WithEvents axFrameCT_File As AxDSOFramer.AxFramerControl
    Friend WithEvents axFrameDoc4 As AxDSOFramer.AxFramerControl
    Friend WithEvents btn_export As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btn_delete As System.Windows.Forms.Button
    Friend WithEvents btn_NView As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtp_Dated As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtp_from As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
End Class
