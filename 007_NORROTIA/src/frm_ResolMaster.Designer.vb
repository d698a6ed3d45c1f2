<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ResolMaster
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
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim CBalloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim CBalloonToolTip3 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lvw_advcheck = New WebControl.WebListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txt_Name = New WebControl.WebTextBox()
        Me.chk_advancesearch = New System.Windows.Forms.CheckBox()
        Me.btn_Delete = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.lvw_restype = New WebControl.WebListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btn_Update = New System.Windows.Forms.Button()
        Me.btn_editDoc = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lvw_ResMaster = New WebControl.WebListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TypeId = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_restype = New WebControl.WebTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_heading = New WebControl.WebTextBox()
        Me.heading = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GradientPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.Label3)
        Me.GradientPanel1.Controls.Add(Me.Label1)
        Me.GradientPanel1.Controls.Add(Me.GroupBox1)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Square
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(649, 499)
        Me.GradientPanel1.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(229, 15)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(365, 21)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Resolution / Agreement / Loan Agreement / Branch Accounts"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(4, 15)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(169, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Resolution Management"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_heading)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lvw_advcheck)
        Me.GroupBox1.Controls.Add(Me.txt_Name)
        Me.GroupBox1.Controls.Add(Me.chk_advancesearch)
        Me.GroupBox1.Controls.Add(Me.btn_Delete)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.lvw_restype)
        Me.GroupBox1.Controls.Add(Me.btn_Update)
        Me.GroupBox1.Controls.Add(Me.btn_editDoc)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.lvw_ResMaster)
        Me.GroupBox1.Controls.Add(Me.btn_Save)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txt_restype)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 45)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(637, 446)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'lvw_advcheck
        '
        CBalloonToolTip1.BackColor = CType(13499135, Long)
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 100
        CBalloonToolTip1.ForeColor = CType(0, Long)
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.tsBalloon
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 5000
        Me.lvw_advcheck.BaloonToolTip = CBalloonToolTip1
        Me.lvw_advcheck.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader7})
        Me.lvw_advcheck.EditableColumn = -1
        Me.lvw_advcheck.FullRowSelect = True
        Me.lvw_advcheck.HideSelection = False
        Me.lvw_advcheck.Location = New System.Drawing.Point(13, 247)
        Me.lvw_advcheck.MultiSelect = False
        Me.lvw_advcheck.Name = "lvw_advcheck"
        Me.lvw_advcheck.Size = New System.Drawing.Size(618, 183)
        Me.lvw_advcheck.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvw_advcheck.TabIndex = 14
        Me.lvw_advcheck.TextBox = Nothing
        Me.lvw_advcheck.UseCompatibleStateImageBehavior = False
        Me.lvw_advcheck.View = System.Windows.Forms.View.Details
        Me.lvw_advcheck.Visible = False
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "ID"
        Me.ColumnHeader3.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Name"
        Me.ColumnHeader4.Width = 250
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 0
        '
        'txt_Name
        '
        Me.txt_Name.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.AUTONONE
        Me.txt_Name.BackColor = System.Drawing.Color.White
        Me.txt_Name.Backcolor1 = System.Drawing.Color.White
        Me.txt_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_Name.ConnectToListView = False
        Me.txt_Name.CustomInputTypeString = Nothing
        Me.txt_Name.EnterColor = System.Drawing.Color.White
        Me.txt_Name.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Name.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Name.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Name.ForeColor = System.Drawing.Color.Black
        Me.txt_Name.HelpString = ""
        Me.txt_Name.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL_TEXT
        Me.txt_Name.IsValidated = False
        Me.txt_Name.LeaveColor = System.Drawing.Color.White
        Me.txt_Name.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Name.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Name.ListView = Nothing
        Me.txt_Name.Location = New System.Drawing.Point(125, 19)
        Me.txt_Name.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Name.MandatoryField = False
        Me.txt_Name.Max = 0
        Me.txt_Name.MaxLength = 250
        Me.txt_Name.Min = 0
        Me.txt_Name.Name = "txt_Name"
        Me.txt_Name.OnEnterBackMoveFocus = False
        Me.txt_Name.OnLeftRightMoveFocus = False
        Me.txt_Name.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ALLOWPERIOD
        Me.txt_Name.RegularExpression = Nothing
        Me.txt_Name.RegularExpressionErrorMessage = Nothing
        Me.txt_Name.SearchColumnIndex = 0
        Me.txt_Name.ShowHelp = False
        Me.txt_Name.ShowMessage = False
        Me.txt_Name.Size = New System.Drawing.Size(350, 21)
        Me.txt_Name.TabIndex = 1
        '
        'chk_advancesearch
        '
        Me.chk_advancesearch.AutoSize = True
        Me.chk_advancesearch.Location = New System.Drawing.Point(374, 226)
        Me.chk_advancesearch.Name = "chk_advancesearch"
        Me.chk_advancesearch.Size = New System.Drawing.Size(104, 17)
        Me.chk_advancesearch.TabIndex = 13
        Me.chk_advancesearch.Text = "Advance Search"
        Me.chk_advancesearch.UseVisualStyleBackColor = True
        '
        'btn_Delete
        '
        Me.btn_Delete.BackColor = System.Drawing.Color.Transparent
        Me.btn_Delete.Image = My.Resources.Resources.delete
        Me.btn_Delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Delete.Location = New System.Drawing.Point(388, 415)
        Me.btn_Delete.Name = "btn_Delete"
        Me.btn_Delete.Size = New System.Drawing.Size(100, 23)
        Me.btn_Delete.TabIndex = 9
        Me.btn_Delete.Text = "Delete"
        Me.btn_Delete.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = My.Resources.Resources.add_file
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(486, 15)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(143, 23)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "New Resolution"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'lvw_restype
        '
        CBalloonToolTip2.BackColor = CType(13499135, Long)
        CBalloonToolTip2.Centered = False
        CBalloonToolTip2.DelayTime = 100
        CBalloonToolTip2.ForeColor = CType(0, Long)
        CBalloonToolTip2.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip2.PopupOnDemand = False
        CBalloonToolTip2.Style = WebControl.CBalloonToolTip.ttStyleEnum.tsBalloon
        CBalloonToolTip2.TipFont = Nothing
        CBalloonToolTip2.TipText = Nothing
        CBalloonToolTip2.Title = Nothing
        CBalloonToolTip2.VisibleTime = 5000
        Me.lvw_restype.BaloonToolTip = CBalloonToolTip2
        Me.lvw_restype.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvw_restype.EditableColumn = -1
        Me.lvw_restype.FullRowSelect = True
        Me.lvw_restype.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvw_restype.HideSelection = False
        Me.lvw_restype.Location = New System.Drawing.Point(13, 247)
        Me.lvw_restype.MultiSelect = False
        Me.lvw_restype.Name = "lvw_restype"
        Me.lvw_restype.Size = New System.Drawing.Size(618, 160)
        Me.lvw_restype.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvw_restype.TabIndex = 3
        Me.lvw_restype.TextBox = Nothing
        Me.lvw_restype.UseCompatibleStateImageBehavior = False
        Me.lvw_restype.View = System.Windows.Forms.View.Details
        Me.lvw_restype.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Resolution Type"
        Me.ColumnHeader1.Width = 380
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Name"
        Me.ColumnHeader2.Width = 0
        '
        'btn_Update
        '
        Me.btn_Update.BackColor = System.Drawing.Color.Transparent
        Me.btn_Update.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Update.Image = My.Resources.Resources.EditDoc
        Me.btn_Update.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Update.Location = New System.Drawing.Point(113, 415)
        Me.btn_Update.Name = "btn_Update"
        Me.btn_Update.Size = New System.Drawing.Size(100, 23)
        Me.btn_Update.TabIndex = 8
        Me.btn_Update.Text = "Clear"
        Me.btn_Update.UseVisualStyleBackColor = True
        '
        'btn_editDoc
        '
        Me.btn_editDoc.BackColor = System.Drawing.Color.Transparent
        Me.btn_editDoc.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_editDoc.Image = My.Resources.Resources.EditDoc
        Me.btn_editDoc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_editDoc.Location = New System.Drawing.Point(238, 415)
        Me.btn_editDoc.Name = "btn_editDoc"
        Me.btn_editDoc.Size = New System.Drawing.Size(143, 23)
        Me.btn_editDoc.TabIndex = 15
        Me.btn_editDoc.Text = "Edit Resolution"
        Me.btn_editDoc.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.close
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(513, 415)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 23)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Exit"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources.NewDoc
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(488, 205)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(143, 23)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "New Resolution Type"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lvw_ResMaster
        '
        CBalloonToolTip3.BackColor = CType(13499135, Long)
        CBalloonToolTip3.Centered = False
        CBalloonToolTip3.DelayTime = 100
        CBalloonToolTip3.ForeColor = CType(0, Long)
        CBalloonToolTip3.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip3.PopupOnDemand = False
        CBalloonToolTip3.Style = WebControl.CBalloonToolTip.ttStyleEnum.tsBalloon
        CBalloonToolTip3.TipFont = Nothing
        CBalloonToolTip3.TipText = Nothing
        CBalloonToolTip3.Title = Nothing
        CBalloonToolTip3.VisibleTime = 5000
        Me.lvw_ResMaster.BaloonToolTip = CBalloonToolTip3
        Me.lvw_ResMaster.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.TypeId, Me.heading})
        Me.lvw_ResMaster.EditableColumn = -1
        Me.lvw_ResMaster.FullRowSelect = True
        Me.lvw_ResMaster.HideSelection = False
        Me.lvw_ResMaster.Location = New System.Drawing.Point(13, 117)
        Me.lvw_ResMaster.MultiSelect = False
        Me.lvw_ResMaster.Name = "lvw_ResMaster"
        Me.lvw_ResMaster.Size = New System.Drawing.Size(618, 98)
        Me.lvw_ResMaster.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvw_ResMaster.TabIndex = 4
        Me.lvw_ResMaster.TextBox = Nothing
        Me.lvw_ResMaster.UseCompatibleStateImageBehavior = False
        Me.lvw_ResMaster.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Name"
        Me.ColumnHeader5.Width = 304
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "ID"
        Me.ColumnHeader6.Width = 0
        '
        'TypeId
        '
        Me.TypeId.Width = 0
        '
        'btn_Save
        '
        Me.btn_Save.BackColor = System.Drawing.Color.Transparent
        Me.btn_Save.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Save.Image = My.Resources.Resources.add_file
        Me.btn_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Save.Location = New System.Drawing.Point(13, 415)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(100, 22)
        Me.btn_Save.TabIndex = 7
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(13, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Tag = "1483"
        Me.Label2.Text = "ID"
        '
        'txt_restype
        '
        Me.txt_restype.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.AUTONONE
        Me.txt_restype.BackColor = System.Drawing.Color.White
        Me.txt_restype.Backcolor1 = System.Drawing.Color.White
        Me.txt_restype.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_restype.ConnectToListView = False
        Me.txt_restype.CustomInputTypeString = Nothing
        Me.txt_restype.EnterColor = System.Drawing.Color.White
        Me.txt_restype.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_restype.EnterForeColor = System.Drawing.Color.Black
        Me.txt_restype.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_restype.ForeColor = System.Drawing.Color.Black
        Me.txt_restype.HelpString = ""
        Me.txt_restype.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL_TEXT
        Me.txt_restype.IsValidated = False
        Me.txt_restype.LeaveColor = System.Drawing.Color.White
        Me.txt_restype.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_restype.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_restype.ListView = Me.lvw_restype
        Me.txt_restype.Location = New System.Drawing.Point(125, 53)
        Me.txt_restype.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_restype.MandatoryField = False
        Me.txt_restype.Max = 0
        Me.txt_restype.MaxLength = 250
        Me.txt_restype.Min = 0
        Me.txt_restype.Name = "txt_restype"
        Me.txt_restype.OnEnterBackMoveFocus = False
        Me.txt_restype.OnLeftRightMoveFocus = False
        Me.txt_restype.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ALLOWPERIOD
        Me.txt_restype.RegularExpression = Nothing
        Me.txt_restype.RegularExpressionErrorMessage = Nothing
        Me.txt_restype.SearchColumnIndex = 0
        Me.txt_restype.ShowHelp = False
        Me.txt_restype.ShowMessage = False
        Me.txt_restype.Size = New System.Drawing.Size(398, 21)
        Me.txt_restype.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(13, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Tag = "1483"
        Me.Label4.Text = "Resolution Type"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(13, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 15)
        Me.Label5.TabIndex = 17
        Me.Label5.Tag = "1483"
        Me.Label5.Text = "Heading Name"
        '
        'txt_heading
        '
        Me.txt_heading.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.AUTONONE
        Me.txt_heading.BackColor = System.Drawing.Color.White
        Me.txt_heading.Backcolor1 = System.Drawing.Color.White
        Me.txt_heading.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_heading.ConnectToListView = False
        Me.txt_heading.CustomInputTypeString = Nothing
        Me.txt_heading.EnterColor = System.Drawing.Color.White
        Me.txt_heading.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_heading.EnterForeColor = System.Drawing.Color.Black
        Me.txt_heading.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_heading.ForeColor = System.Drawing.Color.Black
        Me.txt_heading.HelpString = ""
        Me.txt_heading.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL_TEXT
        Me.txt_heading.IsValidated = False
        Me.txt_heading.LeaveColor = System.Drawing.Color.White
        Me.txt_heading.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_heading.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_heading.ListView = Nothing
        Me.txt_heading.Location = New System.Drawing.Point(125, 87)
        Me.txt_heading.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_heading.MandatoryField = False
        Me.txt_heading.Max = 0
        Me.txt_heading.MaxLength = 250
        Me.txt_heading.Min = 0
        Me.txt_heading.Name = "txt_heading"
        Me.txt_heading.OnEnterBackMoveFocus = False
        Me.txt_heading.OnLeftRightMoveFocus = False
        Me.txt_heading.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ALLOWPERIOD
        Me.txt_heading.RegularExpression = Nothing
        Me.txt_heading.RegularExpressionErrorMessage = Nothing
        Me.txt_heading.SearchColumnIndex = 0
        Me.txt_heading.ShowHelp = False
        Me.txt_heading.ShowMessage = False
        Me.txt_heading.Size = New System.Drawing.Size(398, 21)
        Me.txt_heading.TabIndex = 18
        '
        'heading
        '
        Me.heading.Width = 0
        '
        'frm_ResolMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(649, 499)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_ResolMaster"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_ResolMaster"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.TypeId = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.heading = New System.Windows.Forms.ColumnHeader()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents lvw_restype As WebControl.WebListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents txt_Name As WebControl.WebTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_restype As WebControl.WebTextBox
    Friend WithEvents lvw_ResMaster As WebControl.WebListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TypeId As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_editDoc As System.Windows.Forms.Button
    Friend WithEvents btn_Update As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btn_Delete As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chk_advancesearch As System.Windows.Forms.CheckBox
    Friend WithEvents lvw_advcheck As WebControl.WebListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txt_heading As WebControl.WebTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents heading As System.Windows.Forms.ColumnHeader
End Class
