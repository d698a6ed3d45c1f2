Partial Class Frm_AuditorMaster
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim BaloonToolTip25 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim BaloonToolTip26 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim BaloonToolTip24 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_AuditorMaster))
        Me.gpn_Search = New UIComponents.GradientPanel
        Me.btn_Search = New System.Windows.Forms.Button
        Me.btn_Import = New System.Windows.Forms.Button
        Me.btn_AddAud = New System.Windows.Forms.Button
        Me.grp_SearchList = New System.Windows.Forms.GroupBox
        Me.wtb_Search = New WebControl.WebTextBox
        Me.lvw_Search = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btn_new = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.FraCompanyInfo = New System.Windows.Forms.GroupBox
        Me.wcb_Branch = New WebControl.WebCombo
        Me.lbl_branch = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.wcb_Auditor_Designation = New WebControl.WebCombo
        Me.Label104 = New System.Windows.Forms.Label
        Me.wtb_Auditor_Int = New WebControl.WebTextBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.wcb_Auditor_Type = New WebControl.WebCombo
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.wtb_audManag_Email = New WebControl.WebTextBox
        Me.wtb_audResp_User_ID = New WebControl.WebTextBox
        Me.Label119 = New System.Windows.Forms.Label
        Me.Wtb_AudPlace = New WebControl.WebTextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.wtb_auditor_name = New WebControl.WebTextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.wtb_Email = New WebControl.WebTextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.Grp_Address = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.wtb_Country = New WebControl.WebTextBox
        Me.wtb_Mobile_no = New WebControl.WebTextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Grp_Contact = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.wtb_City = New WebControl.WebTextBox
        Me.wtb_address = New WebControl.WebTextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.wtb_Contact = New WebControl.WebTextBox
        Me.Wtb_Tele_Country = New WebControl.WebTextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Wtb_Tele_STD = New WebControl.WebTextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.wtb_Email_BCC = New WebControl.WebTextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Grp_Tele = New System.Windows.Forms.GroupBox
        Me.rdb_Yes = New System.Windows.Forms.RadioButton
        Me.rdb_No = New System.Windows.Forms.RadioButton
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.wtb_Fax_No = New WebControl.WebTextBox
        Me.wtb_Tele_No = New WebControl.WebTextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.btn_Apply = New System.Windows.Forms.Button
        Me.Btn_Close = New System.Windows.Forms.Button
        Me.cms_Search = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.del_Search = New System.Windows.Forms.ToolStripMenuItem
        Me.bgw_Search = New System.ComponentModel.BackgroundWorker
        Me.gpn_Search.SuspendLayout()
        Me.grp_SearchList.SuspendLayout()
        Me.FraCompanyInfo.SuspendLayout()
        Me.Grp_Address.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Grp_Contact.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Grp_Tele.SuspendLayout()
        Me.cms_Search.SuspendLayout()
        Me.SuspendLayout()
        '
        'gpn_Search
        '
        Me.gpn_Search.BackColor = System.Drawing.Color.Transparent
        Me.gpn_Search.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.gpn_Search.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.gpn_Search.Controls.Add(Me.btn_Search)
        Me.gpn_Search.Controls.Add(Me.btn_Import)
        Me.gpn_Search.Controls.Add(Me.btn_AddAud)
        Me.gpn_Search.Controls.Add(Me.grp_SearchList)
        Me.gpn_Search.Controls.Add(Me.FraCompanyInfo)
        Me.gpn_Search.Controls.Add(Me.Grp_Address)
        Me.gpn_Search.Controls.Add(Me.Label58)
        Me.gpn_Search.Controls.Add(Me.btn_Apply)
        Me.gpn_Search.Controls.Add(Me.Btn_Close)
        Me.gpn_Search.CornerType = UIComponents.CornerType.All
        Me.gpn_Search.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gpn_Search.Gradient.End = System.Drawing.Color.White
        Me.gpn_Search.Gradient.Start = System.Drawing.Color.Silver
        Me.gpn_Search.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gpn_Search.Location = New System.Drawing.Point(0, 0)
        Me.gpn_Search.Name = "gpn_Search"
        Me.gpn_Search.Size = New System.Drawing.Size(781, 553)
        Me.gpn_Search.TabIndex = 0
        '
        'btn_Search
        '
        Me.btn_Search.BackColor = System.Drawing.Color.Transparent
        Me.btn_Search.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Search.Image = Global.NORROTIA.My.Resources.Resources.movie_file
        Me.btn_Search.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Search.Location = New System.Drawing.Point(14, 650)
        Me.btn_Search.Name = "btn_Search"
        Me.btn_Search.Size = New System.Drawing.Size(28, 27)
        Me.btn_Search.TabIndex = 117
        Me.btn_Search.Text = "==>"
        Me.btn_Search.UseVisualStyleBackColor = True
        Me.btn_Search.Visible = False
        '
        'btn_Import
        '
        Me.btn_Import.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Import.Image = Global.NORROTIA.My.Resources.Resources.Import
        Me.btn_Import.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Import.Location = New System.Drawing.Point(225, 6)
        Me.btn_Import.Name = "btn_Import"
        Me.btn_Import.Size = New System.Drawing.Size(70, 23)
        Me.btn_Import.TabIndex = 97
        Me.btn_Import.Text = "Import"
        Me.btn_Import.UseVisualStyleBackColor = True
        '
        'btn_AddAud
        '
        Me.btn_AddAud.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_AddAud.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.btn_AddAud.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_AddAud.Location = New System.Drawing.Point(160, 6)
        Me.btn_AddAud.Name = "btn_AddAud"
        Me.btn_AddAud.Size = New System.Drawing.Size(40, 23)
        Me.btn_AddAud.TabIndex = 96
        Me.btn_AddAud.Text = "New"
        Me.btn_AddAud.UseVisualStyleBackColor = True
        '
        'grp_SearchList
        '
        Me.grp_SearchList.Controls.Add(Me.wtb_Search)
        Me.grp_SearchList.Controls.Add(Me.lvw_Search)
        Me.grp_SearchList.Controls.Add(Me.btn_new)
        Me.grp_SearchList.Controls.Add(Me.Label18)
        Me.grp_SearchList.Location = New System.Drawing.Point(3, 32)
        Me.grp_SearchList.Name = "grp_SearchList"
        Me.grp_SearchList.Size = New System.Drawing.Size(177, 487)
        Me.grp_SearchList.TabIndex = 1
        Me.grp_SearchList.TabStop = False
        '
        'wtb_Search
        '
        Me.wtb_Search.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.wtb_Search.BackColor = System.Drawing.Color.White
        Me.wtb_Search.Backcolor1 = System.Drawing.Color.White
        Me.wtb_Search.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.wtb_Search.ConnectToListView = True
        Me.wtb_Search.CustomInputTypeString = Nothing
        Me.wtb_Search.EnterColor = System.Drawing.Color.White
        Me.wtb_Search.EnterFocusColor = System.Drawing.Color.Lavender
        Me.wtb_Search.EnterForeColor = System.Drawing.Color.Black
        Me.wtb_Search.ForeColor = System.Drawing.Color.Black
        Me.wtb_Search.HelpString = ""
        Me.wtb_Search.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.StringAllCaps
        Me.wtb_Search.IsValidated = True
        Me.wtb_Search.LeaveColor = System.Drawing.Color.White
        Me.wtb_Search.LeaveFocusColor = System.Drawing.Color.White
        Me.wtb_Search.LeaveForeColor = System.Drawing.Color.Black
        Me.wtb_Search.ListView = Me.lvw_Search
        Me.wtb_Search.Location = New System.Drawing.Point(3, 11)
        Me.wtb_Search.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.wtb_Search.MandatoryField = True
        Me.wtb_Search.Max = "99999999"
        Me.wtb_Search.MaxLength = 50
        Me.wtb_Search.Min = "0"
        Me.wtb_Search.Name = "wtb_Search"
        Me.wtb_Search.OnEnterBackMoveFocus = True
        Me.wtb_Search.OnLeftRightMoveFocus = True
        Me.wtb_Search.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.decimal_
        Me.wtb_Search.RegularExpression = Nothing
        Me.wtb_Search.RegularExpressionErrorMessage = Nothing
        Me.wtb_Search.SearchColumnIndex = 0
        Me.wtb_Search.ShowHelp = True
        Me.wtb_Search.ShowMessage = True
        Me.wtb_Search.Size = New System.Drawing.Size(100, 20)
        Me.wtb_Search.TabIndex = 107
        '
        'lvw_Search
        '
        Me.lvw_Search.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader8})
        Me.lvw_Search.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvw_Search.FullRowSelect = True
        Me.lvw_Search.HideSelection = False
        Me.lvw_Search.Location = New System.Drawing.Point(3, 38)
        Me.lvw_Search.Name = "lvw_Search"
        Me.lvw_Search.Size = New System.Drawing.Size(171, 443)
        Me.lvw_Search.TabIndex = 109
        Me.lvw_Search.UseCompatibleStateImageBehavior = False
        Me.lvw_Search.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Code"
        Me.ColumnHeader1.Width = 90
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Name"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "User ID"
        Me.ColumnHeader3.Width = 120
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "App_Id"
        Me.ColumnHeader8.Width = 0
        '
        'btn_new
        '
        Me.btn_new.BackColor = System.Drawing.Color.Transparent
        Me.btn_new.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_new.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.btn_new.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_new.Location = New System.Drawing.Point(100, 10)
        Me.btn_new.Name = "btn_new"
        Me.btn_new.Size = New System.Drawing.Size(71, 23)
        Me.btn_new.TabIndex = 98
        Me.btn_new.Text = "Clear"
        Me.btn_new.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(6, 15)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(50, 12)
        Me.Label18.TabIndex = 82
        Me.Label18.Text = "Find Code"
        '
        'FraCompanyInfo
        '
        Me.FraCompanyInfo.Controls.Add(Me.wcb_Branch)
        Me.FraCompanyInfo.Controls.Add(Me.lbl_branch)
        Me.FraCompanyInfo.Controls.Add(Me.Label53)
        Me.FraCompanyInfo.Controls.Add(Me.Label52)
        Me.FraCompanyInfo.Controls.Add(Me.Label51)
        Me.FraCompanyInfo.Controls.Add(Me.Label50)
        Me.FraCompanyInfo.Controls.Add(Me.wcb_Auditor_Designation)
        Me.FraCompanyInfo.Controls.Add(Me.Label104)
        Me.FraCompanyInfo.Controls.Add(Me.wtb_Auditor_Int)
        Me.FraCompanyInfo.Controls.Add(Me.Label96)
        Me.FraCompanyInfo.Controls.Add(Me.wcb_Auditor_Type)
        Me.FraCompanyInfo.Controls.Add(Me.Label106)
        Me.FraCompanyInfo.Controls.Add(Me.Label107)
        Me.FraCompanyInfo.Controls.Add(Me.wtb_audManag_Email)
        Me.FraCompanyInfo.Controls.Add(Me.wtb_audResp_User_ID)
        Me.FraCompanyInfo.Controls.Add(Me.Label119)
        Me.FraCompanyInfo.Controls.Add(Me.Wtb_AudPlace)
        Me.FraCompanyInfo.Controls.Add(Me.Label75)
        Me.FraCompanyInfo.Controls.Add(Me.wtb_auditor_name)
        Me.FraCompanyInfo.Controls.Add(Me.Label76)
        Me.FraCompanyInfo.Controls.Add(Me.wtb_Email)
        Me.FraCompanyInfo.Controls.Add(Me.Label54)
        Me.FraCompanyInfo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FraCompanyInfo.Location = New System.Drawing.Point(186, 32)
        Me.FraCompanyInfo.Name = "FraCompanyInfo"
        Me.FraCompanyInfo.Size = New System.Drawing.Size(586, 487)
        Me.FraCompanyInfo.TabIndex = 78
        Me.FraCompanyInfo.TabStop = False
        Me.FraCompanyInfo.Text = "Auditor Info"
        '
        'wcb_Branch
        '
        Me.wcb_Branch.BackColor = System.Drawing.Color.White
        BaloonToolTip25.BackColor = CType(-2147483624, Long)
        BaloonToolTip25.Centered = False
        BaloonToolTip25.DelayTime = 500
        BaloonToolTip25.ForeColor = CType(-2147483625, Long)
        BaloonToolTip25.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        BaloonToolTip25.PopupOnDemand = False
        BaloonToolTip25.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        BaloonToolTip25.TipFont = Nothing
        BaloonToolTip25.TipText = Nothing
        BaloonToolTip25.Title = Nothing
        BaloonToolTip25.VisibleTime = 5000
        Me.wcb_Branch.BaloonToolTip = BaloonToolTip25
        Me.wcb_Branch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.wcb_Branch.EnterColor = System.Drawing.Color.Lavender
        Me.wcb_Branch.EnterForeColor = System.Drawing.Color.Black
        Me.wcb_Branch.ForeColor = System.Drawing.Color.Black
        Me.wcb_Branch.FormattingEnabled = True
        Me.wcb_Branch.LeaveColor = System.Drawing.Color.White
        Me.wcb_Branch.LeaveForeColor = System.Drawing.Color.Black
        Me.wcb_Branch.Location = New System.Drawing.Point(155, 251)
        Me.wcb_Branch.Name = "wcb_Branch"
        Me.wcb_Branch.Size = New System.Drawing.Size(220, 20)
        Me.wcb_Branch.TabIndex = 134
        '
        'lbl_branch
        '
        Me.lbl_branch.AutoSize = True
        Me.lbl_branch.Location = New System.Drawing.Point(5, 255)
        Me.lbl_branch.Name = "lbl_branch"
        Me.lbl_branch.Size = New System.Drawing.Size(74, 12)
        Me.lbl_branch.TabIndex = 135
        Me.lbl_branch.Text = "Branch Name"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Red
        Me.Label53.Location = New System.Drawing.Point(376, 277)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(9, 12)
        Me.Label53.TabIndex = 126
        Me.Label53.Tag = "ECG"
        Me.Label53.Text = "*"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Red
        Me.Label52.Location = New System.Drawing.Point(376, 208)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(9, 12)
        Me.Label52.TabIndex = 125
        Me.Label52.Tag = "ECG"
        Me.Label52.Text = "*"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Red
        Me.Label51.Location = New System.Drawing.Point(376, 183)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(9, 12)
        Me.Label51.TabIndex = 127
        Me.Label51.Tag = "ECG"
        Me.Label51.Text = "*"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Red
        Me.Label50.Location = New System.Drawing.Point(376, 160)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(9, 12)
        Me.Label50.TabIndex = 124
        Me.Label50.Tag = "ECG"
        Me.Label50.Text = "*"
        '
        'wcb_Auditor_Designation
        '
        Me.wcb_Auditor_Designation.BackColor = System.Drawing.Color.White
        BaloonToolTip26.BackColor = CType(-2147483624, Long)
        BaloonToolTip26.Centered = False
        BaloonToolTip26.DelayTime = 500
        BaloonToolTip26.ForeColor = CType(-2147483625, Long)
        BaloonToolTip26.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        BaloonToolTip26.PopupOnDemand = False
        BaloonToolTip26.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        BaloonToolTip26.TipFont = Nothing
        BaloonToolTip26.TipText = Nothing
        BaloonToolTip26.Title = Nothing
        BaloonToolTip26.VisibleTime = 5000
        Me.wcb_Auditor_Designation.BaloonToolTip = BaloonToolTip26
        Me.wcb_Auditor_Designation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.wcb_Auditor_Designation.EnterColor = System.Drawing.Color.Lavender
        Me.wcb_Auditor_Designation.EnterForeColor = System.Drawing.Color.Black
        Me.wcb_Auditor_Designation.ForeColor = System.Drawing.Color.Black
        Me.wcb_Auditor_Designation.FormattingEnabled = True
        Me.wcb_Auditor_Designation.LeaveColor = System.Drawing.Color.White
        Me.wcb_Auditor_Designation.LeaveForeColor = System.Drawing.Color.Black
        Me.wcb_Auditor_Designation.Location = New System.Drawing.Point(155, 75)
        Me.wcb_Auditor_Designation.Name = "wcb_Auditor_Designation"
        Me.wcb_Auditor_Designation.Size = New System.Drawing.Size(220, 20)
        Me.wcb_Auditor_Designation.TabIndex = 110
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(5, 79)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(100, 12)
        Me.Label104.TabIndex = 75
        Me.Label104.Text = "Auditor Designation"
        '
        'wtb_Auditor_Int
        '
        Me.wtb_Auditor_Int.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.wtb_Auditor_Int.BackColor = System.Drawing.Color.White
        Me.wtb_Auditor_Int.Backcolor1 = System.Drawing.Color.White
        Me.wtb_Auditor_Int.ConnectToListView = True
        Me.wtb_Auditor_Int.CustomInputTypeString = Nothing
        Me.wtb_Auditor_Int.EnterColor = System.Drawing.Color.White
        Me.wtb_Auditor_Int.EnterFocusColor = System.Drawing.Color.Lavender
        Me.wtb_Auditor_Int.EnterForeColor = System.Drawing.Color.Black
        Me.wtb_Auditor_Int.ForeColor = System.Drawing.Color.Black
        Me.wtb_Auditor_Int.HelpString = ""
        Me.wtb_Auditor_Int.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.StringAllCaps
        Me.wtb_Auditor_Int.IsValidated = True
        Me.wtb_Auditor_Int.LeaveColor = System.Drawing.Color.White
        Me.wtb_Auditor_Int.LeaveFocusColor = System.Drawing.Color.White
        Me.wtb_Auditor_Int.LeaveForeColor = System.Drawing.Color.Black
        Me.wtb_Auditor_Int.ListView = Nothing
        Me.wtb_Auditor_Int.Location = New System.Drawing.Point(155, 195)
        Me.wtb_Auditor_Int.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.wtb_Auditor_Int.MandatoryField = True
        Me.wtb_Auditor_Int.Max = "99999999999999.99"
        Me.wtb_Auditor_Int.MaxLength = 15
        Me.wtb_Auditor_Int.Min = "0"
        Me.wtb_Auditor_Int.Name = "wtb_Auditor_Int"
        Me.wtb_Auditor_Int.OnEnterBackMoveFocus = True
        Me.wtb_Auditor_Int.OnLeftRightMoveFocus = True
        Me.wtb_Auditor_Int.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.decimal_
        Me.wtb_Auditor_Int.RegularExpression = Nothing
        Me.wtb_Auditor_Int.RegularExpressionErrorMessage = Nothing
        Me.wtb_Auditor_Int.SearchColumnIndex = 0
        Me.wtb_Auditor_Int.ShowHelp = True
        Me.wtb_Auditor_Int.ShowMessage = True
        Me.wtb_Auditor_Int.Size = New System.Drawing.Size(220, 20)
        Me.wtb_Auditor_Int.TabIndex = 119
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(5, 198)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(108, 12)
        Me.Label96.TabIndex = 73
        Me.Label96.Text = "Auditor Identifecation"
        '
        'wcb_Auditor_Type
        '
        Me.wcb_Auditor_Type.BackColor = System.Drawing.Color.White
        BaloonToolTip24.BackColor = CType(-2147483624, Long)
        BaloonToolTip24.Centered = False
        BaloonToolTip24.DelayTime = 500
        BaloonToolTip24.ForeColor = CType(-2147483625, Long)
        BaloonToolTip24.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        BaloonToolTip24.PopupOnDemand = False
        BaloonToolTip24.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        BaloonToolTip24.TipFont = Nothing
        BaloonToolTip24.TipText = Nothing
        BaloonToolTip24.Title = Nothing
        BaloonToolTip24.VisibleTime = 5000
        Me.wcb_Auditor_Type.BaloonToolTip = BaloonToolTip24
        Me.wcb_Auditor_Type.EnterColor = System.Drawing.Color.Lavender
        Me.wcb_Auditor_Type.EnterForeColor = System.Drawing.Color.Black
        Me.wcb_Auditor_Type.ForeColor = System.Drawing.Color.Black
        Me.wcb_Auditor_Type.FormattingEnabled = True
        Me.wcb_Auditor_Type.LeaveColor = System.Drawing.Color.White
        Me.wcb_Auditor_Type.LeaveForeColor = System.Drawing.Color.Black
        Me.wcb_Auditor_Type.Location = New System.Drawing.Point(155, 51)
        Me.wcb_Auditor_Type.Name = "wcb_Auditor_Type"
        Me.wcb_Auditor_Type.Size = New System.Drawing.Size(220, 20)
        Me.wcb_Auditor_Type.TabIndex = 108
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(7, 55)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(66, 12)
        Me.Label106.TabIndex = 71
        Me.Label106.Text = "Auditor Type"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(5, 225)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(112, 12)
        Me.Label107.TabIndex = 69
        Me.Label107.Text = "Audit Diary Manager"
        '
        'wtb_audManag_Email
        '
        Me.wtb_audManag_Email.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.wtb_audManag_Email.BackColor = System.Drawing.Color.White
        Me.wtb_audManag_Email.Backcolor1 = System.Drawing.Color.White
        Me.wtb_audManag_Email.ConnectToListView = True
        Me.wtb_audManag_Email.CustomInputTypeString = Nothing
        Me.wtb_audManag_Email.EnterColor = System.Drawing.Color.White
        Me.wtb_audManag_Email.EnterFocusColor = System.Drawing.Color.Lavender
        Me.wtb_audManag_Email.EnterForeColor = System.Drawing.Color.Black
        Me.wtb_audManag_Email.ForeColor = System.Drawing.Color.Black
        Me.wtb_audManag_Email.HelpString = ""
        Me.wtb_audManag_Email.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Email
        Me.wtb_audManag_Email.IsValidated = True
        Me.wtb_audManag_Email.LeaveColor = System.Drawing.Color.White
        Me.wtb_audManag_Email.LeaveFocusColor = System.Drawing.Color.White
        Me.wtb_audManag_Email.LeaveForeColor = System.Drawing.Color.Black
        Me.wtb_audManag_Email.ListView = Nothing
        Me.wtb_audManag_Email.Location = New System.Drawing.Point(155, 285)
        Me.wtb_audManag_Email.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.wtb_audManag_Email.MandatoryField = True
        Me.wtb_audManag_Email.Max = "999999999"
        Me.wtb_audManag_Email.Min = "0"
        Me.wtb_audManag_Email.Name = "wtb_audManag_Email"
        Me.wtb_audManag_Email.OnEnterBackMoveFocus = True
        Me.wtb_audManag_Email.OnLeftRightMoveFocus = True
        Me.wtb_audManag_Email.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.decimal_
        Me.wtb_audManag_Email.RegularExpression = Nothing
        Me.wtb_audManag_Email.RegularExpressionErrorMessage = Nothing
        Me.wtb_audManag_Email.SearchColumnIndex = 0
        Me.wtb_audManag_Email.ShowHelp = True
        Me.wtb_audManag_Email.ShowMessage = True
        Me.wtb_audManag_Email.Size = New System.Drawing.Size(220, 20)
        Me.wtb_audManag_Email.TabIndex = 122
        '
        'wtb_audResp_User_ID
        '
        Me.wtb_audResp_User_ID.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.wtb_audResp_User_ID.BackColor = System.Drawing.Color.White
        Me.wtb_audResp_User_ID.Backcolor1 = System.Drawing.Color.White
        Me.wtb_audResp_User_ID.ConnectToListView = True
        Me.wtb_audResp_User_ID.CustomInputTypeString = Nothing
        Me.wtb_audResp_User_ID.EnterColor = System.Drawing.Color.White
        Me.wtb_audResp_User_ID.EnterFocusColor = System.Drawing.Color.Lavender
        Me.wtb_audResp_User_ID.EnterForeColor = System.Drawing.Color.Black
        Me.wtb_audResp_User_ID.ForeColor = System.Drawing.Color.Black
        Me.wtb_audResp_User_ID.HelpString = ""
        Me.wtb_audResp_User_ID.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.StringAllCaps
        Me.wtb_audResp_User_ID.IsValidated = True
        Me.wtb_audResp_User_ID.LeaveColor = System.Drawing.Color.White
        Me.wtb_audResp_User_ID.LeaveFocusColor = System.Drawing.Color.White
        Me.wtb_audResp_User_ID.LeaveForeColor = System.Drawing.Color.Black
        Me.wtb_audResp_User_ID.ListView = Nothing
        Me.wtb_audResp_User_ID.Location = New System.Drawing.Point(155, 307)
        Me.wtb_audResp_User_ID.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.wtb_audResp_User_ID.MandatoryField = True
        Me.wtb_audResp_User_ID.Max = "999999999"
        Me.wtb_audResp_User_ID.MaxLength = 50
        Me.wtb_audResp_User_ID.Min = "0"
        Me.wtb_audResp_User_ID.Name = "wtb_audResp_User_ID"
        Me.wtb_audResp_User_ID.OnEnterBackMoveFocus = True
        Me.wtb_audResp_User_ID.OnLeftRightMoveFocus = True
        Me.wtb_audResp_User_ID.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.decimal_
        Me.wtb_audResp_User_ID.RegularExpression = Nothing
        Me.wtb_audResp_User_ID.RegularExpressionErrorMessage = Nothing
        Me.wtb_audResp_User_ID.SearchColumnIndex = 0
        Me.wtb_audResp_User_ID.ShowHelp = True
        Me.wtb_audResp_User_ID.ShowMessage = True
        Me.wtb_audResp_User_ID.Size = New System.Drawing.Size(220, 20)
        Me.wtb_audResp_User_ID.TabIndex = 123
        Me.wtb_audResp_User_ID.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(5, 309)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(141, 12)
        Me.Label119.TabIndex = 76
        Me.Label119.Text = "Auditor ID (DORBENOR GDS  UID)"
        '
        'Wtb_AudPlace
        '
        Me.Wtb_AudPlace.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.Wtb_AudPlace.BackColor = System.Drawing.Color.White
        Me.Wtb_AudPlace.Backcolor1 = System.Drawing.Color.White
        Me.Wtb_AudPlace.ConnectToListView = True
        Me.Wtb_AudPlace.CustomInputTypeString = Nothing
        Me.Wtb_AudPlace.EnterColor = System.Drawing.Color.White
        Me.Wtb_AudPlace.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Wtb_AudPlace.EnterForeColor = System.Drawing.Color.Black
        Me.Wtb_AudPlace.ForeColor = System.Drawing.Color.Black
        Me.Wtb_AudPlace.HelpString = ""
        Me.Wtb_AudPlace.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.StringAllCaps
        Me.Wtb_AudPlace.IsValidated = True
        Me.Wtb_AudPlace.LeaveColor = System.Drawing.Color.White
        Me.Wtb_AudPlace.LeaveFocusColor = System.Drawing.Color.White
        Me.Wtb_AudPlace.LeaveForeColor = System.Drawing.Color.Black
        Me.Wtb_AudPlace.ListView = Nothing
        Me.Wtb_AudPlace.Location = New System.Drawing.Point(155, 329)
        Me.Wtb_AudPlace.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Wtb_AudPlace.MandatoryField = True
        Me.Wtb_AudPlace.Max = "999999999"
        Me.Wtb_AudPlace.MaxLength = 100
        Me.Wtb_AudPlace.Min = "0"
        Me.Wtb_AudPlace.Name = "Wtb_AudPlace"
        Me.Wtb_AudPlace.OnEnterBackMoveFocus = True
        Me.Wtb_AudPlace.OnLeftRightMoveFocus = True
        Me.Wtb_AudPlace.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.decimal_
        Me.Wtb_AudPlace.RegularExpression = Nothing
        Me.Wtb_AudPlace.RegularExpressionErrorMessage = Nothing
        Me.Wtb_AudPlace.SearchColumnIndex = 0
        Me.Wtb_AudPlace.ShowHelp = True
        Me.Wtb_AudPlace.ShowMessage = True
        Me.Wtb_AudPlace.Size = New System.Drawing.Size(220, 20)
        Me.Wtb_AudPlace.TabIndex = 121
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(5, 331)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(99, 12)
        Me.Label75.TabIndex = 90
        Me.Label75.Text = "Place of Working"
        '
        'wtb_auditor_name
        '
        Me.wtb_auditor_name.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.wtb_auditor_name.BackColor = System.Drawing.Color.White
        Me.wtb_auditor_name.Backcolor1 = System.Drawing.Color.White
        Me.wtb_auditor_name.ConnectToListView = True
        Me.wtb_auditor_name.CustomInputTypeString = Nothing
        Me.wtb_auditor_name.EnterColor = System.Drawing.Color.White
        Me.wtb_auditor_name.EnterFocusColor = System.Drawing.Color.Lavender
        Me.wtb_auditor_name.EnterForeColor = System.Drawing.Color.Black
        Me.wtb_auditor_name.ForeColor = System.Drawing.Color.Black
        Me.wtb_auditor_name.HelpString = ""
        Me.wtb_auditor_name.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.StringAllCaps
        Me.wtb_auditor_name.IsValidated = True
        Me.wtb_auditor_name.LeaveColor = System.Drawing.Color.White
        Me.wtb_auditor_name.LeaveFocusColor = System.Drawing.Color.White
        Me.wtb_auditor_name.LeaveForeColor = System.Drawing.Color.Black
        Me.wtb_auditor_name.ListView = Nothing
        Me.wtb_auditor_name.Location = New System.Drawing.Point(155, 13)
        Me.wtb_auditor_name.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.wtb_auditor_name.MandatoryField = True
        Me.wtb_auditor_name.Max = "999999999"
        Me.wtb_auditor_name.MaxLength = 100
        Me.wtb_auditor_name.Min = "0"
        Me.wtb_auditor_name.Name = "wtb_auditor_name"
        Me.wtb_auditor_name.OnEnterBackMoveFocus = True
        Me.wtb_auditor_name.OnLeftRightMoveFocus = True
        Me.wtb_auditor_name.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.decimal_
        Me.wtb_auditor_name.RegularExpression = Nothing
        Me.wtb_auditor_name.RegularExpressionErrorMessage = Nothing
        Me.wtb_auditor_name.SearchColumnIndex = 0
        Me.wtb_auditor_name.ShowHelp = True
        Me.wtb_auditor_name.ShowMessage = True
        Me.wtb_auditor_name.Size = New System.Drawing.Size(220, 20)
        Me.wtb_auditor_name.TabIndex = 118
        Me.wtb_auditor_name.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(5, 17)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(47, 12)
        Me.Label76.TabIndex = 65
        Me.Label76.Text = "Auditor"
        '
        'wtb_Email
        '
        Me.wtb_Email.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.wtb_Email.BackColor = System.Drawing.Color.White
        Me.wtb_Email.Backcolor1 = System.Drawing.Color.White
        Me.wtb_Email.ConnectToListView = True
        Me.wtb_Email.CustomInputTypeString = Nothing
        Me.wtb_Email.EnterColor = System.Drawing.Color.White
        Me.wtb_Email.EnterFocusColor = System.Drawing.Color.Lavender
        Me.wtb_Email.EnterForeColor = System.Drawing.Color.Black
        Me.wtb_Email.ForeColor = System.Drawing.Color.Black
        Me.wtb_Email.HelpString = ""
        Me.wtb_Email.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Email
        Me.wtb_Email.IsValidated = True
        Me.wtb_Email.LeaveColor = System.Drawing.Color.White
        Me.wtb_Email.LeaveFocusColor = System.Drawing.Color.White
        Me.wtb_Email.LeaveForeColor = System.Drawing.Color.Black
        Me.wtb_Email.ListView = Nothing
        Me.wtb_Email.Location = New System.Drawing.Point(155, 351)
        Me.wtb_Email.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.wtb_Email.MandatoryField = True
        Me.wtb_Email.Max = "999999999"
        Me.wtb_Email.MaxLength = 100
        Me.wtb_Email.Min = "0"
        Me.wtb_Email.Name = "wtb_Email"
        Me.wtb_Email.OnEnterBackMoveFocus = True
        Me.wtb_Email.OnLeftRightMoveFocus = True
        Me.wtb_Email.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.decimal_
        Me.wtb_Email.RegularExpression = Nothing
        Me.wtb_Email.RegularExpressionErrorMessage = Nothing
        Me.wtb_Email.SearchColumnIndex = 0
        Me.wtb_Email.ShowHelp = True
        Me.wtb_Email.ShowMessage = True
        Me.wtb_Email.Size = New System.Drawing.Size(220, 20)
        Me.wtb_Email.TabIndex = 120
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(5, 355)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(34, 12)
        Me.Label54.TabIndex = 88
        Me.Label54.Text = "Email"
        '
        'Grp_Address
        '
        Me.Grp_Address.Controls.Add(Me.GroupBox1)
        Me.Grp_Address.Controls.Add(Me.Grp_Contact)
        Me.Grp_Address.Controls.Add(Me.Label46)
        Me.Grp_Address.Controls.Add(Me.Label41)
        Me.Grp_Address.Controls.Add(Me.Label42)
        Me.Grp_Address.Controls.Add(Me.Label45)
        Me.Grp_Address.Controls.Add(Me.Label60)
        Me.Grp_Address.Controls.Add(Me.Wtb_Tele_STD)
        Me.Grp_Address.Controls.Add(Me.Label61)
        Me.Grp_Address.Controls.Add(Me.Label62)
        Me.Grp_Address.Controls.Add(Me.Label63)
        Me.Grp_Address.Controls.Add(Me.wtb_Email_BCC)
        Me.Grp_Address.Controls.Add(Me.Label56)
        Me.Grp_Address.Controls.Add(Me.Grp_Tele)
        Me.Grp_Address.Controls.Add(Me.Label64)
        Me.Grp_Address.Controls.Add(Me.Label55)
        Me.Grp_Address.Controls.Add(Me.Label65)
        Me.Grp_Address.Controls.Add(Me.wtb_Fax_No)
        Me.Grp_Address.Controls.Add(Me.wtb_Tele_No)
        Me.Grp_Address.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grp_Address.Location = New System.Drawing.Point(13, 353)
        Me.Grp_Address.Name = "Grp_Address"
        Me.Grp_Address.Size = New System.Drawing.Size(557, 114)
        Me.Grp_Address.TabIndex = 66
        Me.Grp_Address.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.wtb_Country)
        Me.GroupBox1.Controls.Add(Me.wtb_Mobile_no)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 22)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(546, 68)
        Me.GroupBox1.TabIndex = 66
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Address Information"
        '
        'wtb_Country
        '
        Me.wtb_Country.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.wtb_Country.BackColor = System.Drawing.Color.White
        Me.wtb_Country.Backcolor1 = System.Drawing.Color.White
        Me.wtb_Country.ConnectToListView = True
        Me.wtb_Country.CustomInputTypeString = Nothing
        Me.wtb_Country.EnterColor = System.Drawing.Color.White
        Me.wtb_Country.EnterFocusColor = System.Drawing.Color.Lavender
        Me.wtb_Country.EnterForeColor = System.Drawing.Color.Black
        Me.wtb_Country.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wtb_Country.ForeColor = System.Drawing.Color.Black
        Me.wtb_Country.HelpString = ""
        Me.wtb_Country.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.StringAllCaps
        Me.wtb_Country.IsValidated = True
        Me.wtb_Country.LeaveColor = System.Drawing.Color.White
        Me.wtb_Country.LeaveFocusColor = System.Drawing.Color.White
        Me.wtb_Country.LeaveForeColor = System.Drawing.Color.Black
        Me.wtb_Country.ListView = Nothing
        Me.wtb_Country.Location = New System.Drawing.Point(148, 14)
        Me.wtb_Country.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.wtb_Country.MandatoryField = True
        Me.wtb_Country.Max = "999999999"
        Me.wtb_Country.Min = "0"
        Me.wtb_Country.Name = "wtb_Country"
        Me.wtb_Country.OnEnterBackMoveFocus = True
        Me.wtb_Country.OnLeftRightMoveFocus = True
        Me.wtb_Country.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.decimal_
        Me.wtb_Country.RegularExpression = Nothing
        Me.wtb_Country.RegularExpressionErrorMessage = Nothing
        Me.wtb_Country.SearchColumnIndex = 0
        Me.wtb_Country.ShowHelp = True
        Me.wtb_Country.ShowMessage = True
        Me.wtb_Country.Size = New System.Drawing.Size(100, 20)
        Me.wtb_Country.TabIndex = 129
        '
        'wtb_Mobile_no
        '
        Me.wtb_Mobile_no.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.wtb_Mobile_no.BackColor = System.Drawing.Color.White
        Me.wtb_Mobile_no.Backcolor1 = System.Drawing.Color.White
        Me.wtb_Mobile_no.ConnectToListView = True
        Me.wtb_Mobile_no.CustomInputTypeString = Nothing
        Me.wtb_Mobile_no.EnterColor = System.Drawing.Color.White
        Me.wtb_Mobile_no.EnterFocusColor = System.Drawing.Color.Lavender
        Me.wtb_Mobile_no.EnterForeColor = System.Drawing.Color.Black
        Me.wtb_Mobile_no.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wtb_Mobile_no.ForeColor = System.Drawing.Color.Black
        Me.wtb_Mobile_no.HelpString = ""
        Me.wtb_Mobile_no.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.StringAllCaps
        Me.wtb_Mobile_no.IsValidated = True
        Me.wtb_Mobile_no.LeaveColor = System.Drawing.Color.White
        Me.wtb_Mobile_no.LeaveFocusColor = System.Drawing.Color.White
        Me.wtb_Mobile_no.LeaveForeColor = System.Drawing.Color.Black
        Me.wtb_Mobile_no.ListView = Nothing
        Me.wtb_Mobile_no.Location = New System.Drawing.Point(148, 38)
        Me.wtb_Mobile_no.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.wtb_Mobile_no.MandatoryField = True
        Me.wtb_Mobile_no.Max = "999999999"
        Me.wtb_Mobile_no.Min = "0"
        Me.wtb_Mobile_no.Name = "wtb_Mobile_no"
        Me.wtb_Mobile_no.OnEnterBackMoveFocus = True
        Me.wtb_Mobile_no.OnLeftRightMoveFocus = True
        Me.wtb_Mobile_no.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.decimal_
        Me.wtb_Mobile_no.RegularExpression = Nothing
        Me.wtb_Mobile_no.RegularExpressionErrorMessage = Nothing
        Me.wtb_Mobile_no.SearchColumnIndex = 0
        Me.wtb_Mobile_no.ShowHelp = True
        Me.wtb_Mobile_no.ShowMessage = True
        Me.wtb_Mobile_no.Size = New System.Drawing.Size(380, 20)
        Me.wtb_Mobile_no.TabIndex = 130
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(5, 41)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(45, 12)
        Me.Label49.TabIndex = 42
        Me.Label49.Text = "Address"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(5, 16)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(55, 12)
        Me.Label47.TabIndex = 40
        Me.Label47.Text = "Address 2"
        '
        'Grp_Contact
        '
        Me.Grp_Contact.Controls.Add(Me.GroupBox2)
        Me.Grp_Contact.Controls.Add(Me.wtb_Contact)
        Me.Grp_Contact.Controls.Add(Me.Wtb_Tele_Country)
        Me.Grp_Contact.Controls.Add(Me.Label57)
        Me.Grp_Contact.Controls.Add(Me.Label59)
        Me.Grp_Contact.Controls.Add(Me.Label44)
        Me.Grp_Contact.Controls.Add(Me.Label99)
        Me.Grp_Contact.Controls.Add(Me.Label43)
        Me.Grp_Contact.Controls.Add(Me.Label37)
        Me.Grp_Contact.Location = New System.Drawing.Point(13, 105)
        Me.Grp_Contact.Name = "Grp_Contact"
        Me.Grp_Contact.Size = New System.Drawing.Size(557, 150)
        Me.Grp_Contact.TabIndex = 49
        Me.Grp_Contact.TabStop = False
        Me.Grp_Contact.Text = "Address Information"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.wtb_City)
        Me.GroupBox2.Controls.Add(Me.wtb_address)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(546, 124)
        Me.GroupBox2.TabIndex = 67
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Address Information"
        '
        'wtb_City
        '
        Me.wtb_City.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.wtb_City.BackColor = System.Drawing.Color.White
        Me.wtb_City.Backcolor1 = System.Drawing.Color.White
        Me.wtb_City.ConnectToListView = True
        Me.wtb_City.CustomInputTypeString = Nothing
        Me.wtb_City.EnterColor = System.Drawing.Color.White
        Me.wtb_City.EnterFocusColor = System.Drawing.Color.Lavender
        Me.wtb_City.EnterForeColor = System.Drawing.Color.Black
        Me.wtb_City.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wtb_City.ForeColor = System.Drawing.Color.Black
        Me.wtb_City.HelpString = ""
        Me.wtb_City.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.StringAllCaps
        Me.wtb_City.IsValidated = True
        Me.wtb_City.LeaveColor = System.Drawing.Color.White
        Me.wtb_City.LeaveFocusColor = System.Drawing.Color.White
        Me.wtb_City.LeaveForeColor = System.Drawing.Color.Black
        Me.wtb_City.ListView = Nothing
        Me.wtb_City.Location = New System.Drawing.Point(145, 92)
        Me.wtb_City.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.wtb_City.MandatoryField = True
        Me.wtb_City.Max = "999999999"
        Me.wtb_City.Min = "0"
        Me.wtb_City.Name = "wtb_City"
        Me.wtb_City.OnEnterBackMoveFocus = True
        Me.wtb_City.OnLeftRightMoveFocus = True
        Me.wtb_City.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.decimal_
        Me.wtb_City.RegularExpression = Nothing
        Me.wtb_City.RegularExpressionErrorMessage = Nothing
        Me.wtb_City.SearchColumnIndex = 0
        Me.wtb_City.ShowHelp = True
        Me.wtb_City.ShowMessage = True
        Me.wtb_City.Size = New System.Drawing.Size(394, 20)
        Me.wtb_City.TabIndex = 128
        '
        'wtb_address
        '
        Me.wtb_address.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.wtb_address.BackColor = System.Drawing.Color.White
        Me.wtb_address.Backcolor1 = System.Drawing.Color.White
        Me.wtb_address.ConnectToListView = True
        Me.wtb_address.CustomInputTypeString = Nothing
        Me.wtb_address.EnterColor = System.Drawing.Color.White
        Me.wtb_address.EnterFocusColor = System.Drawing.Color.Lavender
        Me.wtb_address.EnterForeColor = System.Drawing.Color.Black
        Me.wtb_address.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wtb_address.ForeColor = System.Drawing.Color.Black
        Me.wtb_address.HelpString = ""
        Me.wtb_address.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.StringAllCaps
        Me.wtb_address.IsValidated = True
        Me.wtb_address.LeaveColor = System.Drawing.Color.White
        Me.wtb_address.LeaveFocusColor = System.Drawing.Color.White
        Me.wtb_address.LeaveForeColor = System.Drawing.Color.Black
        Me.wtb_address.ListView = Nothing
        Me.wtb_address.Location = New System.Drawing.Point(145, 60)
        Me.wtb_address.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.wtb_address.MandatoryField = True
        Me.wtb_address.Max = "999999999"
        Me.wtb_address.Min = "0"
        Me.wtb_address.Name = "wtb_address"
        Me.wtb_address.OnEnterBackMoveFocus = True
        Me.wtb_address.OnLeftRightMoveFocus = True
        Me.wtb_address.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.decimal_
        Me.wtb_address.RegularExpression = Nothing
        Me.wtb_address.RegularExpressionErrorMessage = Nothing
        Me.wtb_address.SearchColumnIndex = 0
        Me.wtb_address.ShowHelp = True
        Me.wtb_address.ShowMessage = True
        Me.wtb_address.Size = New System.Drawing.Size(394, 20)
        Me.wtb_address.TabIndex = 131
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(5, 63)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(45, 12)
        Me.Label39.TabIndex = 41
        Me.Label39.Text = "Address"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(5, 38)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(55, 12)
        Me.Label48.TabIndex = 29
        Me.Label48.Text = "Address 2"
        '
        'wtb_Contact
        '
        Me.wtb_Contact.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.wtb_Contact.BackColor = System.Drawing.Color.White
        Me.wtb_Contact.Backcolor1 = System.Drawing.Color.White
        Me.wtb_Contact.ConnectToListView = True
        Me.wtb_Contact.CustomInputTypeString = Nothing
        Me.wtb_Contact.EnterColor = System.Drawing.Color.White
        Me.wtb_Contact.EnterFocusColor = System.Drawing.Color.Lavender
        Me.wtb_Contact.EnterForeColor = System.Drawing.Color.Black
        Me.wtb_Contact.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wtb_Contact.ForeColor = System.Drawing.Color.Black
        Me.wtb_Contact.HelpString = ""
        Me.wtb_Contact.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.StringAllCaps
        Me.wtb_Contact.IsValidated = True
        Me.wtb_Contact.LeaveColor = System.Drawing.Color.White
        Me.wtb_Contact.LeaveFocusColor = System.Drawing.Color.White
        Me.wtb_Contact.LeaveForeColor = System.Drawing.Color.Black
        Me.wtb_Contact.ListView = Nothing
        Me.wtb_Contact.Location = New System.Drawing.Point(148, 113)
        Me.wtb_Contact.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.wtb_Contact.MandatoryField = True
        Me.wtb_Contact.Max = "999999999"
        Me.wtb_Contact.Min = "0"
        Me.wtb_Contact.Name = "wtb_Contact"
        Me.wtb_Contact.OnEnterBackMoveFocus = True
        Me.wtb_Contact.OnLeftRightMoveFocus = True
        Me.wtb_Contact.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.decimal_
        Me.wtb_Contact.RegularExpression = Nothing
        Me.wtb_Contact.RegularExpressionErrorMessage = Nothing
        Me.wtb_Contact.SearchColumnIndex = 0
        Me.wtb_Contact.ShowHelp = True
        Me.wtb_Contact.ShowMessage = True
        Me.wtb_Contact.Size = New System.Drawing.Size(100, 20)
        Me.wtb_Contact.TabIndex = 115
        '
        'Wtb_Tele_Country
        '
        Me.Wtb_Tele_Country.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.Wtb_Tele_Country.BackColor = System.Drawing.Color.White
        Me.Wtb_Tele_Country.Backcolor1 = System.Drawing.Color.White
        Me.Wtb_Tele_Country.ConnectToListView = True
        Me.Wtb_Tele_Country.CustomInputTypeString = Nothing
        Me.Wtb_Tele_Country.EnterColor = System.Drawing.Color.White
        Me.Wtb_Tele_Country.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Wtb_Tele_Country.EnterForeColor = System.Drawing.Color.Black
        Me.Wtb_Tele_Country.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wtb_Tele_Country.ForeColor = System.Drawing.Color.Black
        Me.Wtb_Tele_Country.HelpString = ""
        Me.Wtb_Tele_Country.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.StringAllCaps
        Me.Wtb_Tele_Country.IsValidated = True
        Me.Wtb_Tele_Country.LeaveColor = System.Drawing.Color.White
        Me.Wtb_Tele_Country.LeaveFocusColor = System.Drawing.Color.White
        Me.Wtb_Tele_Country.LeaveForeColor = System.Drawing.Color.Black
        Me.Wtb_Tele_Country.ListView = Nothing
        Me.Wtb_Tele_Country.Location = New System.Drawing.Point(148, 14)
        Me.Wtb_Tele_Country.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Wtb_Tele_Country.MandatoryField = True
        Me.Wtb_Tele_Country.Max = "999999999"
        Me.Wtb_Tele_Country.Min = "0"
        Me.Wtb_Tele_Country.Name = "Wtb_Tele_Country"
        Me.Wtb_Tele_Country.OnEnterBackMoveFocus = True
        Me.Wtb_Tele_Country.OnLeftRightMoveFocus = True
        Me.Wtb_Tele_Country.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.decimal_
        Me.Wtb_Tele_Country.RegularExpression = Nothing
        Me.Wtb_Tele_Country.RegularExpressionErrorMessage = Nothing
        Me.Wtb_Tele_Country.SearchColumnIndex = 0
        Me.Wtb_Tele_Country.ShowHelp = True
        Me.Wtb_Tele_Country.ShowMessage = True
        Me.Wtb_Tele_Country.Size = New System.Drawing.Size(100, 20)
        Me.Wtb_Tele_Country.TabIndex = 124
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(280, 116)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(45, 12)
        Me.Label57.TabIndex = 5
        Me.Label57.Text = "Address"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(280, 17)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(55, 12)
        Me.Label59.TabIndex = 6
        Me.Label59.Text = "Address 2"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(5, 95)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(23, 12)
        Me.Label44.TabIndex = 30
        Me.Label44.Text = "City"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(5, 17)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(43, 12)
        Me.Label99.TabIndex = 36
        Me.Label99.Text = "Country"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(5, 129)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(21, 12)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "Fax"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(5, 119)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(53, 12)
        Me.Label37.TabIndex = 85
        Me.Label37.Text = "Telephone"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Red
        Me.Label46.Location = New System.Drawing.Point(542, 95)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(9, 12)
        Me.Label46.TabIndex = 4
        Me.Label46.Tag = "ECG"
        Me.Label46.Text = "*"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Red
        Me.Label41.Location = New System.Drawing.Point(542, 63)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(9, 12)
        Me.Label41.TabIndex = 3
        Me.Label41.Tag = "ECG"
        Me.Label41.Text = "*"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Red
        Me.Label42.Location = New System.Drawing.Point(542, 41)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(9, 12)
        Me.Label42.TabIndex = 2
        Me.Label42.Tag = "ECG"
        Me.Label42.Text = "*"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Red
        Me.Label45.Location = New System.Drawing.Point(542, 20)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(9, 12)
        Me.Label45.TabIndex = 4
        Me.Label45.Tag = "ECG"
        Me.Label45.Text = "*"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(5, 160)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(43, 12)
        Me.Label60.TabIndex = 31
        Me.Label60.Text = "Country"
        '
        'Wtb_Tele_STD
        '
        Me.Wtb_Tele_STD.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.Wtb_Tele_STD.BackColor = System.Drawing.Color.White
        Me.Wtb_Tele_STD.Backcolor1 = System.Drawing.Color.White
        Me.Wtb_Tele_STD.ConnectToListView = True
        Me.Wtb_Tele_STD.CustomInputTypeString = Nothing
        Me.Wtb_Tele_STD.EnterColor = System.Drawing.Color.White
        Me.Wtb_Tele_STD.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Wtb_Tele_STD.EnterForeColor = System.Drawing.Color.Black
        Me.Wtb_Tele_STD.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wtb_Tele_STD.ForeColor = System.Drawing.Color.Black
        Me.Wtb_Tele_STD.HelpString = ""
        Me.Wtb_Tele_STD.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.StringAllCaps
        Me.Wtb_Tele_STD.IsValidated = True
        Me.Wtb_Tele_STD.LeaveColor = System.Drawing.Color.White
        Me.Wtb_Tele_STD.LeaveFocusColor = System.Drawing.Color.White
        Me.Wtb_Tele_STD.LeaveForeColor = System.Drawing.Color.Black
        Me.Wtb_Tele_STD.ListView = Nothing
        Me.Wtb_Tele_STD.Location = New System.Drawing.Point(277, 14)
        Me.Wtb_Tele_STD.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Wtb_Tele_STD.MandatoryField = True
        Me.Wtb_Tele_STD.Max = "999999999999999"
        Me.Wtb_Tele_STD.Min = "0"
        Me.Wtb_Tele_STD.Name = "Wtb_Tele_STD"
        Me.Wtb_Tele_STD.OnEnterBackMoveFocus = True
        Me.Wtb_Tele_STD.OnLeftRightMoveFocus = True
        Me.Wtb_Tele_STD.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.decimal_
        Me.Wtb_Tele_STD.RegularExpression = Nothing
        Me.Wtb_Tele_STD.RegularExpressionErrorMessage = Nothing
        Me.Wtb_Tele_STD.SearchColumnIndex = 0
        Me.Wtb_Tele_STD.ShowHelp = True
        Me.Wtb_Tele_STD.ShowMessage = True
        Me.Wtb_Tele_STD.Size = New System.Drawing.Size(106, 20)
        Me.Wtb_Tele_STD.TabIndex = 125
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(280, 160)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(53, 12)
        Me.Label61.TabIndex = 32
        Me.Label61.Text = "Telephone"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(5, 185)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(43, 12)
        Me.Label62.TabIndex = 33
        Me.Label62.Text = "Country"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(280, 185)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(53, 12)
        Me.Label63.TabIndex = 34
        Me.Label63.Text = "Telephone"
        '
        'wtb_Email_BCC
        '
        Me.wtb_Email_BCC.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.wtb_Email_BCC.BackColor = System.Drawing.Color.White
        Me.wtb_Email_BCC.Backcolor1 = System.Drawing.Color.White
        Me.wtb_Email_BCC.ConnectToListView = True
        Me.wtb_Email_BCC.CustomInputTypeString = Nothing
        Me.wtb_Email_BCC.EnterColor = System.Drawing.Color.White
        Me.wtb_Email_BCC.EnterFocusColor = System.Drawing.Color.Lavender
        Me.wtb_Email_BCC.EnterForeColor = System.Drawing.Color.Black
        Me.wtb_Email_BCC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wtb_Email_BCC.ForeColor = System.Drawing.Color.Black
        Me.wtb_Email_BCC.HelpString = ""
        Me.wtb_Email_BCC.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Email
        Me.wtb_Email_BCC.IsValidated = True
        Me.wtb_Email_BCC.LeaveColor = System.Drawing.Color.White
        Me.wtb_Email_BCC.LeaveFocusColor = System.Drawing.Color.White
        Me.wtb_Email_BCC.LeaveForeColor = System.Drawing.Color.Black
        Me.wtb_Email_BCC.ListView = Nothing
        Me.wtb_Email_BCC.Location = New System.Drawing.Point(146, 62)
        Me.wtb_Email_BCC.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.wtb_Email_BCC.MandatoryField = True
        Me.wtb_Email_BCC.Max = "999999999"
        Me.wtb_Email_BCC.Min = "0"
        Me.wtb_Email_BCC.Name = "wtb_Email_BCC"
        Me.wtb_Email_BCC.OnEnterBackMoveFocus = True
        Me.wtb_Email_BCC.OnLeftRightMoveFocus = True
        Me.wtb_Email_BCC.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.decimal_
        Me.wtb_Email_BCC.RegularExpression = Nothing
        Me.wtb_Email_BCC.RegularExpressionErrorMessage = Nothing
        Me.wtb_Email_BCC.SearchColumnIndex = 0
        Me.wtb_Email_BCC.ShowHelp = True
        Me.wtb_Email_BCC.ShowMessage = True
        Me.wtb_Email_BCC.Size = New System.Drawing.Size(383, 20)
        Me.wtb_Email_BCC.TabIndex = 127
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(5, 141)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(21, 12)
        Me.Label56.TabIndex = 83
        Me.Label56.Text = "Fax"
        '
        'Grp_Tele
        '
        Me.Grp_Tele.Controls.Add(Me.rdb_Yes)
        Me.Grp_Tele.Controls.Add(Me.rdb_No)
        Me.Grp_Tele.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grp_Tele.Location = New System.Drawing.Point(13, 263)
        Me.Grp_Tele.Name = "Grp_Tele"
        Me.Grp_Tele.Size = New System.Drawing.Size(557, 88)
        Me.Grp_Tele.TabIndex = 50
        Me.Grp_Tele.TabStop = False
        Me.Grp_Tele.Text = "Tele Contact"
        '
        'rdb_Yes
        '
        Me.rdb_Yes.AutoSize = True
        Me.rdb_Yes.Checked = True
        Me.rdb_Yes.Location = New System.Drawing.Point(10, 14)
        Me.rdb_Yes.Name = "rdb_Yes"
        Me.rdb_Yes.Size = New System.Drawing.Size(41, 16)
        Me.rdb_Yes.TabIndex = 0
        Me.rdb_Yes.TabStop = True
        Me.rdb_Yes.Text = "Yes"
        Me.rdb_Yes.UseVisualStyleBackColor = True
        '
        'rdb_No
        '
        Me.rdb_No.AutoSize = True
        Me.rdb_No.Location = New System.Drawing.Point(70, 14)
        Me.rdb_No.Name = "rdb_No"
        Me.rdb_No.Size = New System.Drawing.Size(37, 16)
        Me.rdb_No.TabIndex = 1
        Me.rdb_No.Text = "No"
        Me.rdb_No.UseVisualStyleBackColor = True
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(5, 210)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(23, 12)
        Me.Label64.TabIndex = 35
        Me.Label64.Text = "City"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(5, 65)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(21, 12)
        Me.Label55.TabIndex = 86
        Me.Label55.Text = "Fax"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(280, 210)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(23, 12)
        Me.Label65.TabIndex = 36
        Me.Label65.Text = "City"
        '
        'wtb_Fax_No
        '
        Me.wtb_Fax_No.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.wtb_Fax_No.BackColor = System.Drawing.Color.White
        Me.wtb_Fax_No.Backcolor1 = System.Drawing.Color.White
        Me.wtb_Fax_No.ConnectToListView = True
        Me.wtb_Fax_No.CustomInputTypeString = Nothing
        Me.wtb_Fax_No.EnterColor = System.Drawing.Color.White
        Me.wtb_Fax_No.EnterFocusColor = System.Drawing.Color.Lavender
        Me.wtb_Fax_No.EnterForeColor = System.Drawing.Color.Black
        Me.wtb_Fax_No.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wtb_Fax_No.ForeColor = System.Drawing.Color.Black
        Me.wtb_Fax_No.HelpString = ""
        Me.wtb_Fax_No.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.StringAllCaps
        Me.wtb_Fax_No.IsValidated = True
        Me.wtb_Fax_No.LeaveColor = System.Drawing.Color.White
        Me.wtb_Fax_No.LeaveFocusColor = System.Drawing.Color.White
        Me.wtb_Fax_No.LeaveForeColor = System.Drawing.Color.Black
        Me.wtb_Fax_No.ListView = Nothing
        Me.wtb_Fax_No.Location = New System.Drawing.Point(148, 137)
        Me.wtb_Fax_No.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.wtb_Fax_No.MandatoryField = True
        Me.wtb_Fax_No.Max = "999999999"
        Me.wtb_Fax_No.Min = "0"
        Me.wtb_Fax_No.Name = "wtb_Fax_No"
        Me.wtb_Fax_No.OnEnterBackMoveFocus = True
        Me.wtb_Fax_No.OnLeftRightMoveFocus = True
        Me.wtb_Fax_No.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.decimal_
        Me.wtb_Fax_No.RegularExpression = Nothing
        Me.wtb_Fax_No.RegularExpressionErrorMessage = Nothing
        Me.wtb_Fax_No.SearchColumnIndex = 0
        Me.wtb_Fax_No.ShowHelp = True
        Me.wtb_Fax_No.ShowMessage = True
        Me.wtb_Fax_No.Size = New System.Drawing.Size(100, 20)
        Me.wtb_Fax_No.TabIndex = 116
        '
        'wtb_Tele_No
        '
        Me.wtb_Tele_No.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.wtb_Tele_No.BackColor = System.Drawing.Color.White
        Me.wtb_Tele_No.Backcolor1 = System.Drawing.Color.White
        Me.wtb_Tele_No.ConnectToListView = True
        Me.wtb_Tele_No.CustomInputTypeString = Nothing
        Me.wtb_Tele_No.EnterColor = System.Drawing.Color.White
        Me.wtb_Tele_No.EnterFocusColor = System.Drawing.Color.Lavender
        Me.wtb_Tele_No.EnterForeColor = System.Drawing.Color.Black
        Me.wtb_Tele_No.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wtb_Tele_No.ForeColor = System.Drawing.Color.Black
        Me.wtb_Tele_No.HelpString = ""
        Me.wtb_Tele_No.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.StringAllCaps
        Me.wtb_Tele_No.IsValidated = True
        Me.wtb_Tele_No.LeaveColor = System.Drawing.Color.White
        Me.wtb_Tele_No.LeaveFocusColor = System.Drawing.Color.White
        Me.wtb_Tele_No.LeaveForeColor = System.Drawing.Color.Black
        Me.wtb_Tele_No.ListView = Nothing
        Me.wtb_Tele_No.Location = New System.Drawing.Point(400, 137)
        Me.wtb_Tele_No.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.wtb_Tele_No.MandatoryField = True
        Me.wtb_Tele_No.Max = "999999999"
        Me.wtb_Tele_No.Min = "0"
        Me.wtb_Tele_No.Name = "wtb_Tele_No"
        Me.wtb_Tele_No.OnEnterBackMoveFocus = True
        Me.wtb_Tele_No.OnLeftRightMoveFocus = True
        Me.wtb_Tele_No.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.decimal_
        Me.wtb_Tele_No.RegularExpression = Nothing
        Me.wtb_Tele_No.RegularExpressionErrorMessage = Nothing
        Me.wtb_Tele_No.SearchColumnIndex = 0
        Me.wtb_Tele_No.ShowHelp = True
        Me.wtb_Tele_No.ShowMessage = True
        Me.wtb_Tele_No.Size = New System.Drawing.Size(100, 20)
        Me.wtb_Tele_No.TabIndex = 132
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Green
        Me.Label58.Location = New System.Drawing.Point(300, 10)
        Me.Label58.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(29, 12)
        Me.Label58.TabIndex = 101
        Me.Label58.Text = "New"
        '
        'btn_Apply
        '
        Me.btn_Apply.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Apply.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_Apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Apply.Location = New System.Drawing.Point(380, 522)
        Me.btn_Apply.Name = "btn_Apply"
        Me.btn_Apply.Size = New System.Drawing.Size(85, 27)
        Me.btn_Apply.TabIndex = 99
        Me.btn_Apply.Text = "Save"
        Me.btn_Apply.UseVisualStyleBackColor = True
        '
        'Btn_Close
        '
        Me.Btn_Close.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.Btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Close.Location = New System.Drawing.Point(471, 522)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(82, 27)
        Me.Btn_Close.TabIndex = 100
        Me.Btn_Close.Text = "Close"
        Me.Btn_Close.UseVisualStyleBackColor = True
        '
        'cms_Search
        '
        Me.cms_Search.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.del_Search})
        Me.cms_Search.Name = "cms_Search"
        Me.cms_Search.Size = New System.Drawing.Size(61, 26)
        '
        'del_Search
        '
        Me.del_Search.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.del_Search.Name = "del_Search"
        Me.del_Search.Size = New System.Drawing.Size(60, 22)
        Me.del_Search.Text = "Del"
        '
        'bgw_Search
        '
        Me.bgw_Search.WorkerSupportsCancellation = True
        '
        'Frm_AuditorMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(781, 553)
        Me.Controls.Add(Me.gpn_Search)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Frm_AuditorMaster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.gpn_Search.ResumeLayout(False)
        Me.gpn_Search.PerformLayout()
        Me.grp_SearchList.ResumeLayout(False)
        Me.grp_SearchList.PerformLayout()
        Me.FraCompanyInfo.ResumeLayout(False)
        Me.FraCompanyInfo.PerformLayout()
        Me.Grp_Address.ResumeLayout(False)
        Me.Grp_Address.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Grp_Contact.ResumeLayout(False)
        Me.Grp_Contact.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Grp_Tele.ResumeLayout(False)
        Me.Grp_Tele.PerformLayout()
        Me.cms_Search.ResumeLayout(False)
        ' The auditor list is the one the screen shows.
        Me.lstvauditorlist = Me.lvw_Search
        Me.btnclosebrnch = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnclosebrnch)
        Me.btntickauditc = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.btntickauditc)
        Me.cbocountry2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.cbocountry2)
        Me.cbocountry = New WebControl.WebCombo()
        Me.Controls.Add(Me.cbocountry)
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnEdit)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1.Items.Add(Me.DeleteToolStripMenuItem)
        Me.TextBox1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox1)
        Me.cmd_Delete = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmd_Delete)
        Me.txtSearch = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSearch)
        Me.cmdClear = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdClear)
        Me.rdoInd = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rdoInd)
        Me.rdoCa = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rdoCa)
        Me.cmdAuditor = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdAuditor)
        Me.cmdWatch = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdWatch)
        Me.cboA10 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboA10)
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.ListView1)
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.WebCombo1 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo1)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.WebTextBox1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox1)
        Me.WebTextBox2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox2)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.WebTextBox3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox3)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.WebTextBox4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox4)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.WebTextBox5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox5)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox3)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.WebTextBox6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox6)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button1)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button2)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox4)
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadioButton1)
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadioButton2)
        Me.WebTextBox7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox7)
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button3)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.WebCombo2 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo2)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.WebTextBox8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox8)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.WebTextBox9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox9)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.WebTextBox10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox10)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.WebTextBox11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox11)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button4)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label17)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label19)
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label20)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label21)
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox5)
        Me.WebTextBox12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox12)
        Me.WebTextBox13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox13)
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label22)
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label23)
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox6)
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox7)
        Me.WebTextBox14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox14)
        Me.WebTextBox15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox15)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label24)
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label25)
        Me.WebTextBox16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox16)
        Me.WebTextBox17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox17)
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label26)
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label27)
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label28)
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label29)
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label30)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label31)
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label32)
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label33)
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label34)
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label35)
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button5)
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button6)
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label36)
        Me.WebCombo3 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo3)
        Me.txtauditc = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtauditc)
        Me.txtDisplayname = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDisplayname)
        Me.rdobtncategory2 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rdobtncategory2)
        Me.txtflagc1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtflagc1)
        Me.txtflagc2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtflagc2)
        Me.txtmembership1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtmembership1)
        Me.txtpan = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtpan)
        Me.txtAddr1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAddr1)
        Me.txtAddr2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAddr2)
        Me.txtpin = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtpin)
        Me.txtcity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtcity)
        Me.txtEmail = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtEmail)
        Me.cbodistrict = New WebControl.WebCombo()
        Me.Controls.Add(Me.cbodistrict)
        Me.txtphone1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtphone1)
        Me.cbostate = New WebControl.WebCombo()
        Me.Controls.Add(Me.cbostate)
        Me.btnsaveFrom = New WebControl.WebTextBox()
        Me.Controls.Add(Me.btnsaveFrom)
        Me.TextBox2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox2)
        Me.txtC1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtC1)
        Me.txtC2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtC2)
        Me.txtM = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtM)
        Me.txtP1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtP1)
        Me.txtL11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtL11)
        Me.txtL12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtL12)
        Me.txtL13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtL13)
        Me.txtL14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtL14)
        Me.txtL15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtL15)
        Me.cboL1 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboL1)
        Me.txtL16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtL16)
        Me.cboS1 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboS1)
        Me.cmdSubmit = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdSubmit)
        ' The auditor's fields that validate() and Save() read, placed in the Auditor Info box.
        '
        'txtDisplayname
        '
        Me.FraCompanyInfo.Controls.Add(Me.txtDisplayname)
        Me.txtDisplayname.Location = New System.Drawing.Point(155, 99)
        Me.txtDisplayname.Name = "txtDisplayname"
        Me.txtDisplayname.Size = New System.Drawing.Size(220, 20)
        Me.txtDisplayname.TabIndex = 111
        Me.FraCompanyInfo.Controls.Add(Me.Label1)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 103)
        Me.Label1.Text = "Display Name"
        '
        'txtpan
        '
        Me.FraCompanyInfo.Controls.Add(Me.txtpan)
        Me.txtpan.Location = New System.Drawing.Point(155, 123)
        Me.txtpan.Name = "txtpan"
        Me.txtpan.Size = New System.Drawing.Size(220, 20)
        Me.txtpan.TabIndex = 112
        Me.FraCompanyInfo.Controls.Add(Me.Label2)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 127)
        Me.Label2.Text = "PAN"
        '
        'wtb_address
        '
        Me.FraCompanyInfo.Controls.Add(Me.wtb_address)
        Me.wtb_address.Location = New System.Drawing.Point(155, 147)
        Me.wtb_address.Name = "wtb_address"
        Me.wtb_address.Size = New System.Drawing.Size(220, 20)
        Me.wtb_address.TabIndex = 113
        Me.FraCompanyInfo.Controls.Add(Me.Label3)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 151)
        Me.Label3.Text = "Address"
        '
        'wtb_City
        '
        Me.FraCompanyInfo.Controls.Add(Me.wtb_City)
        Me.wtb_City.Location = New System.Drawing.Point(155, 171)
        Me.wtb_City.Name = "wtb_City"
        Me.wtb_City.Size = New System.Drawing.Size(220, 20)
        Me.wtb_City.TabIndex = 114
        Me.FraCompanyInfo.Controls.Add(Me.Label4)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 175)
        Me.Label4.Text = "City"
        '
        'cbocountry
        '
        Me.FraCompanyInfo.Controls.Add(Me.cbocountry)
        Me.cbocountry.Location = New System.Drawing.Point(155, 375)
        Me.cbocountry.Name = "cbocountry"
        Me.cbocountry.Size = New System.Drawing.Size(220, 20)
        Me.cbocountry.TabIndex = 136
        Me.FraCompanyInfo.Controls.Add(Me.Label5)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 379)
        Me.Label5.Text = "Country"
        '
        'cbostate
        '
        Me.FraCompanyInfo.Controls.Add(Me.cbostate)
        Me.cbostate.Location = New System.Drawing.Point(155, 399)
        Me.cbostate.Name = "cbostate"
        Me.cbostate.Size = New System.Drawing.Size(220, 20)
        Me.cbostate.TabIndex = 137
        Me.FraCompanyInfo.Controls.Add(Me.Label6)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 403)
        Me.Label6.Text = "State"
        '
        'txtpin
        '
        Me.FraCompanyInfo.Controls.Add(Me.txtpin)
        Me.txtpin.Location = New System.Drawing.Point(155, 423)
        Me.txtpin.Name = "txtpin"
        Me.txtpin.Size = New System.Drawing.Size(220, 20)
        Me.txtpin.TabIndex = 138
        Me.FraCompanyInfo.Controls.Add(Me.Label7)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 427)
        Me.Label7.Text = "PIN"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstvauditorlist As System.Windows.Forms.ListView
    Friend WithEvents btnclosebrnch As System.Windows.Forms.Button
    Friend WithEvents btntickauditc As System.Windows.Forms.Panel
    Friend WithEvents cbocountry2 As WebControl.WebTextBox
    Friend WithEvents cbocountry As WebControl.WebCombo
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox1 As WebControl.WebTextBox
    Friend WithEvents cmd_Delete As System.Windows.Forms.Button
    Friend WithEvents txtSearch As WebControl.WebTextBox
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents rdoInd As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCa As System.Windows.Forms.RadioButton
    Friend WithEvents cmdAuditor As System.Windows.Forms.Button
    Friend WithEvents cmdWatch As System.Windows.Forms.Button
    Friend WithEvents cboA10 As WebControl.WebCombo
    Friend WithEvents Grp_Contact As System.Windows.Forms.GroupBox
    Friend WithEvents wtb_Contact As WebControl.WebTextBox
    Friend WithEvents Grp_Tele As System.Windows.Forms.GroupBox
    Friend WithEvents Wtb_Tele_Country As WebControl.WebTextBox
    Friend WithEvents cms_Search As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents gpn_Search As UIComponents.GradientPanel
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents btn_Search As System.Windows.Forms.Button
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents btn_Import As System.Windows.Forms.Button
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents btn_AddAud As System.Windows.Forms.Button
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents grp_SearchList As System.Windows.Forms.GroupBox
    Friend WithEvents FraCompanyInfo As System.Windows.Forms.GroupBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Grp_Address As System.Windows.Forms.GroupBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Wtb_Tele_STD As WebControl.WebTextBox
    Friend WithEvents btn_Apply As System.Windows.Forms.Button
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents wtb_Email_BCC As WebControl.WebTextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents rdb_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_No As System.Windows.Forms.RadioButton
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents wtb_Fax_No As WebControl.WebTextBox
    Friend WithEvents wtb_Tele_No As WebControl.WebTextBox
    Friend WithEvents del_Search As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bgw_Search As System.ComponentModel.BackgroundWorker
    Friend WithEvents wtb_Search As WebControl.WebTextBox
    Friend WithEvents lvw_Search As System.Windows.Forms.ListView
    Friend WithEvents btn_new As System.Windows.Forms.Button
    Friend WithEvents wcb_Branch As WebControl.WebCombo
    Friend WithEvents lbl_branch As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents wcb_Auditor_Designation As WebControl.WebCombo
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents wtb_Auditor_Int As WebControl.WebTextBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents wcb_Auditor_Type As WebControl.WebCombo
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents wtb_audManag_Email As WebControl.WebTextBox
    Friend WithEvents wtb_audResp_User_ID As WebControl.WebTextBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Wtb_AudPlace As WebControl.WebTextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents wtb_auditor_name As WebControl.WebTextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents wtb_Email As WebControl.WebTextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents wtb_Country As WebControl.WebTextBox
    Friend WithEvents wtb_Mobile_no As WebControl.WebTextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents wtb_City As WebControl.WebTextBox
    Friend WithEvents wtb_address As WebControl.WebTextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtauditc As WebControl.WebTextBox
    Friend WithEvents txtDisplayname As WebControl.WebTextBox
    Friend WithEvents rdobtncategory2 As WebControl.WebCheckBox
    Friend WithEvents txtflagc1 As WebControl.WebTextBox
    Friend WithEvents txtflagc2 As WebControl.WebTextBox
    Friend WithEvents txtmembership1 As WebControl.WebTextBox
    Friend WithEvents txtpan As WebControl.WebTextBox
    Friend WithEvents txtAddr1 As WebControl.WebTextBox
    Friend WithEvents txtAddr2 As WebControl.WebTextBox
    Friend WithEvents txtpin As WebControl.WebTextBox
    Friend WithEvents txtcity As WebControl.WebTextBox
    Friend WithEvents txtEmail As WebControl.WebTextBox
    Friend WithEvents cbodistrict As WebControl.WebCombo
    Friend WithEvents txtphone1 As WebControl.WebTextBox
    Friend WithEvents cbostate As WebControl.WebCombo
    Friend WithEvents btnsaveFrom As WebControl.WebTextBox
    Friend WithEvents TextBox2 As WebControl.WebTextBox
    Friend WithEvents txtC1 As WebControl.WebTextBox
    Friend WithEvents txtC2 As WebControl.WebTextBox
    Friend WithEvents txtM As WebControl.WebTextBox
    Friend WithEvents txtP1 As WebControl.WebTextBox
    Friend WithEvents txtL11 As WebControl.WebTextBox
    Friend WithEvents txtL12 As WebControl.WebTextBox
    Friend WithEvents txtL13 As WebControl.WebTextBox
    Friend WithEvents txtL14 As WebControl.WebTextBox
    Friend WithEvents txtL15 As WebControl.WebTextBox
    Friend WithEvents cboL1 As WebControl.WebCombo
    Friend WithEvents txtL16 As WebControl.WebTextBox
    Friend WithEvents cboS1 As WebControl.WebCombo
    Friend WithEvents cmdSubmit As System.Windows.Forms.Button
End Class
