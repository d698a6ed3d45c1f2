<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddAuditorsDetails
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddAuditorsDetails))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btn_fill = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbl_Appintment_Date = New System.Windows.Forms.Label()
        Me.dtp_FirstAppointmentDate = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Rub_fin_year_No = New System.Windows.Forms.RadioButton()
        Me.rub_FinYear_yes = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblAuditorlName = New System.Windows.Forms.Label()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.btn_Add = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblSrn = New System.Windows.Forms.Label()
        Me.TxtSRNK = New WebControl.WebTextBox()
        Me.grd_finacialyear = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CmbAuditorName = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column2 = New WebControlCS.GroupDataGridView.CalendarColumn()
        Me.Column3 = New WebControlCS.GroupDataGridView.CalendarColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.grd_finacialyear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_fill)
        Me.GroupBox2.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.lblAuditorlName)
        Me.GroupBox2.Controls.Add(Me.btn_Close)
        Me.GroupBox2.Controls.Add(Me.btn_Add)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.lblSrn)
        Me.GroupBox2.Controls.Add(Me.TxtSRNK)
        Me.GroupBox2.Controls.Add(Me.grd_finacialyear)
        Me.GroupBox2.Location = New System.Drawing.Point(2, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1020, 685)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        '
        'btn_fill
        '
        Me.btn_fill.Location = New System.Drawing.Point(50, 646)
        Me.btn_fill.Name = "btn_fill"
        Me.btn_fill.Size = New System.Drawing.Size(75, 23)
        Me.btn_fill.TabIndex = 100
        Me.btn_fill.Text = "Fill"
        Me.btn_fill.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl_Appintment_Date)
        Me.GroupBox1.Controls.Add(Me.dtp_FirstAppointmentDate)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 135)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(586, 92)
        Me.GroupBox1.TabIndex = 99
        Me.GroupBox1.TabStop = False
        '
        'lbl_Appintment_Date
        '
        Me.lbl_Appintment_Date.AutoSize = True
        Me.lbl_Appintment_Date.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Appintment_Date.Location = New System.Drawing.Point(13, 70)
        Me.lbl_Appintment_Date.Name = "lbl_Appintment_Date"
        Me.lbl_Appintment_Date.Size = New System.Drawing.Size(237, 13)
        Me.lbl_Appintment_Date.TabIndex = 0
        Me.lbl_Appintment_Date.Tag = ""
        Me.lbl_Appintment_Date.Text = "First Appointment Date as an Auditor from MCA ?"
        '
        'dtp_FirstAppointmentDate
        '
        Me.dtp_FirstAppointmentDate.Checked = False
        Me.dtp_FirstAppointmentDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtp_FirstAppointmentDate.Location = New System.Drawing.Point(270, 66)
        Me.dtp_FirstAppointmentDate.Name = "dtp_FirstAppointmentDate"
        Me.dtp_FirstAppointmentDate.ShowCheckBox = True
        Me.dtp_FirstAppointmentDate.Size = New System.Drawing.Size(89, 20)
        Me.dtp_FirstAppointmentDate.TabIndex = 12
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Rub_fin_year_No)
        Me.GroupBox4.Controls.Add(Me.rub_FinYear_yes)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(296, 51)
        Me.GroupBox4.TabIndex = 96
        Me.GroupBox4.TabStop = False
        '
        'Rub_fin_year_No
        '
        Me.Rub_fin_year_No.AutoSize = True
        Me.Rub_fin_year_No.Location = New System.Drawing.Point(67, 26)
        Me.Rub_fin_year_No.Name = "Rub_fin_year_No"
        Me.Rub_fin_year_No.Size = New System.Drawing.Size(39, 17)
        Me.Rub_fin_year_No.TabIndex = 97
        Me.Rub_fin_year_No.Text = "No"
        Me.Rub_fin_year_No.UseVisualStyleBackColor = True
        '
        'rub_FinYear_yes
        '
        Me.rub_FinYear_yes.AutoSize = True
        Me.rub_FinYear_yes.Checked = True
        Me.rub_FinYear_yes.Location = New System.Drawing.Point(10, 26)
        Me.rub_FinYear_yes.Name = "rub_FinYear_yes"
        Me.rub_FinYear_yes.Size = New System.Drawing.Size(40, 17)
        Me.rub_FinYear_yes.TabIndex = 98
        Me.rub_FinYear_yes.TabStop = True
        Me.rub_FinYear_yes.Text = "Yes"
        Me.rub_FinYear_yes.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 117)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(275, 13)
        Me.Label1.TabIndex = 93
        Me.Label1.Tag = ""
        Me.Label1.Text = "Is auditor been appointed for consecutive years?"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(334, 262)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(224, 13)
        Me.Label3.TabIndex = 93
        Me.Label3.Tag = ""
        Me.Label3.Text = "Is there more than 180 days gap occurs?"
        '
        'lblAuditorlName
        '
        Me.lblAuditorlName.AutoSize = True
        Me.lblAuditorlName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAuditorlName.Location = New System.Drawing.Point(9, 57)
        Me.lblAuditorlName.Name = "lblAuditorlName"
        Me.lblAuditorlName.Size = New System.Drawing.Size(99, 13)
        Me.lblAuditorlName.TabIndex = 95
        Me.lblAuditorlName.Tag = ""
        Me.lblAuditorlName.Text = "Name of Auditor"
        '
        'btn_Close
        '
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_Close.Location = New System.Drawing.Point(219, 646)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 90
        Me.btn_Close.Text = "&Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_Add
        '
        Me.btn_Add.Image = Global.NORROTIA.My.Resources.Resources.add_file
        Me.btn_Add.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Add.Location = New System.Drawing.Point(138, 646)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(75, 23)
        Me.btn_Add.TabIndex = 89
        Me.btn_Add.Text = "&Add"
        Me.btn_Add.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(391, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(141, 13)
        Me.Label2.TabIndex = 92
        Me.Label2.Tag = ""
        Me.Label2.Text = "Add Financial Year as Row"
        '
        'lblSrn
        '
        Me.lblSrn.AutoSize = True
        Me.lblSrn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSrn.Location = New System.Drawing.Point(9, 26)
        Me.lblSrn.Name = "lblSrn"
        Me.lblSrn.Size = New System.Drawing.Size(137, 13)
        Me.lblSrn.TabIndex = 93
        Me.lblSrn.Tag = ""
        Me.lblSrn.Text = "Number of Financial Year"
        '
        'TxtSRNK
        '
        Me.TxtSRNK.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.TxtSRNK.BackColor = System.Drawing.Color.White
        Me.TxtSRNK.Backcolor1 = System.Drawing.Color.White
        Me.TxtSRNK.ConnectToListView = False
        Me.TxtSRNK.CustomInputTypeString = Nothing
        Me.TxtSRNK.EnterColor = System.Drawing.Color.White
        Me.TxtSRNK.EnterFocusColor = System.Drawing.Color.Lavender
        Me.TxtSRNK.EnterForeColor = System.Drawing.Color.Black
        Me.TxtSRNK.ForeColor = System.Drawing.Color.Black
        Me.TxtSRNK.HelpString = ""
        Me.TxtSRNK.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.IGNORE
        Me.TxtSRNK.IsValidated = False
        Me.TxtSRNK.LeaveColor = System.Drawing.Color.White
        Me.TxtSRNK.LeaveFocusColor = System.Drawing.Color.White
        Me.TxtSRNK.LeaveForeColor = System.Drawing.Color.Black
        Me.TxtSRNK.ListView = Nothing
        Me.TxtSRNK.Location = New System.Drawing.Point(158, 24)
        Me.TxtSRNK.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtSRNK.MandatoryField = False
        Me.TxtSRNK.Max = CType(1024R, Long)
        Me.TxtSRNK.MaxLength = 1024
        Me.TxtSRNK.Min = CType(-999999999999.99!, Double)
        Me.TxtSRNK.Name = "TxtSRNK"
        Me.TxtSRNK.OnEnterBackMoveFocus = False
        Me.TxtSRNK.OnLeftRightMoveFocus = False
        Me.TxtSRNK.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.FOUR
        Me.TxtSRNK.RegularExpression = Nothing
        Me.TxtSRNK.RegularExpressionErrorMessage = Nothing
        Me.TxtSRNK.SearchColumnIndex = 0
        Me.TxtSRNK.ShowHelp = False
        Me.TxtSRNK.ShowMessage = False
        Me.TxtSRNK.Size = New System.Drawing.Size(114, 19)
        Me.TxtSRNK.TabIndex = 94
        Me.TxtSRNK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grd_finacialyear
        '
        Me.grd_finacialyear.AllowUserToAddRows = False
        Me.grd_finacialyear.AllowUserToDeleteRows = False
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        Me.grd_finacialyear.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.grd_finacialyear.ChangeEscape = False
        Me.grd_finacialyear.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_finacialyear.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.grd_finacialyear.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd_finacialyear.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.CmbAuditorName, Me.Column2, Me.Column3, Me.Column4})
        Me.grd_finacialyear.DataColumns = Nothing
        Me.grd_finacialyear.DataColumnsTable = Nothing
        Me.grd_finacialyear.DataConnection = Nothing
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_finacialyear.DefaultCellStyle = DataGridViewCellStyle8
        Me.grd_finacialyear.Location = New System.Drawing.Point(9, 232)
        Me.grd_finacialyear.Name = "grd_finacialyear"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_finacialyear.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grd_finacialyear.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.NullValue = Nothing
        Me.grd_finacialyear.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.grd_finacialyear.RowTemplate.Height = 24
        Me.grd_finacialyear.Size = New System.Drawing.Size(1007, 397)
        Me.grd_finacialyear.TabIndex = 1
        '
        'Column1
        '
        Me.Column1.HeaderText = "FY No"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 70
        '
        'CmbAuditorName
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        Me.CmbAuditorName.DefaultCellStyle = DataGridViewCellStyle6
        Me.CmbAuditorName.HeaderText = "Person Appointed for Auditor"
        Me.CmbAuditorName.Items.AddRange(New Object() {"Individual", "Proprietored Firm", "Other than Proprietored Firm"})
        Me.CmbAuditorName.Name = "CmbAuditorName"
        Me.CmbAuditorName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CmbAuditorName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CmbAuditorName.Width = 180
        '
        'Column2
        '
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column2.HeaderText = "Start Date Of Financial Year"
        Me.Column2.Name = "DataGridViewTextBoxColumn2"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column2.Width = 130
        '
        'Column3
        '
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column3.HeaderText = "End Date Of Financial Year"
        Me.Column3.Name = "End DateOf FinancialYear"
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column3.Width = 130
        '
        'Column4
        '
        Me.Column4.HeaderText = "ID"
        Me.Column4.Name = "Column4"
        Me.Column4.Visible = False
        '
        'ContextMenuStrip
        '
        Me.ContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteToolStripMenuItem})
        Me.ContextMenuStrip.Name = "ContextMenuStrip"
        Me.ContextMenuStrip.Size = New System.Drawing.Size(108, 26)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'AddAuditorsDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1027, 694)
        Me.Controls.Add(Me.GroupBox2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddAuditorsDetails"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Auditor Details"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.grd_finacialyear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents grd_finacialyear As GenericDataGridView.GenericDataGridView
    Friend WithEvents lblSrn As System.Windows.Forms.Label
    Friend WithEvents TxtSRNK As WebControl.WebTextBox
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CmbAuditorName As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend Column2 As WebControlCS.GroupDataGridView.CalendarColumn
    Friend Column3 As WebControlCS.GroupDataGridView.CalendarColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblAuditorlName As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Rub_fin_year_No As System.Windows.Forms.RadioButton
    Friend WithEvents rub_FinYear_yes As System.Windows.Forms.RadioButton
    Friend WithEvents dtp_FirstAppointmentDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Appintment_Date As System.Windows.Forms.Label
    Friend WithEvents btn_fill As System.Windows.Forms.Button
End Class
