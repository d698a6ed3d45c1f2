<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_BoaeMeeting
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
        Me.components = New System.ComponentModel.Container()
        Dim baloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_BoaeMeeting))
        Me.btnClear = New System.Windows.Forms.Button()
        Me.cmb_ComName = New WebControl.WebCombo()
        Me.lbl_DigiSignBy = New System.Windows.Forms.Label()
        Me.gdv_BalSheet = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Attend = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rb_subNo = New System.Windows.Forms.RadioButton()
        Me.rb_subYes = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dt_Appointment = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_Board = New WebControl.WebTextBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_no = New WebControl.WebTextBox()
        Me.btn_next = New System.Windows.Forms.Button()
        Me.btn_Previous = New System.Windows.Forms.Button()
        CType(Me.gdv_BalSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClear
        '
        Me.btnClear.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnClear.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.btnClear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClear.Location = New System.Drawing.Point(10, 659)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(90, 28)
        Me.btnClear.TabIndex = 49
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        Me.btnClear.Visible = False
        '
        'cmb_ComName
        '
        Me.cmb_ComName.BackColor = System.Drawing.Color.White
        baloonToolTip2.BackColor = 4008075
        baloonToolTip2.Centered = False
        baloonToolTip2.DelayTime = 300
        baloonToolTip2.ForeColor = 0
        baloonToolTip2.Icon = WebControl.CBalloonToolTip.ttIconType.None
        baloonToolTip2.PopupOnDemand = False
        baloonToolTip2.Style = WebControl.CBalloonToolTip.ttStyleEnum.Balloon
        baloonToolTip2.TipFont = Nothing
        baloonToolTip2.TipText = Nothing
        baloonToolTip2.Title = Nothing
        baloonToolTip2.VisibleTime = 5000
        Me.cmb_ComName.BaloonToolTip = baloonToolTip2
        Me.cmb_ComName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_ComName.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_ComName.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_ComName.ForeColor = System.Drawing.Color.Black
        Me.cmb_ComName.FormattingEnabled = True
        Me.cmb_ComName.LeaveColor = System.Drawing.Color.White
        Me.cmb_ComName.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_ComName.Location = New System.Drawing.Point(629, 30)
        Me.cmb_ComName.Name = "cmb_ComName"
        Me.cmb_ComName.Size = New System.Drawing.Size(254, 25)
        Me.cmb_ComName.TabIndex = 1
        '
        'lbl_DigiSignBy
        '
        Me.lbl_DigiSignBy.AutoSize = True
        Me.lbl_DigiSignBy.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DigiSignBy.Location = New System.Drawing.Point(10, 35)
        Me.lbl_DigiSignBy.Name = "lbl_DigiSignBy"
        Me.lbl_DigiSignBy.Size = New System.Drawing.Size(190, 16)
        Me.lbl_DigiSignBy.TabIndex = 123
        Me.lbl_DigiSignBy.Tag = "lbl_DigiSignBy"
        Me.lbl_DigiSignBy.Text = "Board of Director Name"
        '
        'gdv_BalSheet
        '
        Me.gdv_BalSheet.AllowUserToAddRows = False
        Me.gdv_BalSheet.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.gdv_BalSheet.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.gdv_BalSheet.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gdv_BalSheet.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gdv_BalSheet.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.gdv_BalSheet.ChangeEscape = False
        Me.gdv_BalSheet.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gdv_BalSheet.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.gdv_BalSheet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.Column3, Me.Attend, Me.Column1, Me.Column4})
        Me.gdv_BalSheet.DataColumns = Nothing
        Me.gdv_BalSheet.DataColumnsTable = Nothing
        Me.gdv_BalSheet.DataConnection = Nothing
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gdv_BalSheet.DefaultCellStyle = DataGridViewCellStyle5
        Me.gdv_BalSheet.Location = New System.Drawing.Point(8, 137)
        Me.gdv_BalSheet.Name = "gdv_BalSheet"
        Me.gdv_BalSheet.RowHeadersVisible = False
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.NullValue = Nothing
        Me.gdv_BalSheet.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.gdv_BalSheet.Size = New System.Drawing.Size(1014, 516)
        Me.gdv_BalSheet.TabIndex = 0
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column2.FillWeight = 30.0!
        Me.Column2.HeaderText = "Member"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 180
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column3.FillWeight = 30.0!
        Me.Column3.HeaderText = "Designation"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column3.Width = 225
        '
        'Attend
        '
        Me.Attend.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Attend.FalseValue = "F"
        Me.Attend.FillWeight = 30.0!
        Me.Attend.HeaderText = "Attend"
        Me.Attend.Name = "Attend"
        Me.Attend.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Attend.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Attend.TrueValue = "T"
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column1.FillWeight = 30.0!
        Me.Column1.HeaderText = "Is Attend"
        Me.Column1.Name = "Column1"
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column4
        '
        Me.Column4.HeaderText = "Id"
        Me.Column4.Name = "Column4"
        Me.Column4.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rb_subNo)
        Me.GroupBox5.Controls.Add(Me.rb_subYes)
        Me.GroupBox5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(517, 33)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(107, 60)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        '
        'rb_subNo
        '
        Me.rb_subNo.AutoSize = True
        Me.rb_subNo.Location = New System.Drawing.Point(5, 34)
        Me.rb_subNo.Name = "rb_subNo"
        Me.rb_subNo.Size = New System.Drawing.Size(90, 20)
        Me.rb_subNo.TabIndex = 1
        Me.rb_subNo.Text = "Committee"
        Me.rb_subNo.UseVisualStyleBackColor = True
        '
        'rb_subYes
        '
        Me.rb_subYes.AutoSize = True
        Me.rb_subYes.Location = New System.Drawing.Point(5, 12)
        Me.rb_subYes.Name = "rb_subYes"
        Me.rb_subYes.Size = New System.Drawing.Size(72, 20)
        Me.rb_subYes.TabIndex = 0
        Me.rb_subYes.Tag = "rb_subYes"
        Me.rb_subYes.Text = "Meeting"
        Me.rb_subYes.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(139, 16)
        Me.Label2.TabIndex = 126
        Me.Label2.Text = "Date of Appointment"
        '
        'dt_Appointment
        '
        Me.dt_Appointment.Checked = False
        Me.dt_Appointment.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_Appointment.Location = New System.Drawing.Point(190, 84)
        Me.dt_Appointment.Name = "dt_Appointment"
        Me.dt_Appointment.ShowCheckBox = True
        Me.dt_Appointment.Size = New System.Drawing.Size(181, 23)
        Me.dt_Appointment.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 16)
        Me.Label1.TabIndex = 127
        Me.Label1.Text = "Board Meeting"
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(892, 659)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(130, 28)
        Me.btnClose.TabIndex = 85
        Me.btnClose.Text = "Ignore && Exit"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnSave.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(432, 659)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(130, 28)
        Me.btnSave.TabIndex = 84
        Me.btnSave.Text = "&Save && Add New"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(395, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(52, 16)
        Me.Label16.TabIndex = 129
        Me.Label16.Text = "Board Meeting"
        Me.Label16.Visible = False
        '
        'txt_Board
        '
        Me.txt_Board.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Custom
        Me.txt_Board.BackColor = System.Drawing.Color.White
        Me.txt_Board.Backcolor1 = System.Drawing.Color.White
        Me.txt_Board.ConnectToListView = False
        Me.txt_Board.CustomInputTypeString = Nothing
        Me.txt_Board.EnterColor = System.Drawing.Color.White
        Me.txt_Board.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Board.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Board.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Board.ForeColor = System.Drawing.Color.Black
        Me.txt_Board.HelpString = ""
        Me.txt_Board.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.String
        Me.txt_Board.IsValidated = False
        Me.txt_Board.LeaveColor = System.Drawing.Color.White
        Me.txt_Board.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Board.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Board.ListView = Nothing
        Me.txt_Board.Location = New System.Drawing.Point(189, 57)
        Me.txt_Board.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Board.MandatoryField = False
        Me.txt_Board.Max = CType(0S, Short)
        Me.txt_Board.MaxLength = 32767
        Me.txt_Board.Min = CType(0S, Short)
        Me.txt_Board.Name = "txt_Board"
        Me.txt_Board.OnEnterBackMoveFocus = False
        Me.txt_Board.OnLeftRightMoveFocus = False
        Me.txt_Board.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NoneConst
        Me.txt_Board.RegularExpression = Nothing
        Me.txt_Board.RegularExpressionErrorMessage = Nothing
        Me.txt_Board.SearchColumnIndex = 0
        Me.txt_Board.ShowHelp = False
        Me.txt_Board.ShowMessage = False
        Me.txt_Board.Size = New System.Drawing.Size(682, 24)
        Me.txt_Board.TabIndex = 4
        Me.txt_Board.Visible = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 16)
        Me.Label3.TabIndex = 148
        Me.Label3.Text = "No of Director"
        '
        'txt_no
        '
        Me.txt_no.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Custom
        Me.txt_no.BackColor = System.Drawing.Color.White
        Me.txt_no.Backcolor1 = System.Drawing.Color.White
        Me.txt_no.ConnectToListView = False
        Me.txt_no.CustomInputTypeString = Nothing
        Me.txt_no.EnterColor = System.Drawing.Color.White
        Me.txt_no.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_no.EnterForeColor = System.Drawing.Color.Black
        Me.txt_no.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_no.ForeColor = System.Drawing.Color.Black
        Me.txt_no.HelpString = ""
        Me.txt_no.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.String
        Me.txt_no.IsValidated = False
        Me.txt_no.LeaveColor = System.Drawing.Color.White
        Me.txt_no.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_no.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_no.ListView = Nothing
        Me.txt_no.Location = New System.Drawing.Point(189, 110)
        Me.txt_no.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_no.MandatoryField = False
        Me.txt_no.Max = CType(0S, Short)
        Me.txt_no.MaxLength = 32767
        Me.txt_no.Min = CType(0S, Short)
        Me.txt_no.Name = "txt_no"
        Me.txt_no.OnEnterBackMoveFocus = False
        Me.txt_no.OnLeftRightMoveFocus = False
        Me.txt_no.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NoneConst
        Me.txt_no.RegularExpression = Nothing
        Me.txt_no.RegularExpressionErrorMessage = Nothing
        Me.txt_no.SearchColumnIndex = 0
        Me.txt_no.ShowHelp = False
        Me.txt_no.ShowMessage = False
        Me.txt_no.Size = New System.Drawing.Size(58, 24)
        Me.txt_no.TabIndex = 6
        Me.txt_no.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_next
        '
        Me.btn_next.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btn_next.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_next.Image = Global.NORROTIA.My.Resources.Resources.right
        Me.btn_next.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_next.Location = New System.Drawing.Point(162, 659)
        Me.btn_next.Name = "btn_next"
        Me.btn_next.Size = New System.Drawing.Size(110, 28)
        Me.btn_next.TabIndex = 245
        Me.btn_next.Text = "Next"
        Me.btn_next.UseVisualStyleBackColor = True
        '
        'btn_Previous
        '
        Me.btn_Previous.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btn_Previous.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Previous.Image = Global.NORROTIA.My.Resources.Resources.left
        Me.btn_Previous.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Previous.Location = New System.Drawing.Point(286, 659)
        Me.btn_Previous.Name = "btn_Previous"
        Me.btn_Previous.Size = New System.Drawing.Size(130, 28)
        Me.btn_Previous.TabIndex = 246
        Me.btn_Previous.Text = "Previous"
        Me.btn_Previous.UseVisualStyleBackColor = True
        '
        'Frm_BoaeMeeting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1030, 699)
        Me.Controls.Add(Me.btn_Previous)
        Me.Controls.Add(Me.btn_next)
        Me.Controls.Add(Me.txt_no)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmb_ComName)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.lbl_DigiSignBy)
        Me.Controls.Add(Me.gdv_BalSheet)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.dt_Appointment)
        Me.Controls.Add(Me.txt_Board)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label16)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Frm_BoaeMeeting"
        Me.Text = "Board Meeting"
        CType(Me.gdv_BalSheet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txt_Board As WebControl.WebTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dt_Appointment As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_subNo As System.Windows.Forms.RadioButton
    Friend WithEvents rb_subYes As System.Windows.Forms.RadioButton
    Friend WithEvents gdv_BalSheet As GenericDataGridView.GenericDataGridView
    Friend WithEvents cmb_ComName As WebControl.WebCombo
    Friend WithEvents lbl_DigiSignBy As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Attend As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_no As WebControl.WebTextBox
    Friend WithEvents btn_next As System.Windows.Forms.Button
    Friend WithEvents btn_Previous As System.Windows.Forms.Button
End Class
