<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_AccountType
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_AccountType))
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.btn_video = New System.Windows.Forms.Button
        Me.btn_Clear = New System.Windows.Forms.Button
        Me.Label85 = New System.Windows.Forms.Label
        Me.btn_save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txt_COP = New WebControl.WebTextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbl_COP = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txt_search = New WebControl.WebTextBox
        Me.lst_details = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.btn_delete = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.txt_DisplayName = New WebControl.WebTextBox
        Me.txt_formName = New WebControl.WebTextBox
        Me.txt_Membrship = New WebControl.WebTextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rb_ASS = New System.Windows.Forms.RadioButton
        Me.rb_FW = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbn_CSJ = New System.Windows.Forms.RadioButton
        Me.rb_COA = New System.Windows.Forms.RadioButton
        Me.rb_CS = New System.Windows.Forms.RadioButton
        Me.rb_CA = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl_MmbrshpNo = New System.Windows.Forms.Label
        Me.lbl_WhthrAssOrFw = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_AccountType = New System.Windows.Forms.Label
        Me.bkw_loadData = New System.ComponentModel.BackgroundWorker
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteDesignationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GradientPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.btn_video)
        Me.GradientPanel1.Controls.Add(Me.btn_Clear)
        Me.GradientPanel1.Controls.Add(Me.Label85)
        Me.GradientPanel1.Controls.Add(Me.btn_save)
        Me.GradientPanel1.Controls.Add(Me.btn_Close)
        Me.GradientPanel1.Controls.Add(Me.GroupBox1)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Round
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(801, 455)
        Me.GradientPanel1.TabIndex = 3
        '
        'btn_video
        '
        Me.btn_video.BackColor = System.Drawing.Color.Transparent
        Me.btn_video.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_video.Image = Global.NORROTIA.My.Resources.Resources.movie_file
        Me.btn_video.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_video.Location = New System.Drawing.Point(169, 415)
        Me.btn_video.Name = "btn_video"
        Me.btn_video.Size = New System.Drawing.Size(98, 26)
        Me.btn_video.TabIndex = 4
        Me.btn_video.Text = "View Video"
        Me.btn_video.UseVisualStyleBackColor = True
        Me.btn_video.Visible = False
        '
        'btn_Clear
        '
        Me.btn_Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clear.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.btn_Clear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Clear.Location = New System.Drawing.Point(446, 415)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.Size = New System.Drawing.Size(70, 26)
        Me.btn_Clear.TabIndex = 2
        Me.btn_Clear.Text = "New"
        Me.btn_Clear.UseVisualStyleBackColor = True
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Green
        Me.Label85.Location = New System.Drawing.Point(6, 6)
        Me.Label85.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(111, 15)
        Me.Label85.TabIndex = 5
        Me.Label85.Text = "Certificate Setting"
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(274, 415)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(67, 26)
        Me.btn_save.TabIndex = 1
        Me.btn_save.Text = "Save"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(619, 415)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(82, 26)
        Me.btn_Close.TabIndex = 3
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_COP)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.lbl_COP)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.txt_DisplayName)
        Me.GroupBox1.Controls.Add(Me.txt_formName)
        Me.GroupBox1.Controls.Add(Me.txt_Membrship)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lbl_MmbrshpNo)
        Me.GroupBox1.Controls.Add(Me.lbl_WhthrAssOrFw)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lbl_AccountType)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(781, 385)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'txt_COP
        '
        Me.txt_COP.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_COP.BackColor = System.Drawing.Color.White
        Me.txt_COP.Backcolor1 = System.Drawing.Color.White
        Me.txt_COP.ConnectToListView = True
        Me.txt_COP.CustomInputTypeString = Nothing
        Me.txt_COP.EnterColor = System.Drawing.Color.White
        Me.txt_COP.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_COP.EnterForeColor = System.Drawing.Color.Black
        Me.txt_COP.ForeColor = System.Drawing.Color.Black
        Me.txt_COP.HelpString = ""
        Me.txt_COP.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TEXT_CAP
        Me.txt_COP.IsValidated = True
        Me.txt_COP.LeaveColor = System.Drawing.Color.White
        Me.txt_COP.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_COP.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_COP.ListView = Nothing
        Me.txt_COP.Location = New System.Drawing.Point(10, 316)
        Me.txt_COP.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_COP.MandatoryField = True
        Me.txt_COP.Max = CType(99999999999999D, Decimal)
        Me.txt_COP.MaxLength = 0
        Me.txt_COP.Min = CType(0D, Decimal)
        Me.txt_COP.Name = "txt_COP"
        Me.txt_COP.OnEnterBackMoveFocus = True
        Me.txt_COP.OnLeftRightMoveFocus = False
        Me.txt_COP.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NUMBER
        Me.txt_COP.RegularExpression = Nothing
        Me.txt_COP.RegularExpressionErrorMessage = Nothing
        Me.txt_COP.SearchColumnIndex = 0
        Me.txt_COP.ShowHelp = False
        Me.txt_COP.ShowMessage = False
        Me.txt_COP.Size = New System.Drawing.Size(320, 20)
        Me.txt_COP.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(98, 300)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "*"
        Me.Label8.Visible = False
        '
        'lbl_COP
        '
        Me.lbl_COP.AutoSize = True
        Me.lbl_COP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_COP.Location = New System.Drawing.Point(6, 300)
        Me.lbl_COP.Name = "lbl_COP"
        Me.lbl_COP.Size = New System.Drawing.Size(90, 13)
        Me.lbl_COP.TabIndex = 12
        Me.lbl_COP.Text = "Cert. of Practice:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial Unicode MS", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(6, 16)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(190, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "No. of Works Types Selection (1-16):"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txt_search)
        Me.GroupBox4.Controls.Add(Me.btn_delete)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.lst_details)
        Me.GroupBox4.Location = New System.Drawing.Point(345, 10)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(428, 368)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        '
        'txt_search
        '
        Me.txt_search.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_search.BackColor = System.Drawing.Color.White
        Me.txt_search.Backcolor1 = System.Drawing.Color.White
        Me.txt_search.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_search.ConnectToListView = True
        Me.txt_search.CustomInputTypeString = Nothing
        Me.txt_search.EnterColor = System.Drawing.Color.White
        Me.txt_search.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_search.EnterForeColor = System.Drawing.Color.Black
        Me.txt_search.ForeColor = System.Drawing.Color.Black
        Me.txt_search.HelpString = ""
        Me.txt_search.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TEXT_CAP
        Me.txt_search.IsValidated = True
        Me.txt_search.LeaveColor = System.Drawing.Color.White
        Me.txt_search.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_search.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_search.ListView = Me.lst_details
        Me.txt_search.Location = New System.Drawing.Point(6, 32)
        Me.txt_search.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_search.MandatoryField = False
        Me.txt_search.Max = CType(99999999999999D, Decimal)
        Me.txt_search.MaxLength = 0
        Me.txt_search.Min = CType(0D, Decimal)
        Me.txt_search.Name = "txt_search"
        Me.txt_search.OnEnterBackMoveFocus = True
        Me.txt_search.OnLeftRightMoveFocus = False
        Me.txt_search.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NUMBER
        Me.txt_search.RegularExpression = Nothing
        Me.txt_search.RegularExpressionErrorMessage = Nothing
        Me.txt_search.SearchColumnIndex = 0
        Me.txt_search.ShowHelp = False
        Me.txt_search.ShowMessage = False
        Me.txt_search.Size = New System.Drawing.Size(414, 20)
        Me.txt_search.TabIndex = 1
        '
        'lst_details
        '
        Me.lst_details.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lst_details.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lst_details.FullRowSelect = True
        Me.lst_details.HideSelection = False
        Me.lst_details.Location = New System.Drawing.Point(6, 56)
        Me.lst_details.Name = "lst_details"
        Me.lst_details.Size = New System.Drawing.Size(414, 272)
        Me.lst_details.TabIndex = 2
        Me.lst_details.UseCompatibleStateImageBehavior = False
        Me.lst_details.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "ID"
        Me.ColumnHeader3.Width = 0
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Certificate Name"
        Me.ColumnHeader1.Width = 210
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Created Date"
        Me.ColumnHeader2.Width = 193
        '
        'btn_delete
        '
        Me.btn_delete.BackColor = System.Drawing.Color.Transparent
        Me.btn_delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_delete.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.btn_delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_delete.Location = New System.Drawing.Point(331, 334)
        Me.btn_delete.Name = "btn_delete"
        Me.btn_delete.Size = New System.Drawing.Size(89, 26)
        Me.btn_delete.TabIndex = 3
        Me.btn_delete.Text = "Delete"
        Me.btn_delete.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(6, 14)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(98, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "List of Certificates"
        '
        'txt_DisplayName
        '
        Me.txt_DisplayName.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_DisplayName.BackColor = System.Drawing.Color.White
        Me.txt_DisplayName.Backcolor1 = System.Drawing.Color.White
        Me.txt_DisplayName.ConnectToListView = True
        Me.txt_DisplayName.CustomInputTypeString = Nothing
        Me.txt_DisplayName.EnterColor = System.Drawing.Color.White
        Me.txt_DisplayName.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_DisplayName.EnterForeColor = System.Drawing.Color.Black
        Me.txt_DisplayName.ForeColor = System.Drawing.Color.Black
        Me.txt_DisplayName.HelpString = ""
        Me.txt_DisplayName.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TEXT_CAP
        Me.txt_DisplayName.IsValidated = True
        Me.txt_DisplayName.LeaveColor = System.Drawing.Color.White
        Me.txt_DisplayName.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_DisplayName.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_DisplayName.ListView = Nothing
        Me.txt_DisplayName.Location = New System.Drawing.Point(10, 100)
        Me.txt_DisplayName.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_DisplayName.MandatoryField = True
        Me.txt_DisplayName.Max = CType(99999999999999D, Decimal)
        Me.txt_DisplayName.Min = CType(0D, Decimal)
        Me.txt_DisplayName.Name = "txt_DisplayName"
        Me.txt_DisplayName.OnEnterBackMoveFocus = True
        Me.txt_DisplayName.OnLeftRightMoveFocus = False
        Me.txt_DisplayName.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NUMBER
        Me.txt_DisplayName.RegularExpression = Nothing
        Me.txt_DisplayName.RegularExpressionErrorMessage = Nothing
        Me.txt_DisplayName.SearchColumnIndex = 0
        Me.txt_DisplayName.ShowHelp = False
        Me.txt_DisplayName.ShowMessage = False
        Me.txt_DisplayName.Size = New System.Drawing.Size(320, 20)
        Me.txt_DisplayName.TabIndex = 1
        '
        'txt_formName
        '
        Me.txt_formName.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_formName.BackColor = System.Drawing.Color.White
        Me.txt_formName.Backcolor1 = System.Drawing.Color.White
        Me.txt_formName.ConnectToListView = True
        Me.txt_formName.CustomInputTypeString = Nothing
        Me.txt_formName.EnterColor = System.Drawing.Color.White
        Me.txt_formName.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_formName.EnterForeColor = System.Drawing.Color.Black
        Me.txt_formName.ForeColor = System.Drawing.Color.Black
        Me.txt_formName.HelpString = ""
        Me.txt_formName.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TEXT_CAP
        Me.txt_formName.IsValidated = True
        Me.txt_formName.LeaveColor = System.Drawing.Color.White
        Me.txt_formName.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_formName.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_formName.ListView = Nothing
        Me.txt_formName.Location = New System.Drawing.Point(10, 56)
        Me.txt_formName.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_formName.MandatoryField = True
        Me.txt_formName.Max = CType(99999999999999D, Decimal)
        Me.txt_formName.Min = CType(0D, Decimal)
        Me.txt_formName.Name = "txt_formName"
        Me.txt_formName.OnEnterBackMoveFocus = True
        Me.txt_formName.OnLeftRightMoveFocus = False
        Me.txt_formName.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NUMBER
        Me.txt_formName.RegularExpression = Nothing
        Me.txt_formName.RegularExpressionErrorMessage = Nothing
        Me.txt_formName.SearchColumnIndex = 0
        Me.txt_formName.ShowHelp = False
        Me.txt_formName.ShowMessage = False
        Me.txt_formName.Size = New System.Drawing.Size(320, 20)
        Me.txt_formName.TabIndex = 0
        '
        'txt_Membrship
        '
        Me.txt_Membrship.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_Membrship.BackColor = System.Drawing.Color.White
        Me.txt_Membrship.Backcolor1 = System.Drawing.Color.White
        Me.txt_Membrship.ConnectToListView = True
        Me.txt_Membrship.CustomInputTypeString = Nothing
        Me.txt_Membrship.EnterColor = System.Drawing.Color.White
        Me.txt_Membrship.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Membrship.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Membrship.ForeColor = System.Drawing.Color.Black
        Me.txt_Membrship.HelpString = ""
        Me.txt_Membrship.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TEXT_CAP
        Me.txt_Membrship.IsValidated = True
        Me.txt_Membrship.LeaveColor = System.Drawing.Color.White
        Me.txt_Membrship.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Membrship.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Membrship.ListView = Nothing
        Me.txt_Membrship.Location = New System.Drawing.Point(10, 272)
        Me.txt_Membrship.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Membrship.MandatoryField = False
        Me.txt_Membrship.Max = CType(99999999999999D, Decimal)
        Me.txt_Membrship.MaxLength = 0
        Me.txt_Membrship.Min = CType(0D, Decimal)
        Me.txt_Membrship.Name = "txt_Membrship"
        Me.txt_Membrship.OnEnterBackMoveFocus = True
        Me.txt_Membrship.OnLeftRightMoveFocus = False
        Me.txt_Membrship.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NUMBER
        Me.txt_Membrship.RegularExpression = Nothing
        Me.txt_Membrship.RegularExpressionErrorMessage = Nothing
        Me.txt_Membrship.SearchColumnIndex = 0
        Me.txt_Membrship.ShowHelp = False
        Me.txt_Membrship.ShowMessage = False
        Me.txt_Membrship.Size = New System.Drawing.Size(320, 20)
        Me.txt_Membrship.TabIndex = 4
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rb_ASS)
        Me.GroupBox3.Controls.Add(Me.rb_FW)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 206)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(320, 42)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'rb_ASS
        '
        Me.rb_ASS.AutoSize = True
        Me.rb_ASS.Checked = True
        Me.rb_ASS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_ASS.Location = New System.Drawing.Point(8, 16)
        Me.rb_ASS.Name = "rb_ASS"
        Me.rb_ASS.Size = New System.Drawing.Size(70, 17)
        Me.rb_ASS.TabIndex = 0
        Me.rb_ASS.TabStop = True
        Me.rb_ASS.Text = "Associate"
        Me.rb_ASS.UseVisualStyleBackColor = True
        '
        'rb_FW
        '
        Me.rb_FW.AutoSize = True
        Me.rb_FW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_FW.Location = New System.Drawing.Point(120, 16)
        Me.rb_FW.Name = "rb_FW"
        Me.rb_FW.Size = New System.Drawing.Size(55, 17)
        Me.rb_FW.TabIndex = 1
        Me.rb_FW.TabStop = True
        Me.rb_FW.Text = "Fellow"
        Me.rb_FW.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbn_CSJ)
        Me.GroupBox2.Controls.Add(Me.rb_COA)
        Me.GroupBox2.Controls.Add(Me.rb_CS)
        Me.GroupBox2.Controls.Add(Me.rb_CA)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 142)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(320, 42)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'rbn_CSJ
        '
        Me.rbn_CSJ.AutoSize = True
        Me.rbn_CSJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbn_CSJ.Location = New System.Drawing.Point(230, 16)
        Me.rbn_CSJ.Name = "rbn_CSJ"
        Me.rbn_CSJ.Size = New System.Drawing.Size(46, 17)
        Me.rbn_CSJ.TabIndex = 3
        Me.rbn_CSJ.Text = "CSJ"
        Me.rbn_CSJ.UseVisualStyleBackColor = True
        '
        'rb_COA
        '
        Me.rb_COA.AutoSize = True
        Me.rb_COA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_COA.Location = New System.Drawing.Point(152, 16)
        Me.rb_COA.Name = "rb_COA"
        Me.rb_COA.Size = New System.Drawing.Size(47, 17)
        Me.rb_COA.TabIndex = 2
        Me.rb_COA.Text = "COA"
        Me.rb_COA.UseVisualStyleBackColor = True
        '
        'rb_CS
        '
        Me.rb_CS.AutoSize = True
        Me.rb_CS.Checked = True
        Me.rb_CS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_CS.Location = New System.Drawing.Point(80, 16)
        Me.rb_CS.Name = "rb_CS"
        Me.rb_CS.Size = New System.Drawing.Size(39, 17)
        Me.rb_CS.TabIndex = 1
        Me.rb_CS.TabStop = True
        Me.rb_CS.Text = "CS"
        Me.rb_CS.UseVisualStyleBackColor = True
        '
        'rb_CA
        '
        Me.rb_CA.AutoSize = True
        Me.rb_CA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_CA.Location = New System.Drawing.Point(8, 16)
        Me.rb_CA.Name = "rb_CA"
        Me.rb_CA.Size = New System.Drawing.Size(39, 17)
        Me.rb_CA.TabIndex = 0
        Me.rb_CA.Text = "CA"
        Me.rb_CA.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(100, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "*"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(84, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "*"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(84, 128)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "*"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(110, 192)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "*"
        '
        'lbl_MmbrshpNo
        '
        Me.lbl_MmbrshpNo.AutoSize = True
        Me.lbl_MmbrshpNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MmbrshpNo.Location = New System.Drawing.Point(6, 256)
        Me.lbl_MmbrshpNo.Name = "lbl_MmbrshpNo"
        Me.lbl_MmbrshpNo.Size = New System.Drawing.Size(84, 13)
        Me.lbl_MmbrshpNo.TabIndex = 11
        Me.lbl_MmbrshpNo.Text = "Membership No.:"
        '
        'lbl_WhthrAssOrFw
        '
        Me.lbl_WhthrAssOrFw.AutoSize = True
        Me.lbl_WhthrAssOrFw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_WhthrAssOrFw.Location = New System.Drawing.Point(6, 192)
        Me.lbl_WhthrAssOrFw.Name = "lbl_WhthrAssOrFw"
        Me.lbl_WhthrAssOrFw.Size = New System.Drawing.Size(102, 13)
        Me.lbl_WhthrAssOrFw.TabIndex = 10
        Me.lbl_WhthrAssOrFw.Text = "Associate / Fellow:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Certificate Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 84)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Tag = ""
        Me.Label1.Text = "Display Name:"
        '
        'lbl_AccountType
        '
        Me.lbl_AccountType.AutoSize = True
        Me.lbl_AccountType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AccountType.Location = New System.Drawing.Point(6, 128)
        Me.lbl_AccountType.Name = "lbl_AccountType"
        Me.lbl_AccountType.Size = New System.Drawing.Size(77, 13)
        Me.lbl_AccountType.TabIndex = 9
        Me.lbl_AccountType.Text = "Account Type:"
        '
        'bkw_loadData
        '
        Me.bkw_loadData.WorkerSupportsCancellation = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteDesignationToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(175, 26)
        '
        'DeleteDesignationToolStripMenuItem
        '
        Me.DeleteDesignationToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.DeleteDesignationToolStripMenuItem.Name = "DeleteDesignationToolStripMenuItem"
        Me.DeleteDesignationToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.DeleteDesignationToolStripMenuItem.Text = "Delete Designation"
        '
        'frm_AccountType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(801, 455)
        Me.Controls.Add(Me.GradientPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_AccountType"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.mdr = New System.Windows.Forms.DialogResult()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_ASS As System.Windows.Forms.RadioButton
    Friend WithEvents rb_FW As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_COA As System.Windows.Forms.RadioButton
    Friend WithEvents rb_CS As System.Windows.Forms.RadioButton
    Friend WithEvents rb_CA As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_MmbrshpNo As System.Windows.Forms.Label
    Friend WithEvents lbl_WhthrAssOrFw As System.Windows.Forms.Label
    Friend WithEvents lbl_AccountType As System.Windows.Forms.Label
    Friend WithEvents txt_Membrship As WebControl.WebTextBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents txt_DisplayName As WebControl.WebTextBox
    Friend WithEvents txt_formName As WebControl.WebTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lst_details As System.Windows.Forms.ListView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btn_Clear As System.Windows.Forms.Button
    Friend WithEvents bkw_loadData As System.ComponentModel.BackgroundWorker
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txt_search As WebControl.WebTextBox
    Friend WithEvents btn_delete As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteDesignationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btn_video As System.Windows.Forms.Button
    Friend WithEvents txt_COP As WebControl.WebTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl_COP As System.Windows.Forms.Label
    Friend WithEvents rbn_CSJ As System.Windows.Forms.RadioButton
End Class
