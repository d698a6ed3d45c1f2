Partial Class frm_BoardMeeting
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim BaloonToolTip15 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim BaloonToolTip16 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Me._GradientPanel = New UIComponents.GradientPanel
        Me._btnAddNotice = New System.Windows.Forms.Button
        Me._btnDisplayMeeting = New System.Windows.Forms.Button
        Me._lblNewNotice = New System.Windows.Forms.Label
        Me._btnClose = New System.Windows.Forms.Button
        Me._GByArgentBusinessInformation = New System.Windows.Forms.GroupBox
        Me._chkRestriction = New System.Windows.Forms.CheckBox
        Me._lblClauseStatment = New System.Windows.Forms.Label
        Me._txtClauseStatment = New WebControl.WebTextBox
        Me._txtEffectiveDate = New WebControl.WebTextBox
        Me._lblEffectiveDate = New System.Windows.Forms.Label
        Me._txtDescClauseStatment = New WebControl.WebTextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me._btnEliminateTerms = New System.Windows.Forms.Button
        Me._txtConfirmTerms = New WebControl.WebTextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me._GrpDataGridView = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.id_Terms = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Designation = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._btnCancelOption = New System.Windows.Forms.Button
        Me._btnCreateOption = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me._ListView = New System.Windows.Forms.ListView
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader
        Me.Column4 = New System.Windows.Forms.ColumnHeader
        Me.Column6 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me._Listview1 = New WebControl.WebListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me._lblRegRecords = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.Panel
        Me._dtpEndTime = New System.Windows.Forms.DateTimePicker
        Me._lblBoardCallNumber = New System.Windows.Forms.Label
        Me._lblBoardCall = New System.Windows.Forms.Label
        Me._txtBoardCallLocation = New WebControl.WebTextBox
        Me.DataGridView1 = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn3 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn4 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._rbShareholder = New System.Windows.Forms.RadioButton
        Me._rbBondholder = New System.Windows.Forms.RadioButton
        Me._lblInstitution = New System.Windows.Forms.Label
        Me._lblMeeting = New System.Windows.Forms.Label
        Me._lblLocation = New System.Windows.Forms.Label
        Me._lblTime = New System.Windows.Forms.Label
        Me._lblEnd = New System.Windows.Forms.Label
        Me._lblDateNotice = New System.Windows.Forms.Label
        Me._lblAdjourned = New System.Windows.Forms.Label
        Me._lblQuorum = New System.Windows.Forms.Label
        Me._lbltanker = New System.Windows.Forms.Label
        Me._lblStart = New System.Windows.Forms.Label
        Me._dtpNoticeSendDate = New System.Windows.Forms.DateTimePicker
        Me._dtpMeetingDate = New System.Windows.Forms.DateTimePicker
        Me._txtInstitutionLocation = New WebControl.WebTextBox
        Me._lblInstitutionLocation = New System.Windows.Forms.Label
        Me._lblBeginTime = New System.Windows.Forms.Label
        Me._lblDirectors = New System.Windows.Forms.Label
        Me._lblAdjournmentTime = New System.Windows.Forms.Label
        Me._lblQuorumNumber = New System.Windows.Forms.Label
        Me._dtpBoardCallTime = New System.Windows.Forms.DateTimePicker
        Me._dtpBoardCallDate = New System.Windows.Forms.DateTimePicker
        Me._txtBoardCallNumber = New WebControl.WebTextBox
        Me._lblBoardCallHour = New System.Windows.Forms.Label
        Me._btnEliminateTerm = New System.Windows.Forms.Button
        Me._btnConfirmTerms = New System.Windows.Forms.Button
        Me._chkAllPeople = New System.Windows.Forms.CheckBox
        Me._lvwAttendingMembers = New WebControl.WebListView
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ContextMenuStrip1_Contract = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip2_common_clause = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RemoveToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me._GradientPanel.SuspendLayout()
        Me._GByArgentBusinessInformation.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me._GrpDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1_Contract.SuspendLayout()
        Me.ContextMenuStrip2_common_clause.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        '_GradientPanel
        '
        Me._GradientPanel.BackColor = System.Drawing.Color.Transparent
        Me._GradientPanel.BorderColor = System.Drawing.SystemColors.ControlDark
        Me._GradientPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._GradientPanel.Controls.Add(Me._btnAddNotice)
        Me._GradientPanel.Controls.Add(Me._btnDisplayMeeting)
        Me._GradientPanel.Controls.Add(Me._lblNewNotice)
        Me._GradientPanel.Controls.Add(Me._btnClose)
        Me._GradientPanel.Controls.Add(Me._GByArgentBusinessInformation)
        Me._GradientPanel.Controls.Add(Me._lblBoardCallHour)
        Me._GradientPanel.Controls.Add(Me._btnEliminateTerm)
        Me._GradientPanel.Controls.Add(Me._btnConfirmTerms)
        Me._GradientPanel.Controls.Add(Me._chkAllPeople)
        Me._GradientPanel.Controls.Add(Me._lvwAttendingMembers)
        Me._GradientPanel.CornerType = UIComponents.CornerType.Rectangular
        Me._GradientPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._GradientPanel.Gradient.End = System.Drawing.Color.White
        Me._GradientPanel.Gradient.Start = System.Drawing.Color.Silver
        Me._GradientPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me._GradientPanel.Location = New System.Drawing.Point(0, 0)
        Me._GradientPanel.Name = "_GradientPanel"
        Me._GradientPanel.Size = New System.Drawing.Size(1020, 570)
        Me._GradientPanel.TabIndex = 0
        '
        '_btnAddNotice
        '
        Me._btnAddNotice.BackColor = System.Drawing.Color.Transparent
        Me._btnAddNotice.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._btnAddNotice.Image = My.Resources.Resources.movie_file
        Me._btnAddNotice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._btnAddNotice.Location = New System.Drawing.Point(10, 2)
        Me._btnAddNotice.Name = "_btnAddNotice"
        Me._btnAddNotice.Size = New System.Drawing.Size(135, 23)
        Me._btnAddNotice.TabIndex = 1
        Me._btnAddNotice.Text = "&DISPLAY MEETING"
        Me._btnAddNotice.UseVisualStyleBackColor = False
        '
        '_btnDisplayMeeting
        '
        Me._btnDisplayMeeting.BackColor = System.Drawing.Color.Transparent
        Me._btnDisplayMeeting.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._btnDisplayMeeting.Image = My.Resources.Resources.Report
        Me._btnDisplayMeeting.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._btnDisplayMeeting.Location = New System.Drawing.Point(152, 2)
        Me._btnDisplayMeeting.Name = "_btnDisplayMeeting"
        Me._btnDisplayMeeting.Size = New System.Drawing.Size(124, 23)
        Me._btnDisplayMeeting.TabIndex = 0
        Me._btnDisplayMeeting.Text = "&INFONE"
        Me._btnDisplayMeeting.UseVisualStyleBackColor = False
        '
        '_lblNewNotice
        '
        Me._lblNewNotice.AutoSize = True
        Me._lblNewNotice.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblNewNotice.ForeColor = System.Drawing.Color.Red
        Me._lblNewNotice.Location = New System.Drawing.Point(5, 4)
        Me._lblNewNotice.Name = "_lblNewNotice"
        Me._lblNewNotice.Size = New System.Drawing.Size(154, 20)
        Me._lblNewNotice.TabIndex = 170
        Me._lblNewNotice.Text = "BOARD MEETING"
        '
        '_btnClose
        '
        Me._btnClose.BackColor = System.Drawing.Color.Transparent
        Me._btnClose.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._btnClose.Location = New System.Drawing.Point(418, 541)
        Me._btnClose.Name = "_btnClose"
        Me._btnClose.Size = New System.Drawing.Size(135, 23)
        Me._btnClose.TabIndex = 169
        Me._btnClose.Text = "&Close This Window"
        Me._btnClose.UseVisualStyleBackColor = False
        '
        '_GByArgentBusinessInformation
        '
        Me._GByArgentBusinessInformation.Controls.Add(Me._chkRestriction)
        Me._GByArgentBusinessInformation.Controls.Add(Me._lblClauseStatment)
        Me._GByArgentBusinessInformation.Controls.Add(Me._txtClauseStatment)
        Me._GByArgentBusinessInformation.Controls.Add(Me._txtEffectiveDate)
        Me._GByArgentBusinessInformation.Controls.Add(Me._lblEffectiveDate)
        Me._GByArgentBusinessInformation.Controls.Add(Me._txtDescClauseStatment)
        Me._GByArgentBusinessInformation.Controls.Add(Me.GroupBox3)
        Me._GByArgentBusinessInformation.Controls.Add(Me.GroupBox4)
        Me._GByArgentBusinessInformation.Controls.Add(Me._btnCancelOption)
        Me._GByArgentBusinessInformation.Controls.Add(Me._btnCreateOption)
        Me._GByArgentBusinessInformation.Controls.Add(Me.GroupBox6)
        Me._GByArgentBusinessInformation.Controls.Add(Me.GroupBox7)
        Me._GByArgentBusinessInformation.Controls.Add(Me._lblRegRecords)
        Me._GByArgentBusinessInformation.Controls.Add(Me.GroupBox8)
        Me._GByArgentBusinessInformation.Controls.Add(Me._txtBoardCallNumber)
        Me._GByArgentBusinessInformation.Location = New System.Drawing.Point(16, 25)
        Me._GByArgentBusinessInformation.Name = "_GByArgentBusinessInformation"
        Me._GByArgentBusinessInformation.Size = New System.Drawing.Size(984, 512)
        Me._GByArgentBusinessInformation.TabIndex = 166
        Me._GByArgentBusinessInformation.TabStop = False
        '
        '_chkRestriction
        '
        Me._chkRestriction.AutoSize = True
        Me._chkRestriction.Location = New System.Drawing.Point(184, 19)
        Me._chkRestriction.Name = "_chkRestriction"
        Me._chkRestriction.Size = New System.Drawing.Size(122, 17)
        Me._chkRestriction.TabIndex = 175
        Me._chkRestriction.Text = "international document"
        Me._chkRestriction.UseVisualStyleBackColor = True
        '
        '_lblClauseStatment
        '
        Me._lblClauseStatment.AutoSize = True
        Me._lblClauseStatment.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblClauseStatment.Location = New System.Drawing.Point(485, 19)
        Me._lblClauseStatment.Name = "_lblClauseStatment"
        Me._lblClauseStatment.Size = New System.Drawing.Size(111, 13)
        Me._lblClauseStatment.TabIndex = 174
        Me._lblClauseStatment.Text = "<< Clause Statment >>"
        '
        '_txtClauseStatment
        '
        Me._txtClauseStatment.AutoFormat = CType((WebControl.WebTextBox.AUTOFORMAT_SETTINGS.JUSTIFIED _
                    Or WebControl.WebTextBox.AUTOFORMAT_SETTINGS.CAPITALIZE_SENTENCE), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me._txtClauseStatment.BackColor = System.Drawing.Color.White
        Me._txtClauseStatment.Backcolor1 = System.Drawing.Color.White
        Me._txtClauseStatment.ConnectToListView = False
        Me._txtClauseStatment.CustomInputTypeString = Nothing
        Me._txtClauseStatment.EnterColor = System.Drawing.Color.Black
        Me._txtClauseStatment.EnterFocusColor = System.Drawing.Color.Lavender
        Me._txtClauseStatment.EnterForeColor = System.Drawing.Color.Black
        Me._txtClauseStatment.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtClauseStatment.ForeColor = System.Drawing.Color.Black
        Me._txtClauseStatment.HelpString = ""
        Me._txtClauseStatment.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DEFAULT
        Me._txtClauseStatment.IsValidated = False
        Me._txtClauseStatment.LeaveColor = System.Drawing.Color.White
        Me._txtClauseStatment.LeaveFocusColor = System.Drawing.Color.White
        Me._txtClauseStatment.LeaveForeColor = System.Drawing.Color.Black
        Me._txtClauseStatment.ListView = Nothing
        Me._txtClauseStatment.Location = New System.Drawing.Point(482, 18)
        Me._txtClauseStatment.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me._txtClauseStatment.MandatoryField = False
        Me._txtClauseStatment.Max = -7.9228162514264338E+28
        Me._txtClauseStatment.MaxLength = 0
        Me._txtClauseStatment.Min = -7.9228162514264338E+28
        Me._txtClauseStatment.Name = "_txtClauseStatment"
        Me._txtClauseStatment.OnEnterBackMoveFocus = False
        Me._txtClauseStatment.OnLeftRightMoveFocus = False
        Me._txtClauseStatment.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NO_PRECISION
        Me._txtClauseStatment.RegularExpression = Nothing
        Me._txtClauseStatment.RegularExpressionErrorMessage = Nothing
        Me._txtClauseStatment.SearchColumnIndex = 0
        Me._txtClauseStatment.ShowHelp = False
        Me._txtClauseStatment.ShowMessage = False
        Me._txtClauseStatment.Size = New System.Drawing.Size(13, 20)
        Me._txtClauseStatment.TabIndex = 173
        Me._txtClauseStatment.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        '_txtEffectiveDate
        '
        Me._txtEffectiveDate.AutoFormat = CType((WebControl.WebTextBox.AUTOFORMAT_SETTINGS.JUSTIFIED Or WebControl.WebTextBox.AUTOFORMAT_SETTINGS.CAPITALIZE_SENTENCE), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me._txtEffectiveDate.BackColor = System.Drawing.Color.White
        Me._txtEffectiveDate.Backcolor1 = System.Drawing.Color.White
        Me._txtEffectiveDate.ConnectToListView = False
        Me._txtEffectiveDate.CustomInputTypeString = Nothing
        Me._txtEffectiveDate.EnterColor = System.Drawing.Color.Black
        Me._txtEffectiveDate.EnterFocusColor = System.Drawing.Color.Lavender
        Me._txtEffectiveDate.EnterForeColor = System.Drawing.Color.Black
        Me._txtEffectiveDate.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEffectiveDate.ForeColor = System.Drawing.Color.Black
        Me._txtEffectiveDate.HelpString = ""
        Me._txtEffectiveDate.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DEFAULT
        Me._txtEffectiveDate.IsValidated = False
        Me._txtEffectiveDate.LeaveColor = System.Drawing.Color.White
        Me._txtEffectiveDate.LeaveFocusColor = System.Drawing.Color.White
        Me._txtEffectiveDate.LeaveForeColor = System.Drawing.Color.Black
        Me._txtEffectiveDate.ListView = Nothing
        Me._txtEffectiveDate.Location = New System.Drawing.Point(608, 17)
        Me._txtEffectiveDate.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me._txtEffectiveDate.MandatoryField = False
        Me._txtEffectiveDate.Max = -7.9228162514264338E+28
        Me._txtEffectiveDate.MaxLength = 0
        Me._txtEffectiveDate.Min = -7.9228162514264338E+28
        Me._txtEffectiveDate.Name = "_txtEffectiveDate"
        Me._txtEffectiveDate.OnEnterBackMoveFocus = False
        Me._txtEffectiveDate.OnLeftRightMoveFocus = False
        Me._txtEffectiveDate.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NO_PRECISION
        Me._txtEffectiveDate.RegularExpression = Nothing
        Me._txtEffectiveDate.RegularExpressionErrorMessage = Nothing
        Me._txtEffectiveDate.SearchColumnIndex = 0
        Me._txtEffectiveDate.ShowHelp = False
        Me._txtEffectiveDate.ShowMessage = False
        Me._txtEffectiveDate.Size = New System.Drawing.Size(13, 20)
        Me._txtEffectiveDate.TabIndex = 173
        Me._txtEffectiveDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        '_lblEffectiveDate
        '
        Me._lblEffectiveDate.AutoSize = True
        Me._lblEffectiveDate.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEffectiveDate.Location = New System.Drawing.Point(11, 19)
        Me._lblEffectiveDate.Name = "_lblEffectiveDate"
        Me._lblEffectiveDate.Size = New System.Drawing.Size(170, 13)
        Me._lblEffectiveDate.TabIndex = 172
        Me._lblEffectiveDate.Text = "<< Clause Document Code >>"
        '
        '_txtDescClauseStatment
        '
        Me._txtDescClauseStatment.AutoFormat = CType((WebControl.WebTextBox.AUTOFORMAT_SETTINGS.JUSTIFIED _
                    Or WebControl.WebTextBox.AUTOFORMAT_SETTINGS.CAPITALIZE_SENTENCE), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me._txtDescClauseStatment.BackColor = System.Drawing.Color.White
        Me._txtDescClauseStatment.Backcolor1 = System.Drawing.Color.White
        Me._txtDescClauseStatment.ConnectToListView = False
        Me._txtDescClauseStatment.CustomInputTypeString = Nothing
        Me._txtDescClauseStatment.EnterColor = System.Drawing.Color.Black
        Me._txtDescClauseStatment.EnterFocusColor = System.Drawing.Color.Lavender
        Me._txtDescClauseStatment.EnterForeColor = System.Drawing.Color.Black
        Me._txtDescClauseStatment.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtDescClauseStatment.ForeColor = System.Drawing.Color.Black
        Me._txtDescClauseStatment.HelpString = ""
        Me._txtDescClauseStatment.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DEFAULT
        Me._txtDescClauseStatment.IsValidated = False
        Me._txtDescClauseStatment.LeaveColor = System.Drawing.Color.White
        Me._txtDescClauseStatment.LeaveFocusColor = System.Drawing.Color.White
        Me._txtDescClauseStatment.LeaveForeColor = System.Drawing.Color.Black
        Me._txtDescClauseStatment.ListView = Nothing
        Me._txtDescClauseStatment.Location = New System.Drawing.Point(758, 17)
        Me._txtDescClauseStatment.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me._txtDescClauseStatment.MandatoryField = False
        Me._txtDescClauseStatment.Max = -7.9228162514264338E+28
        Me._txtDescClauseStatment.MaxLength = 0
        Me._txtDescClauseStatment.Min = -7.9228162514264338E+28
        Me._txtDescClauseStatment.Name = "_txtDescClauseStatment"
        Me._txtDescClauseStatment.OnEnterBackMoveFocus = False
        Me._txtDescClauseStatment.OnLeftRightMoveFocus = False
        Me._txtDescClauseStatment.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NO_PRECISION
        Me._txtDescClauseStatment.RegularExpression = Nothing
        Me._txtDescClauseStatment.RegularExpressionErrorMessage = Nothing
        Me._txtDescClauseStatment.SearchColumnIndex = 0
        Me._txtDescClauseStatment.ShowHelp = False
        Me._txtDescClauseStatment.ShowMessage = False
        Me._txtDescClauseStatment.Size = New System.Drawing.Size(13, 20)
        Me._txtDescClauseStatment.TabIndex = 173
        Me._txtDescClauseStatment.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me._btnEliminateTerms)
        Me.GroupBox3.Controls.Add(Me._txtConfirmTerms)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 49)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(976, 54)
        Me.GroupBox3.TabIndex = 171
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "DIRECTORSHIP MEMBERS"
        '
        '_btnEliminateTerms
        '
        Me._btnEliminateTerms.BackColor = System.Drawing.Color.Transparent
        Me._btnEliminateTerms.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._btnEliminateTerms.Image = My.Resources.Resources.add_file
        Me._btnEliminateTerms.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._btnEliminateTerms.Location = New System.Drawing.Point(912, 15)
        Me._btnEliminateTerms.Name = "_btnEliminateTerms"
        Me._btnEliminateTerms.Size = New System.Drawing.Size(48, 23)
        Me._btnEliminateTerms.TabIndex = 158
        Me._btnEliminateTerms.Text = "Clear"
        Me._btnEliminateTerms.UseVisualStyleBackColor = True
        '
        '_txtConfirmTerms
        '
        Me._txtConfirmTerms.AutoFormat = CType((WebControl.WebTextBox.AUTOFORMAT_SETTINGS.JUSTIFIED Or WebControl.WebTextBox.AUTOFORMAT_SETTINGS.CAPITALIZE_SENTENCE), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me._txtConfirmTerms.BackColor = System.Drawing.Color.White
        Me._txtConfirmTerms.Backcolor1 = System.Drawing.Color.White
        Me._txtConfirmTerms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtConfirmTerms.ConnectToListView = False
        Me._txtConfirmTerms.CustomInputTypeString = Nothing
        Me._txtConfirmTerms.EnterColor = System.Drawing.Color.White
        Me._txtConfirmTerms.EnterFocusColor = System.Drawing.Color.Lavender
        Me._txtConfirmTerms.EnterForeColor = System.Drawing.Color.Black
        Me._txtConfirmTerms.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtConfirmTerms.ForeColor = System.Drawing.Color.Black
        Me._txtConfirmTerms.HelpString = ""
        Me._txtConfirmTerms.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DEFAULT
        Me._txtConfirmTerms.IsValidated = False
        Me._txtConfirmTerms.LeaveColor = System.Drawing.Color.White
        Me._txtConfirmTerms.LeaveFocusColor = System.Drawing.Color.White
        Me._txtConfirmTerms.LeaveForeColor = System.Drawing.Color.Black
        Me._txtConfirmTerms.ListView = Nothing
        Me._txtConfirmTerms.Location = New System.Drawing.Point(3, 16)
        Me._txtConfirmTerms.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me._txtConfirmTerms.MandatoryField = False
        Me._txtConfirmTerms.Max = -7.9228162514264338E+28
        Me._txtConfirmTerms.MaxLength = 0
        Me._txtConfirmTerms.Min = -7.9228162514264338E+28
        Me._txtConfirmTerms.Name = "_txtConfirmTerms"
        Me._txtConfirmTerms.OnEnterBackMoveFocus = False
        Me._txtConfirmTerms.OnLeftRightMoveFocus = False
        Me._txtConfirmTerms.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NO_PRECISION
        Me._txtConfirmTerms.RegularExpression = Nothing
        Me._txtConfirmTerms.RegularExpressionErrorMessage = Nothing
        Me._txtConfirmTerms.SearchColumnIndex = 0
        Me._txtConfirmTerms.ShowHelp = False
        Me._txtConfirmTerms.ShowMessage = False
        Me._txtConfirmTerms.Size = New System.Drawing.Size(903, 20)
        Me._txtConfirmTerms.TabIndex = 160
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me._GrpDataGridView)
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular)
        Me.GroupBox4.Location = New System.Drawing.Point(488, 113)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(491, 387)
        Me.GroupBox4.TabIndex = 163
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Meeting Agenda"
        '
        '_GrpDataGridView
        '
        Me._GrpDataGridView.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me._GrpDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me._GrpDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me._GrpDataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me._GrpDataGridView.ChangeEscape = False
        Me._GrpDataGridView.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular)
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me._GrpDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me._GrpDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_Terms, Me.Designation, Me.Column2})
        Me._GrpDataGridView.DataColumns = Nothing
        Me._GrpDataGridView.DataColumnsTable = Nothing
        Me._GrpDataGridView.DataConnection = Nothing
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me._GrpDataGridView.DefaultCellStyle = DataGridViewCellStyle6
        Me._GrpDataGridView.Location = New System.Drawing.Point(3, 12)
        Me._GrpDataGridView.Name = "_GrpDataGridView"
        Me._GrpDataGridView.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.NullValue = Nothing
        Me._GrpDataGridView.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me._GrpDataGridView.Size = New System.Drawing.Size(483, 370)
        Me._GrpDataGridView.TabIndex = 158
        '
        'id_Terms
        '
        Me.id_Terms.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id_Terms.DefaultCellStyle = DataGridViewCellStyle3
        Me.id_Terms.FillWeight = 14.0!
        Me.id_Terms.HeaderText = "id_Terms"
        Me.id_Terms.Name = "id_Terms"
        Me.id_Terms.Width = 5
        '
        'Designation
        '
        Me.Designation.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Designation.DefaultCellStyle = DataGridViewCellStyle12
        Me.Designation.FillWeight = 290.0!
        Me.Designation.HeaderText = "Designation"
        Me.Designation.Name = "Designation"
        Me.Designation.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Designation.Width = 287
        '
        'Column2
        '
        Me.Column2.HeaderText = "NatureTerms"
        Me.Column2.Name = "Column2"
        Me.Column2.Visible = False
        '
        '_btnCancelOption
        '
        Me._btnCancelOption.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._btnCancelOption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._btnCancelOption.Location = New System.Drawing.Point(936, 541)
        Me._btnCancelOption.Name = "_btnCancelOption"
        Me._btnCancelOption.Size = New System.Drawing.Size(64, 23)
        Me._btnCancelOption.TabIndex = 168
        Me._btnCancelOption.Text = "Refresh"
        Me._btnCancelOption.UseVisualStyleBackColor = True
        '
        '_btnCreateOption
        '
        Me._btnCreateOption.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._btnCreateOption.ForeColor = System.Drawing.Color.Green
        Me._btnCreateOption.Location = New System.Drawing.Point(808, 541)
        Me._btnCreateOption.Name = "_btnCreateOption"
        Me._btnCreateOption.Size = New System.Drawing.Size(123, 23)
        Me._btnCreateOption.TabIndex = 167
        Me._btnCreateOption.Text = "Signature Director"
        Me._btnCreateOption.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me._ListView)
        Me.GroupBox6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular)
        Me.GroupBox6.Location = New System.Drawing.Point(-2, 0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(3, 2)
        Me.GroupBox6.TabIndex = 159
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Administration"
        '
        '_ListView
        '
        Me._ListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader15, Me.Column4, Me.Column6})
        Me._ListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me._ListView.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ListView.FullRowSelect = True
        Me._ListView.HideSelection = False
        Me._ListView.Location = New System.Drawing.Point(3, 15)
        Me._ListView.MultiSelect = False
        Me._ListView.Name = "_ListView"
        Me._ListView.Size = New System.Drawing.Size(0, 0)
        Me._ListView.TabIndex = 0
        Me._ListView.UseCompatibleStateImageBehavior = False
        Me._ListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Designation"
        Me.ColumnHeader14.Width = 419
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Type"
        Me.ColumnHeader15.Width = 88
        '
        'Column4
        '
        Me.Column4.Width = 0
        '
        'Column6
        '
        Me.Column6.Width = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me._Listview1)
        Me.GroupBox7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(0, 108)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(3, 402)
        Me.GroupBox7.TabIndex = 165
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Registered Information"
        '
        '_Listview1
        '
        BaloonToolTip15.BackColor = CType(0, Long)
        BaloonToolTip15.Centered = False
        BaloonToolTip15.DelayTime = 500
        BaloonToolTip15.ForeColor = CType(0, Long)
        BaloonToolTip15.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        BaloonToolTip15.PopupOnDemand = False
        BaloonToolTip15.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        BaloonToolTip15.TipFont = Nothing
        BaloonToolTip15.TipText = Nothing
        BaloonToolTip15.Title = Nothing
        BaloonToolTip15.VisibleTime = 5000
        Me._Listview1.BaloonToolTip = BaloonToolTip15
        Me._Listview1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me._Listview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._Listview1.EditableColumn = 0
        Me._Listview1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Listview1.FullRowSelect = True
        Me._Listview1.HideSelection = False
        Me._Listview1.Location = New System.Drawing.Point(3, 15)
        Me._Listview1.MultiSelect = False
        Me._Listview1.Name = "_Listview1"
        Me._Listview1.Size = New System.Drawing.Size(0, 384)
        Me._Listview1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me._Listview1.TabIndex = 0
        Me._Listview1.TextBox = Nothing
        Me._Listview1.UseCompatibleStateImageBehavior = False
        Me._Listview1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Designation"
        Me.ColumnHeader2.Width = 384
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Type"
        Me.ColumnHeader3.Width = 88
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 0
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 0
        '
        '_lblRegRecords
        '
        Me._lblRegRecords.AutoSize = True
        Me._lblRegRecords.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblRegRecords.Location = New System.Drawing.Point(7, 78)
        Me._lblRegRecords.Name = "_lblRegRecords"
        Me._lblRegRecords.Size = New System.Drawing.Size(89, 13)
        Me._lblRegRecords.TabIndex = 164
        Me._lblRegRecords.Text = "Ordinary Matters"
        '
        'GroupBox8
        '
        Me.GroupBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupBox8.Controls.Add(Me._dtpEndTime)
        Me.GroupBox8.Controls.Add(Me._lblBoardCallNumber)
        Me.GroupBox8.Controls.Add(Me._lblBoardCall)
        Me.GroupBox8.Controls.Add(Me._txtBoardCallLocation)
        Me.GroupBox8.Controls.Add(Me.DataGridView1)
        Me.GroupBox8.Controls.Add(Me._rbShareholder)
        Me.GroupBox8.Controls.Add(Me._rbBondholder)
        Me.GroupBox8.Controls.Add(Me._lblInstitution)
        Me.GroupBox8.Controls.Add(Me._lblMeeting)
        Me.GroupBox8.Controls.Add(Me._lblLocation)
        Me.GroupBox8.Controls.Add(Me._lblTime)
        Me.GroupBox8.Controls.Add(Me._lblEnd)
        Me.GroupBox8.Controls.Add(Me._lblDateNotice)
        Me.GroupBox8.Controls.Add(Me._lblAdjourned)
        Me.GroupBox8.Controls.Add(Me._lblQuorum)
        Me.GroupBox8.Controls.Add(Me._lbltanker)
        Me.GroupBox8.Controls.Add(Me._lblStart)
        Me.GroupBox8.Controls.Add(Me._dtpNoticeSendDate)
        Me.GroupBox8.Controls.Add(Me._dtpMeetingDate)
        Me.GroupBox8.Controls.Add(Me._txtInstitutionLocation)
        Me.GroupBox8.Controls.Add(Me._lblInstitutionLocation)
        Me.GroupBox8.Controls.Add(Me._lblBeginTime)
        Me.GroupBox8.Controls.Add(Me._lblDirectors)
        Me.GroupBox8.Controls.Add(Me._lblAdjournmentTime)
        Me.GroupBox8.Controls.Add(Me._lblQuorumNumber)
        Me.GroupBox8.Controls.Add(Me._dtpBoardCallTime)
        Me.GroupBox8.Controls.Add(Me._dtpBoardCallDate)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox8.Location = New System.Drawing.Point(0, 108)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(976, 402)
        Me.GroupBox8.TabIndex = 172
        '
        '_dtpEndTime
        '
        Me._dtpEndTime.Checked = False
        Me._dtpEndTime.CustomFormat = "HH:mm"
        Me._dtpEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me._dtpEndTime.Location = New System.Drawing.Point(248, 111)
        Me._dtpEndTime.Name = "_dtpEndTime"
        Me._dtpEndTime.ShowCheckBox = True
        Me._dtpEndTime.ShowUpDown = True
        Me._dtpEndTime.Size = New System.Drawing.Size(63, 20)
        Me._dtpEndTime.TabIndex = 184
        '
        '_lblBoardCallNumber
        '
        Me._lblBoardCallNumber.AutoSize = True
        Me._lblBoardCallNumber.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblBoardCallNumber.Location = New System.Drawing.Point(10, 56)
        Me._lblBoardCallNumber.Name = "_lblBoardCallNumber"
        Me._lblBoardCallNumber.Size = New System.Drawing.Size(174, 13)
        Me._lblBoardCallNumber.TabIndex = 182
        Me._lblBoardCallNumber.Text = "BOARD CALL NUMBER (s):"
        '
        '_lblBoardCall
        '
        Me._lblBoardCall.AutoSize = True
        Me._lblBoardCall.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblBoardCall.Location = New System.Drawing.Point(10, 30)
        Me._lblBoardCall.Name = "_lblBoardCall"
        Me._lblBoardCall.Size = New System.Drawing.Size(83, 13)
        Me._lblBoardCall.TabIndex = 182
        Me._lblBoardCall.Text = "BOARD CALL"
        '
        '_txtBoardCallLocation
        '
        Me._txtBoardCallLocation.AutoFormat = CType((WebControl.WebTextBox.AUTOFORMAT_SETTINGS.JUSTIFIED Or WebControl.WebTextBox.AUTOFORMAT_SETTINGS.CAPITALIZE_SENTENCE), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me._txtBoardCallLocation.BackColor = System.Drawing.Color.White
        Me._txtBoardCallLocation.Backcolor1 = System.Drawing.Color.White
        Me._txtBoardCallLocation.ConnectToListView = False
        Me._txtBoardCallLocation.CustomInputTypeString = Nothing
        Me._txtBoardCallLocation.EnterColor = System.Drawing.Color.Black
        Me._txtBoardCallLocation.EnterFocusColor = System.Drawing.Color.Lavender
        Me._txtBoardCallLocation.EnterForeColor = System.Drawing.Color.Black
        Me._txtBoardCallLocation.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBoardCallLocation.ForeColor = System.Drawing.Color.Black
        Me._txtBoardCallLocation.HelpString = ""
        Me._txtBoardCallLocation.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DEFAULT
        Me._txtBoardCallLocation.IsValidated = False
        Me._txtBoardCallLocation.LeaveColor = System.Drawing.Color.White
        Me._txtBoardCallLocation.LeaveFocusColor = System.Drawing.Color.White
        Me._txtBoardCallLocation.LeaveForeColor = System.Drawing.Color.Black
        Me._txtBoardCallLocation.ListView = Nothing
        Me._txtBoardCallLocation.Location = New System.Drawing.Point(247, 138)
        Me._txtBoardCallLocation.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me._txtBoardCallLocation.MandatoryField = False
        Me._txtBoardCallLocation.Max = -7.9228162514264338E+28
        Me._txtBoardCallLocation.MaxLength = 0
        Me._txtBoardCallLocation.Min = -7.9228162514264338E+28
        Me._txtBoardCallLocation.Name = "_txtBoardCallLocation"
        Me._txtBoardCallLocation.OnEnterBackMoveFocus = False
        Me._txtBoardCallLocation.OnLeftRightMoveFocus = False
        Me._txtBoardCallLocation.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NO_PRECISION
        Me._txtBoardCallLocation.RegularExpression = Nothing
        Me._txtBoardCallLocation.RegularExpressionErrorMessage = Nothing
        Me._txtBoardCallLocation.SearchColumnIndex = 0
        Me._txtBoardCallLocation.ShowHelp = False
        Me._txtBoardCallLocation.ShowMessage = False
        Me._txtBoardCallLocation.Size = New System.Drawing.Size(224, 20)
        Me._txtBoardCallLocation.TabIndex = 180
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridView1.ChangeEscape = False
        Me.DataGridView1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewCheckBoxColumn1, Me.DataGridViewCheckBoxColumn2, Me.DataGridViewCheckBoxColumn3, Me.DataGridViewCheckBoxColumn4, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.DataGridView1.DataColumns = Nothing
        Me.DataGridView1.DataColumnsTable = Nothing
        Me.DataGridView1.DataConnection = Nothing
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView1.Location = New System.Drawing.Point(143, 16)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView1.Size = New System.Drawing.Size(252, 88)
        Me.DataGridView1.TabIndex = 85
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn1.FillWeight = 14.0!
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 26
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn2.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Designation"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.Width = 130
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewCheckBoxColumn1.FalseValue = "No"
        Me.DataGridViewCheckBoxColumn1.FillWeight = 400.0!
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Fully Paid Shares/ Bonds"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn1.TrueValue = "Yes"
        Me.DataGridViewCheckBoxColumn1.Width = 38
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewCheckBoxColumn2.FalseValue = "No"
        Me.DataGridViewCheckBoxColumn2.FillWeight = 400.0!
        Me.DataGridViewCheckBoxColumn2.HeaderText = "Semi Paid Shares/ Bonds"
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        Me.DataGridViewCheckBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn2.TrueValue = "Oui"
        Me.DataGridViewCheckBoxColumn2.Width = 38
        '
        'DataGridViewCheckBoxColumn3
        '
        Me.DataGridViewCheckBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewCheckBoxColumn3.FalseValue = "Non"
        Me.DataGridViewCheckBoxColumn3.HeaderText = "Unpaid Shares/ Bonds"
        Me.DataGridViewCheckBoxColumn3.MinimumWidth = 16
        Me.DataGridViewCheckBoxColumn3.Name = "DataGridViewCheckBoxColumn3"
        Me.DataGridViewCheckBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn3.TrueValue = "Oui"
        Me.DataGridViewCheckBoxColumn3.Width = 52
        '
        'DataGridViewCheckBoxColumn4
        '
        Me.DataGridViewCheckBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewCheckBoxColumn4.HeaderText = "Not Interested Actions"
        Me.DataGridViewCheckBoxColumn4.MinimumWidth = 16
        Me.DataGridViewCheckBoxColumn4.Name = "DataGridViewCheckBoxColumn4"
        Me.DataGridViewCheckBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn4.Width = 63
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Title"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Registration"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        '_rbShareholder
        '
        Me._rbShareholder.AutoSize = True
        Me._rbShareholder.Location = New System.Drawing.Point(143, 340)
        Me._rbShareholder.Name = "_rbShareholder"
        Me._rbShareholder.Size = New System.Drawing.Size(14, 13)
        Me._rbShareholder.TabIndex = 176
        Me._rbShareholder.TabStop = True
        Me._rbShareholder.Text = "Shareholders"
        Me._rbShareholder.UseVisualStyleBackColor = True
        '
        '_rbBondholder
        '
        Me._rbBondholder.AutoSize = True
        Me._rbBondholder.Checked = True
        Me._rbBondholder.Location = New System.Drawing.Point(143, 321)
        Me._rbBondholder.Name = "_rbBondholder"
        Me._rbBondholder.Size = New System.Drawing.Size(14, 13)
        Me._rbBondholder.TabIndex = 177
        Me._rbBondholder.TabStop = True
        Me._rbBondholder.Text = "Bondholders"
        Me._rbBondholder.UseVisualStyleBackColor = True
        '
        '_lblInstitution
        '
        Me._lblInstitution.BackColor = System.Drawing.Color.DarkGray
        Me._lblInstitution.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInstitution.ForeColor = System.Drawing.Color.Green
        Me._lblInstitution.Location = New System.Drawing.Point(10, 241)
        Me._lblInstitution.Name = "_lblInstitution"
        Me._lblInstitution.Size = New System.Drawing.Size(364, 14)
        Me._lblInstitution.TabIndex = 175
        Me._lblInstitution.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMeeting
        '
        Me._lblMeeting.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMeeting.ForeColor = System.Drawing.Color.Green
        Me._lblMeeting.Location = New System.Drawing.Point(10, 3)
        Me._lblMeeting.Name = "_lblMeeting"
        Me._lblMeeting.Size = New System.Drawing.Size(364, 14)
        Me._lblMeeting.TabIndex = 177
        Me._lblMeeting.Text = "MEETING"
        Me._lblMeeting.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblLocation
        '
        Me._lblLocation.BackColor = System.Drawing.Color.DarkGray
        Me._lblLocation.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLocation.ForeColor = System.Drawing.Color.Green
        Me._lblLocation.Location = New System.Drawing.Point(203, 342)
        Me._lblLocation.Name = "_lblLocation"
        Me._lblLocation.Size = New System.Drawing.Size(34, 13)
        Me._lblLocation.TabIndex = 182
        Me._lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblTime
        '
        Me._lblTime.AutoSize = True
        Me._lblTime.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblTime.ForeColor = System.Drawing.Color.Red
        Me._lblTime.Location = New System.Drawing.Point(16, 343)
        Me._lblTime.Name = "_lblTime"
        Me._lblTime.Size = New System.Drawing.Size(44, 13)
        Me._lblTime.TabIndex = 181
        Me._lblTime.Text = "Begin:"
        '
        '_lblEnd
        '
        Me._lblEnd.AutoSize = True
        Me._lblEnd.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEnd.ForeColor = System.Drawing.Color.Red
        Me._lblEnd.Location = New System.Drawing.Point(16, 371)
        Me._lblEnd.Name = "_lblEnd"
        Me._lblEnd.Size = New System.Drawing.Size(37, 13)
        Me._lblEnd.TabIndex = 181
        Me._lblEnd.Text = "Close:"
        '
        '_lblDateNotice
        '
        Me._lblDateNotice.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDateNotice.ForeColor = System.Drawing.Color.Green
        Me._lblDateNotice.Location = New System.Drawing.Point(203, 83)
        Me._lblDateNotice.Name = "_lblDateNotice"
        Me._lblDateNotice.Size = New System.Drawing.Size(34, 13)
        Me._lblDateNotice.TabIndex = 176
        Me._lblDateNotice.Text = "TBD"
        Me._lblDateNotice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblAdjourned
        '
        Me._lblAdjourned.AutoSize = True
        Me._lblAdjourned.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblAdjourned.Location = New System.Drawing.Point(203, 371)
        Me._lblAdjourned.Name = "_lblAdjourned"
        Me._lblAdjourned.Size = New System.Drawing.Size(34, 13)
        Me._lblAdjourned.TabIndex = 175
        Me._lblAdjourned.Text = "TBD"
        '
        '_lblQuorum
        '
        Me._lblQuorum.AutoSize = True
        Me._lblQuorum.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblQuorum.Location = New System.Drawing.Point(203, 322)
        Me._lblQuorum.Name = "_lblQuorum"
        Me._lblQuorum.Size = New System.Drawing.Size(34, 13)
        Me._lblQuorum.TabIndex = 186
        Me._lblQuorum.Text = "TBD"
        '
        '_lbltanker
        '
        Me._lbltanker.AutoSize = True
        Me._lbltanker.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbltanker.ForeColor = System.Drawing.Color.Red
        Me._lbltanker.Location = New System.Drawing.Point(203, 106)
        Me._lbltanker.Name = "_lbltanker"
        Me._lbltanker.Size = New System.Drawing.Size(34, 13)
        Me._lbltanker.TabIndex = 177
        Me._lbltanker.Text = "TBD"
        '
        '_lblStart
        '
        Me._lblStart.AutoSize = True
        Me._lblStart.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblStart.Location = New System.Drawing.Point(10, 276)
        Me._lblStart.Name = "_lblStart"
        Me._lblStart.Size = New System.Drawing.Size(120, 13)
        Me._lblStart.TabIndex = 179
        Me._lblStart.Text = "NUMBER OF ATTENDEE"
        '
        '_dtpNoticeSendDate
        '
        Me._dtpNoticeSendDate.Checked = False
        Me._dtpNoticeSendDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me._dtpNoticeSendDate.Location = New System.Drawing.Point(143, 16)
        Me._dtpNoticeSendDate.Name = "_dtpNoticeSendDate"
        Me._dtpNoticeSendDate.ShowCheckBox = True
        Me._dtpNoticeSendDate.Size = New System.Drawing.Size(101, 20)
        Me._dtpNoticeSendDate.TabIndex = 80
        '
        '_dtpMeetingDate
        '
        Me._dtpMeetingDate.Checked = False
        Me._dtpMeetingDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me._dtpMeetingDate.Location = New System.Drawing.Point(143, 81)
        Me._dtpMeetingDate.Name = "_dtpMeetingDate"
        Me._dtpMeetingDate.ShowCheckBox = True
        Me._dtpMeetingDate.Size = New System.Drawing.Size(101, 20)
        Me._dtpMeetingDate.TabIndex = 83
        '
        '_txtInstitutionLocation
        '
        Me._txtInstitutionLocation.AutoFormat = CType((WebControl.WebTextBox.AUTOFORMAT_SETTINGS.JUSTIFIED Or WebControl.WebTextBox.AUTOFORMAT_SETTINGS.CAPITALIZE_SENTENCE), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me._txtInstitutionLocation.BackColor = System.Drawing.Color.White
        Me._txtInstitutionLocation.Backcolor1 = System.Drawing.Color.White
        Me._txtInstitutionLocation.ConnectToListView = False
        Me._txtInstitutionLocation.CustomInputTypeString = Nothing
        Me._txtInstitutionLocation.EnterColor = System.Drawing.Color.Black
        Me._txtInstitutionLocation.EnterFocusColor = System.Drawing.Color.Lavender
        Me._txtInstitutionLocation.EnterForeColor = System.Drawing.Color.Black
        Me._txtInstitutionLocation.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtInstitutionLocation.ForeColor = System.Drawing.Color.Black
        Me._txtInstitutionLocation.HelpString = ""
        Me._txtInstitutionLocation.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DEFAULT
        Me._txtInstitutionLocation.IsValidated = False
        Me._txtInstitutionLocation.LeaveColor = System.Drawing.Color.White
        Me._txtInstitutionLocation.LeaveFocusColor = System.Drawing.Color.White
        Me._txtInstitutionLocation.LeaveForeColor = System.Drawing.Color.Black
        Me._txtInstitutionLocation.ListView = Nothing
        Me._txtInstitutionLocation.Location = New System.Drawing.Point(247, 164)
        Me._txtInstitutionLocation.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me._txtInstitutionLocation.MandatoryField = False
        Me._txtInstitutionLocation.Max = -7.9228162514264338E+28
        Me._txtInstitutionLocation.MaxLength = 0
        Me._txtInstitutionLocation.Min = -7.9228162514264338E+28
        Me._txtInstitutionLocation.Name = "_txtInstitutionLocation"
        Me._txtInstitutionLocation.OnEnterBackMoveFocus = False
        Me._txtInstitutionLocation.OnLeftRightMoveFocus = False
        Me._txtInstitutionLocation.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NO_PRECISION
        Me._txtInstitutionLocation.RegularExpression = Nothing
        Me._txtInstitutionLocation.RegularExpressionErrorMessage = Nothing
        Me._txtInstitutionLocation.SearchColumnIndex = 0
        Me._txtInstitutionLocation.ShowHelp = False
        Me._txtInstitutionLocation.ShowMessage = False
        Me._txtInstitutionLocation.Size = New System.Drawing.Size(224, 20)
        Me._txtInstitutionLocation.TabIndex = 85
        '
        '_lblInstitutionLocation
        '
        Me._lblInstitutionLocation.AutoSize = True
        Me._lblInstitutionLocation.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInstitutionLocation.ForeColor = System.Drawing.Color.Red
        Me._lblInstitutionLocation.Location = New System.Drawing.Point(11, 166)
        Me._lblInstitutionLocation.Name = "_lblInstitutionLocation"
        Me._lblInstitutionLocation.Size = New System.Drawing.Size(112, 13)
        Me._lblInstitutionLocation.TabIndex = 178
        Me._lblInstitutionLocation.Text = "INSTITUTION LOCATION:"
        '
        '_lblBeginTime
        '
        Me._lblBeginTime.AutoSize = True
        Me._lblBeginTime.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblBeginTime.Location = New System.Drawing.Point(10, 104)
        Me._lblBeginTime.Name = "_lblBeginTime"
        Me._lblBeginTime.Size = New System.Drawing.Size(106, 13)
        Me._lblBeginTime.TabIndex = 174
        Me._lblBeginTime.Text = "BEGINNING TIME:"
        '
        '_lblDirectors
        '
        Me._lblDirectors.AutoSize = True
        Me._lblDirectors.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDirectors.ForeColor = System.Drawing.Color.Red
        Me._lblDirectors.Location = New System.Drawing.Point(10, 298)
        Me._lblDirectors.Name = "_lblDirectors"
        Me._lblDirectors.Size = New System.Drawing.Size(364, 14)
        Me._lblDirectors.TabIndex = 173
        Me._lblDirectors.Text = "TBD"
        '
        '_lblAdjournmentTime
        '
        Me._lblAdjournmentTime.AutoSize = True
        Me._lblAdjournmentTime.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblAdjournmentTime.Location = New System.Drawing.Point(10, 373)
        Me._lblAdjournmentTime.Name = "_lblAdjournmentTime"
        Me._lblAdjournmentTime.Size = New System.Drawing.Size(120, 13)
        Me._lblAdjournmentTime.TabIndex = 176
        Me._lblAdjournmentTime.Text = "TIME OF ADJOURNMENT:"
        '
        '_lblQuorumNumber
        '
        Me._lblQuorumNumber.AutoSize = True
        Me._lblQuorumNumber.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblQuorumNumber.Location = New System.Drawing.Point(11, 322)
        Me._lblQuorumNumber.Name = "_lblQuorumNumber"
        Me._lblQuorumNumber.Size = New System.Drawing.Size(97, 13)
        Me._lblQuorumNumber.TabIndex = 179
        Me._lblQuorumNumber.Text = "QUORUM ACHIEVED:"
        '
        '_dtpBoardCallTime
        '
        Me._dtpBoardCallTime.Checked = False
        Me._dtpBoardCallTime.CustomFormat = "HH:mm"
        Me._dtpBoardCallTime.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me._dtpBoardCallTime.Location = New System.Drawing.Point(247, 106)
        Me._dtpBoardCallTime.Name = "_dtpBoardCallTime"
        Me._dtpBoardCallTime.ShowCheckBox = True
        Me._dtpBoardCallTime.ShowUpDown = True
        Me._dtpBoardCallTime.Size = New System.Drawing.Size(63, 20)
        Me._dtpBoardCallTime.TabIndex = 80
        '
        '_dtpBoardCallDate
        '
        Me._dtpBoardCallDate.Checked = False
        Me._dtpBoardCallDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me._dtpBoardCallDate.Location = New System.Drawing.Point(143, 53)
        Me._dtpBoardCallDate.Name = "_dtpBoardCallDate"
        Me._dtpBoardCallDate.ShowCheckBox = True
        Me._dtpBoardCallDate.Size = New System.Drawing.Size(101, 20)
        Me._dtpBoardCallDate.TabIndex = 80
        '
        '_txtBoardCallNumber
        '
        Me._txtBoardCallNumber.AutoFormat = CType((WebControl.WebTextBox.AUTOFORMAT_SETTINGS.JUSTIFIED Or WebControl.WebTextBox.AUTOFORMAT_SETTINGS.CAPITALIZE_SENTENCE), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me._txtBoardCallNumber.BackColor = System.Drawing.Color.White
        Me._txtBoardCallNumber.Backcolor1 = System.Drawing.Color.White
        Me._txtBoardCallNumber.ConnectToListView = False
        Me._txtBoardCallNumber.CustomInputTypeString = Nothing
        Me._txtBoardCallNumber.EnterColor = System.Drawing.Color.Black
        Me._txtBoardCallNumber.EnterFocusColor = System.Drawing.Color.Lavender
        Me._txtBoardCallNumber.EnterForeColor = System.Drawing.Color.Black
        Me._txtBoardCallNumber.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBoardCallNumber.ForeColor = System.Drawing.Color.Black
        Me._txtBoardCallNumber.HelpString = ""
        Me._txtBoardCallNumber.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DEFAULT
        Me._txtBoardCallNumber.IsValidated = False
        Me._txtBoardCallNumber.LeaveColor = System.Drawing.Color.White
        Me._txtBoardCallNumber.LeaveFocusColor = System.Drawing.Color.White
        Me._txtBoardCallNumber.LeaveForeColor = System.Drawing.Color.Black
        Me._txtBoardCallNumber.ListView = Nothing
        Me._txtBoardCallNumber.Location = New System.Drawing.Point(143, 277)
        Me._txtBoardCallNumber.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me._txtBoardCallNumber.MandatoryField = False
        Me._txtBoardCallNumber.Max = -7.9228162514264338E+28
        Me._txtBoardCallNumber.MaxLength = 0
        Me._txtBoardCallNumber.Min = -7.9228162514264338E+28
        Me._txtBoardCallNumber.Multiline = True
        Me._txtBoardCallNumber.Name = "_txtBoardCallNumber"
        Me._txtBoardCallNumber.OnEnterBackMoveFocus = False
        Me._txtBoardCallNumber.OnLeftRightMoveFocus = False
        Me._txtBoardCallNumber.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NO_PRECISION
        Me._txtBoardCallNumber.RegularExpression = Nothing
        Me._txtBoardCallNumber.RegularExpressionErrorMessage = Nothing
        Me._txtBoardCallNumber.SearchColumnIndex = 0
        Me._txtBoardCallNumber.ShowHelp = False
        Me._txtBoardCallNumber.ShowMessage = False
        Me._txtBoardCallNumber.Size = New System.Drawing.Size(26, 20)
        Me._txtBoardCallNumber.TabIndex = 85
        '
        '_lblBoardCallHour
        '
        Me._lblBoardCallHour.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._lblBoardCallHour.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular)
        Me._lblBoardCallHour.ForeColor = System.Drawing.Color.Green
        Me._lblBoardCallHour.Location = New System.Drawing.Point(203, 277)
        Me._lblBoardCallHour.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me._lblBoardCallHour.Name = "_lblBoardCallHour"
        Me._lblBoardCallHour.Size = New System.Drawing.Size(34, 13)
        Me._lblBoardCallHour.TabIndex = 176
        Me._lblBoardCallHour.Text = "TBD"
        Me._lblBoardCallHour.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_btnEliminateTerm
        '
        Me._btnEliminateTerm.BackColor = System.Drawing.Color.Transparent
        Me._btnEliminateTerm.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._btnEliminateTerm.Image = My.Resources.Resources.close
        Me._btnEliminateTerm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._btnEliminateTerm.Location = New System.Drawing.Point(286, 540)
        Me._btnEliminateTerm.Name = "_btnEliminateTerm"
        Me._btnEliminateTerm.Size = New System.Drawing.Size(126, 23)
        Me._btnEliminateTerm.TabIndex = 165
        Me._btnEliminateTerm.Text = "&Eliminate instance"
        Me._btnEliminateTerm.UseVisualStyleBackColor = True
        '
        '_btnConfirmTerms
        '
        Me._btnConfirmTerms.BackColor = System.Drawing.Color.Transparent
        Me._btnConfirmTerms.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._btnConfirmTerms.Image = My.Resources.Resources.save
        Me._btnConfirmTerms.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._btnConfirmTerms.Location = New System.Drawing.Point(157, 541)
        Me._btnConfirmTerms.Name = "_btnConfirmTerms"
        Me._btnConfirmTerms.Size = New System.Drawing.Size(123, 22)
        Me._btnConfirmTerms.TabIndex = 1
        Me._btnConfirmTerms.Text = "&Confirm Data"
        Me._btnConfirmTerms.UseVisualStyleBackColor = False
        '
        '_chkAllPeople
        '
        Me._chkAllPeople.AutoSize = True
        Me._chkAllPeople.Location = New System.Drawing.Point(10, 545)
        Me._chkAllPeople.Name = "_chkAllPeople"
        Me._chkAllPeople.Size = New System.Drawing.Size(133, 16)
        Me._chkAllPeople.TabIndex = 160
        Me._chkAllPeople.Text = "Select all directors"
        Me._chkAllPeople.UseVisualStyleBackColor = True
        Me._chkAllPeople.Visible = False
        '
        '_lvwAttendingMembers
        '
        BaloonToolTip16.BackColor = CType(0, Long)
        BaloonToolTip16.Centered = False
        BaloonToolTip16.DelayTime = 500
        BaloonToolTip16.ForeColor = CType(0, Long)
        BaloonToolTip16.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        BaloonToolTip16.PopupOnDemand = False
        BaloonToolTip16.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        BaloonToolTip16.TipFont = Nothing
        BaloonToolTip16.TipText = Nothing
        BaloonToolTip16.Title = Nothing
        BaloonToolTip16.VisibleTime = 5000
        Me._lvwAttendingMembers.BaloonToolTip = BaloonToolTip16
        Me._lvwAttendingMembers.CheckBoxes = True
        Me._lvwAttendingMembers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me._lvwAttendingMembers.EditableColumn = 0
        Me._lvwAttendingMembers.FullRowSelect = True
        Me._lvwAttendingMembers.HideSelection = False
        Me._lvwAttendingMembers.Location = New System.Drawing.Point(10, 37)
        Me._lvwAttendingMembers.MultiSelect = False
        Me._lvwAttendingMembers.Name = "_lvwAttendingMembers"
        Me._lvwAttendingMembers.Size = New System.Drawing.Size(104, 66)
        Me._lvwAttendingMembers.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me._lvwAttendingMembers.TabIndex = 161
        Me._lvwAttendingMembers.TextBox = Nothing
        Me._lvwAttendingMembers.UseCompatibleStateImageBehavior = False
        Me._lvwAttendingMembers.View = System.Windows.Forms.View.Details
        Me._lvwAttendingMembers.Visible = False
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Designation"
        Me.ColumnHeader6.Width = 91
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Type"
        Me.ColumnHeader7.Width = 88
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Width = 0
        '
        'ContextMenuStrip1_Contract
        '
        Me.ContextMenuStrip1_Contract.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteToolStripMenuItem})
        Me.ContextMenuStrip1_Contract.Name = "ContextMenuStrip1_contract"
        Me.ContextMenuStrip1_Contract.Size = New System.Drawing.Size(77, 26)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Image = My.Resources.Resources.delete
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(76, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'ContextMenuStrip2_common_clause
        '
        Me.ContextMenuStrip2_common_clause.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToolStripMenuItem})
        Me.ContextMenuStrip2_common_clause.Name = "ContextMenuStrip1_contract"
        Me.ContextMenuStrip2_common_clause.Size = New System.Drawing.Size(77, 26)
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = My.Resources.Resources._Select
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(76, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveToolStripMenuItem1})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip1_contract"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(77, 26)
        '
        'RemoveToolStripMenuItem1
        '
        Me.RemoveToolStripMenuItem1.Image = My.Resources.Resources.Cross
        Me.RemoveToolStripMenuItem1.Name = "RemoveToolStripMenuItem1"
        Me.RemoveToolStripMenuItem1.Size = New System.Drawing.Size(76, 22)
        Me.RemoveToolStripMenuItem1.Text = "Delete"
        '
        'frm_BoardMeeting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 570)
        Me.Controls.Add(Me._GradientPanel)
        Me.DoubleBuffered = True
        Me.KeyPreview = True
        Me.Name = "frm_BoardMeeting"
        Me.Text = "OTHER DOCUMENT"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me._GradientPanel.ResumeLayout(False)
        Me._GradientPanel.PerformLayout()
        Me._GByArgentBusinessInformation.ResumeLayout(False)
        Me._GByArgentBusinessInformation.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me._GrpDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1_Contract.ResumeLayout(False)
        Me.ContextMenuStrip2_common_clause.ResumeLayout(False)
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnRefresh)
        Me.btnExit = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnExit)
        Me.dgvPresent = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.dgvPresent)
        Me.dgvDelegate = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.dgvDelegate)
        Me.txtSearch = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSearch)
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnSave)
        Me.ContextMenuStripMeetings = New System.Windows.Forms.ContextMenuStrip()
        Me.mnuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStripMeetings.Items.Add(Me.mnuDelete)
        Me.dgv_Mem_list = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.dgv_Mem_list)
        Me.PnlBalSheet = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.PnlBalSheet)
        Me.lstBx_Available = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lstBx_Available)
        Me.lstBx_Apt = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lstBx_Apt)
        Me.btn_Add = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Add)
        Me.btn_Remove = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Remove)
        Me.mnu_Add = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStripMeetings.Items.Add(Me.mnu_Add)
        Me.mnu_Remove = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStripMeetings.Items.Add(Me.mnu_Remove)
        Me.chkBx_Other = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkBx_Other)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button1)
        Me.btnResolMaster = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnResolMaster)
        Me.chkselectall = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkselectall)
        Me.btn_mnually = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_mnually)
        Me.GradientPanel21 = New UIComponents.GradientPanel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label38)
        Me.ButtonSaveMeeting = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.ButtonSaveMeeting)
        Me.NewMeetingButton = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.NewMeetingButton)
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox16)
        Me.DateTimePickerMeetingEnd = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePickerMeetingEnd)
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label39)
        Me.WebTextBoxMeetingLocation = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBoxMeetingLocation)
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label40)
        Me.DateTimePickerMeetingStart = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePickerMeetingStart)
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label47)
        Me.DataGridViewPlanned = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.DataGridViewPlanned)
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label48)
        Me.DateTimePickerMeetingDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePickerMeetingDate)
        Me.WebTextBoxMeetingNumber = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBoxMeetingNumber)
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label49)
        Me.DataGridViewIssued = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.DataGridViewIssued)
        Me.WebListView1 = New WebControl.WebListView()
        Me.Controls.Add(Me.WebListView1)
        Me.phase = New System.Windows.Forms.ColumnHeader()
        Me.code1 = New System.Windows.Forms.ColumnHeader()
        Me.description1 = New System.Windows.Forms.ColumnHeader()
        Me.WebTextBoxMeetingSearch = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBoxMeetingSearch)
        Me.CheckBoxMeetingRegistration = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBoxMeetingRegistration)
        Me.Code = New System.Windows.Forms.ColumnHeader()
        Me.Description = New System.Windows.Forms.ColumnHeader()
        Me.Item = New System.Windows.Forms.ColumnHeader()
        Me.DateTimePickerMeetingsSearchDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePickerMeetingsSearchDate)
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label52)
        Me.code2 = New System.Windows.Forms.ColumnHeader()
        Me.DeleteToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewMeetingFileUploadSecurityInfo = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.NewMeetingFileUploadSecurityInfo)
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label25)
        Me.LabelMeetingRegistration = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LabelMeetingRegistration)
        Me.LabelMeetingLocation = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LabelMeetingLocation)
        Me.LabelMeetingDate = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LabelMeetingDate)
        Me.PanelMeeting = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.PanelMeeting)
        Me.GroupBoxMeetingRegistrationFile = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBoxMeetingRegistrationFile)
        Me.GroupBox43 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox43)
        Me.WebListView14 = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.WebListView14)
        Me.ColumnHeader73 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader74 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader75 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader76 = New System.Windows.Forms.ColumnHeader()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label53)
        Me.ButtonMeetingRegularisationWordToPDF = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.ButtonMeetingRegularisationWordToPDF)
        Me.ButtonViewMeetingRegularisationWordPDF = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.ButtonViewMeetingRegularisationWordPDF)
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label54)
        Me.ContextMenuStripMeetingLetterWordDelete = New System.Windows.Forms.ContextMenuStrip()
        Me.ToolStripMenuItemMeetingLetterWordDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStripMeetingLetterWordPDFDelete = New System.Windows.Forms.ContextMenuStrip()
        Me.ToolStripMenuItemMeetingLetterPDFDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label55)
        Me.LabelMeetingDescription = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LabelMeetingDescription)
        Me.LabelMeetingNumber = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LabelMeetingNumber)
        Me.LabelMeetingDateStart = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LabelMeetingDateStart)
        Me.LabelMeetingDateEnd = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LabelMeetingDateEnd)
        Me.WebTextBoxMeetingDescription = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBoxMeetingDescription)
        Me.WebListViewMeeting = New WebControl.WebListView()
        Me.Controls.Add(Me.WebListViewMeeting)
        Me.RadioButtonMeetingSearchDateEqual = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadioButtonMeetingSearchDateEqual)
        Me.RadioButtonMeetingSearchDateBefore = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadioButtonMeetingSearchDateBefore)
        Me.GroupBoxMeetingDate = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBoxMeetingDate)
        Me.GroupBoxMeetingDateRange = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBoxMeetingDateRange)
        Me.ButtonMeetingSearchReset = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.ButtonMeetingSearchReset)
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WebTextBoxSearchMeetingCityCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBoxSearchMeetingCityCode)
        Me.LabelSearchMeetingCityCode = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LabelSearchMeetingCityCode)
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label56)
        Me.WebTextBoxSearchMeetingCityName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBoxSearchMeetingCityName)
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.dt_Appointment = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dt_Appointment)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.txt_no = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_no)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.dtp_meettime = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_meettime)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.gdv_Dirpresent = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.gdv_Dirpresent)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.dtp_Date = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Date)
        Me.txt_place = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_place)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.gdv_otherInvite = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.gdv_otherInvite)
        Me.lvw_advcheck = New WebControl.WebListView()
        Me.Controls.Add(Me.lvw_advcheck)
        Me.txt_Name = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Name)
        Me.chk_advancesearch = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_advancesearch)
        Me.ResolutionName = New System.Windows.Forms.ColumnHeader()
        Me.ResId = New System.Windows.Forms.ColumnHeader()
        Me.TypeId = New System.Windows.Forms.ColumnHeader()
        Me.dtp_prvMeetDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_prvMeetDate)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.Id = New System.Windows.Forms.ColumnHeader()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip()
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnNew)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Panel2)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox2)
        Me.GrpResForMeeting = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GrpResForMeeting)
        Me.lvw_ResForMeeting = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvw_ResForMeeting)
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.BtnRemoveResForMeeting = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.BtnRemoveResForMeeting)
        Me.BtnAddResForMeeting = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.BtnAddResForMeeting)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.CMSAddResForMeeting = New System.Windows.Forms.ContextMenuStrip()
        Me.TsAddToMeeting = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSRemoveResForMeeting = New System.Windows.Forms.ContextMenuStrip()
        Me.TsRemoveFromMeeting = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label18)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label17)
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label20)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label19)
        Me.txtPlaceOfMeeting = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPlaceOfMeeting)
        Me.lvw_ResMaster = New WebControl.WebListView()
        Me.Controls.Add(Me.lvw_ResMaster)
        Me.rdoOther = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rdoOther)
        Me.rdoRegisteredOffice = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rdoRegisteredOffice)
        Me.btn_print = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_print)
        Me.Col_DelName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_OtherDesig = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_OtherId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Desig = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Attend = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Col_IsEntiled = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Col_Is_FMTA = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Col_IsChairman = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Col_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_DirMasId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txt_totdir = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_totdir)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.txt_absentdir = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_absentdir)
        Me.btn_addresolution = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_addresolution)
        Me.chk_Attend = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_Attend)
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label22)
        Me.Txt_NoboardMeeting = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_NoboardMeeting)
        Me.dtp_Tomeettime = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Tomeettime)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label21)
        Me.btn_video = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_video)
        Me.DGBRDetails = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.DGBRDetails)
        Me.DataGridView_Attend = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.DataGridView_Attend)
        Me.lsv_SubJectMeet = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lsv_SubJectMeet)
        Me.btn_addSubJectMeeting = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_addSubJectMeeting)
        Me.txtchang_SubJectname = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtchang_SubJectname)
        Me.txtSetS_SubJectMeeting = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSetS_SubJectMeeting)
        Me.txtsubJectMeeting = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtsubJectMeeting)
        Me.dtp_requi = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_requi)
        Me.dtp_Completefrom = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Completefrom)
        Me.dtp_pickto = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_pickto)
        Me.dtp_reqi2 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_reqi2)
        Me.btn_Word = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Word)
        Me.rdo_AllAttend = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rdo_AllAttend)
        Me.txtcomsearch = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtcomsearch)
        Me.txt_pickup4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_pickup4)
        Me.txt_pickup3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_pickup3)
        Me.chk_showAttend = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_showAttend)
        Me.chk_Resolu = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.chk_Resolu)
        Me.lbl_TopicCount = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_TopicCount)
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.ListView2)
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnUpdate)
        Me.dtpMeetDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpMeetDate)
        Me.txtTotDir = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtTotDir)
        Me.txtPlace = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPlace)
        Me.txtAttDir = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAttDir)
        Me.txtAttedDirAL = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAttedDirAL)
        Me.txtMeetNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtMeetNo)
        Me.rbVirtual = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbVirtual)
        Me.txtMediatorName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtMediatorName)
        Me.dtpPreMeetDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpPreMeetDate)
        Me.dtpMeetNoticeDte = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpMeetNoticeDte)
        Me.dtpChairManTime = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpChairManTime)
        Me.dtpTimeNotice = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpTimeNotice)
        Me.TreeView1 = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.TreeView1)
        Me.rbNotAvail = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbNotAvail)
        Me.menureject = New System.Windows.Forms.ContextMenuStrip()
        Me.txtBx_MPresent = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBx_MPresent)
        Me.txtBx_MApp = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBx_MApp)
        Me.txtBx_Total = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBx_Total)
        Me.cms_Available = New System.Windows.Forms.ContextMenuStrip()
        Me.cms_Apt = New System.Windows.Forms.ContextMenuStrip()
        Me.txtBx_Other = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBx_Other)
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblStatus)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents _GradientPanel As UIComponents.GradientPanel
    Friend WithEvents _btnAddNotice As System.Windows.Forms.Button
    Friend WithEvents _btnDisplayMeeting As System.Windows.Forms.Button
    Friend WithEvents _lblNewNotice As System.Windows.Forms.Label
    Friend WithEvents _btnClose As System.Windows.Forms.Button
    Friend WithEvents _GByArgentBusinessInformation As System.Windows.Forms.GroupBox
    Friend WithEvents _chkRestriction As System.Windows.Forms.CheckBox
    Friend WithEvents _lblClauseStatment As System.Windows.Forms.Label
    Friend WithEvents _txtClauseStatment As WebControl.WebTextBox
    Friend WithEvents _txtEffectiveDate As WebControl.WebTextBox
    Friend WithEvents _lblEffectiveDate As System.Windows.Forms.Label
    Friend WithEvents _txtDescClauseStatment As WebControl.WebTextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents _btnEliminateTerms As System.Windows.Forms.Button
    Friend WithEvents _txtConfirmTerms As WebControl.WebTextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents _GrpDataGridView As GenericDataGridView.GenericDataGridView
    Friend WithEvents id_Terms As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Designation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _btnCancelOption As System.Windows.Forms.Button
    Friend WithEvents _btnCreateOption As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents _ListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Column4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Column6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents _Listview1 As WebControl.WebListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _lblRegRecords As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.Panel
    Friend WithEvents _dtpEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents _lblBoardCallNumber As System.Windows.Forms.Label
    Friend WithEvents _lblBoardCall As System.Windows.Forms.Label
    Friend WithEvents _txtBoardCallLocation As WebControl.WebTextBox
    Friend WithEvents DataGridView1 As GenericDataGridView.GenericDataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn4 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _rbShareholder As System.Windows.Forms.RadioButton
    Friend WithEvents _rbBondholder As System.Windows.Forms.RadioButton
    Friend WithEvents _lblInstitution As System.Windows.Forms.Label
    Friend WithEvents _lblMeeting As System.Windows.Forms.Label
    Friend WithEvents _lblLocation As System.Windows.Forms.Label
    Friend WithEvents _lblTime As System.Windows.Forms.Label
    Friend WithEvents _lblEnd As System.Windows.Forms.Label
    Friend WithEvents _lblDateNotice As System.Windows.Forms.Label
    Friend WithEvents _lblAdjourned As System.Windows.Forms.Label
    Friend WithEvents _lblQuorum As System.Windows.Forms.Label
    Friend WithEvents _lbltanker As System.Windows.Forms.Label
    Friend WithEvents _lblStart As System.Windows.Forms.Label
    Friend WithEvents _dtpNoticeSendDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents _dtpMeetingDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents _txtInstitutionLocation As WebControl.WebTextBox
    Friend WithEvents _lblInstitutionLocation As System.Windows.Forms.Label
    Friend WithEvents _lblBeginTime As System.Windows.Forms.Label
    Friend WithEvents _lblDirectors As System.Windows.Forms.Label
    Friend WithEvents _lblAdjournmentTime As System.Windows.Forms.Label
    Friend WithEvents _lblQuorumNumber As System.Windows.Forms.Label
    Friend WithEvents _dtpBoardCallTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents _dtpBoardCallDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents _txtBoardCallNumber As WebControl.WebTextBox
    Friend WithEvents _lblBoardCallHour As System.Windows.Forms.Label
    Friend WithEvents _btnEliminateTerm As System.Windows.Forms.Button
    Friend WithEvents _btnConfirmTerms As System.Windows.Forms.Button
    Friend WithEvents _chkAllPeople As System.Windows.Forms.CheckBox
    Friend WithEvents _lvwAttendingMembers As WebControl.WebListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuStrip1_Contract As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2_common_clause As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RemoveToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
#End Region

    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents dgvPresent As System.Windows.Forms.DataGridView
    Friend WithEvents dgvDelegate As System.Windows.Forms.DataGridView
    Friend WithEvents txtSearch As WebControl.WebTextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents mnuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgv_Mem_list As System.Windows.Forms.DataGridView
    Friend WithEvents PnlBalSheet As System.Windows.Forms.Button
    Friend WithEvents lstBx_Available As System.Windows.Forms.ListView
    Friend WithEvents lstBx_Apt As System.Windows.Forms.ListView
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents btn_Remove As System.Windows.Forms.Button
    Friend WithEvents mnu_Add As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Remove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkBx_Other As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnResolMaster As System.Windows.Forms.Button
    Friend WithEvents chkselectall As System.Windows.Forms.CheckBox
    Friend WithEvents btn_mnually As System.Windows.Forms.Button
    Friend WithEvents DGBRDetails As GenericDataGridView.GenericDataGridView
    Friend WithEvents DataGridView_Attend As GenericDataGridView.GenericDataGridView
    Friend WithEvents lsv_SubJectMeet As System.Windows.Forms.ListView
    Friend WithEvents btn_addSubJectMeeting As System.Windows.Forms.Button
    Friend WithEvents txtchang_SubJectname As WebControl.WebTextBox
    Friend WithEvents txtSetS_SubJectMeeting As WebControl.WebTextBox
    Friend WithEvents txtsubJectMeeting As WebControl.WebTextBox
    Friend WithEvents dtp_requi As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_Completefrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_pickto As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_reqi2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn_Word As System.Windows.Forms.Button
    Friend WithEvents rdo_AllAttend As System.Windows.Forms.RadioButton
    Friend WithEvents txtcomsearch As WebControl.WebTextBox
    Friend WithEvents txt_pickup4 As WebControl.WebTextBox
    Friend WithEvents txt_pickup3 As WebControl.WebTextBox
    Friend WithEvents chk_showAttend As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Resolu As System.Windows.Forms.ListView
    Friend WithEvents lbl_TopicCount As System.Windows.Forms.Label
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents dtpMeetDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtTotDir As WebControl.WebTextBox
    Friend WithEvents txtPlace As WebControl.WebTextBox
    Friend WithEvents txtAttDir As WebControl.WebTextBox
    Friend WithEvents txtAttedDirAL As WebControl.WebTextBox
    Friend WithEvents txtMeetNo As WebControl.WebTextBox
    Friend WithEvents rbVirtual As WebControl.WebRadioButton
    Friend WithEvents txtMediatorName As WebControl.WebTextBox
    Friend WithEvents dtpPreMeetDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpMeetNoticeDte As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpChairManTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpTimeNotice As System.Windows.Forms.DateTimePicker
    Friend WithEvents TreeView1 As System.Windows.Forms.ListView
    Friend WithEvents rbNotAvail As WebControl.WebRadioButton
    Friend WithEvents menureject As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents txtBx_MPresent As WebControl.WebTextBox
    Friend WithEvents txtBx_MApp As WebControl.WebTextBox
    Friend WithEvents txtBx_Total As WebControl.WebTextBox
    Friend WithEvents cms_Available As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cms_Apt As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents txtBx_Other As WebControl.WebTextBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
End Class
