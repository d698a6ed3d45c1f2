<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_AuthorisedCapital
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
        Me.components = New System.ComponentModel.Container
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip3 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_AuthorisedCapital))
        Me.gpnl_AuthorisedCapital = New UIComponents.GradientPanel
        Me.btn_video = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lst_AuthCap = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.txt_search = New WebControl.WebTextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btn_ShareSetting = New System.Windows.Forms.Button
        Me.btn_IncreaseORDecrease = New System.Windows.Forms.Button
        Me.btn_New = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txt_CategoryofShare = New WebControl.WebTextBox
        Me.dtp_MeetingDate = New System.Windows.Forms.DateTimePicker
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt_TotalAmount = New WebControl.WebTextBox
        Me.btn_save = New System.Windows.Forms.Button
        Me.txt_NominalValue = New WebControl.WebTextBox
        Me.btn_Close = New System.Windows.Forms.Button
        Me.txt_Noofshares = New WebControl.WebTextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt_OtherSpecify = New WebControl.WebTextBox
        Me.cmb_SubTypePreferenceShare = New WebControl.WebCombo
        Me.cmb_SubTypeEquityShare = New WebControl.WebCombo
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbl_Addrs_LineII = New System.Windows.Forms.Label
        Me.cmb_Typeofshares = New WebControl.WebCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn_delete = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.ContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ViewChangeOfAuthriseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShareFolioSetting = New System.Windows.Forms.ToolStripMenuItem
        Me.gpnl_AuthorisedCapital.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ContextMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'gpnl_AuthorisedCapital
        '
        Me.gpnl_AuthorisedCapital.BackColor = System.Drawing.Color.Transparent
        Me.gpnl_AuthorisedCapital.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.gpnl_AuthorisedCapital.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gpnl_AuthorisedCapital.Controls.Add(Me.btn_video)
        Me.gpnl_AuthorisedCapital.Controls.Add(Me.Label14)
        Me.gpnl_AuthorisedCapital.Controls.Add(Me.GroupBox1)
        Me.gpnl_AuthorisedCapital.Controls.Add(Me.txt_search)
        Me.gpnl_AuthorisedCapital.Controls.Add(Me.GroupBox2)
        Me.gpnl_AuthorisedCapital.Controls.Add(Me.Label3)
        Me.gpnl_AuthorisedCapital.Controls.Add(Me.btn_delete)
        Me.gpnl_AuthorisedCapital.Controls.Add(Me.Label26)
        Me.gpnl_AuthorisedCapital.CornerType = UIComponents.CornerType.All
        Me.gpnl_AuthorisedCapital.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gpnl_AuthorisedCapital.Gradient.End = System.Drawing.Color.White
        Me.gpnl_AuthorisedCapital.Gradient.Start = System.Drawing.Color.Silver
        Me.gpnl_AuthorisedCapital.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.gpnl_AuthorisedCapital.Location = New System.Drawing.Point(0, 0)
        Me.gpnl_AuthorisedCapital.Name = "gpnl_AuthorisedCapital"
        Me.gpnl_AuthorisedCapital.Size = New System.Drawing.Size(827, 578)
        Me.gpnl_AuthorisedCapital.TabIndex = 0
        '
        'btn_video
        '
        Me.btn_video.BackColor = System.Drawing.Color.Transparent
        Me.btn_video.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_video.Image = My.Resources.IMAGES.movie_file
        Me.btn_video.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_video.Location = New System.Drawing.Point(552, 6)
        Me.btn_video.Name = "btn_video"
        Me.btn_video.Size = New System.Drawing.Size(103, 23)
        Me.btn_video.TabIndex = 365
        Me.btn_video.Text = "How to"
        Me.btn_video.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Maroon
        Me.Label14.Location = New System.Drawing.Point(14, 11)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(212, 14)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Authorised Capital Master"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lst_AuthCap)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(14, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(803, 232)
        Me.GroupBox1.TabIndex = 337
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "List of Authorised Capital"
        '
        'lst_AuthCap
        '
        Me.lst_AuthCap.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader1, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lst_AuthCap.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.lst_AuthCap.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lst_AuthCap.FullRowSelect = True
        Me.lst_AuthCap.HideSelection = False
        Me.lst_AuthCap.Location = New System.Drawing.Point(8, 15)
        Me.lst_AuthCap.Name = "lst_AuthCap"
        Me.lst_AuthCap.Size = New System.Drawing.Size(787, 211)
        Me.lst_AuthCap.TabIndex = 130
        Me.lst_AuthCap.UseCompatibleStateImageBehavior = False
        Me.lst_AuthCap.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Share Class Name"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Type Of Shares"
        Me.ColumnHeader3.Width = 90
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Sub Type of Shares"
        Me.ColumnHeader8.Width = 85
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Share Class Name"
        Me.ColumnHeader9.Width = 85
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Amount Paid Per Share"
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader1.Width = 90
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Nominal Value Per Share"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 90
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Total Share Issued/Allotted"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 120
        '
        'txt_search
        '
        Me.txt_search.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_search.BackColor = System.Drawing.Color.White
        Me.txt_search.Backcolor1 = System.Drawing.Color.White
        Me.txt_search.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_search.ConnectToListView = True
        Me.txt_search.CustomInputTypeString = Nothing
        Me.txt_search.EnterColor = System.Drawing.Color.White
        Me.txt_search.EnterFocusColor = System.Drawing.Color.LightCyan
        Me.txt_search.EnterForeColor = System.Drawing.Color.Black
        Me.txt_search.ForeColor = System.Drawing.Color.Black
        Me.txt_search.HelpString = ""
        Me.txt_search.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Text
        Me.txt_search.IsValidated = False
        Me.txt_search.LeaveColor = System.Drawing.Color.White
        Me.txt_search.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_search.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_search.ListView = Me.lst_AuthCap
        Me.txt_search.Location = New System.Drawing.Point(345, 8)
        Me.txt_search.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_search.MandatoryField = False
        Me.txt_search.Max = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_search.MaxLength = 0
        Me.txt_search.Min = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_search.Name = "txt_search"
        Me.txt_search.OnEnterBackMoveFocus = False
        Me.txt_search.OnLeftRightMoveFocus = False
        Me.txt_search.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_search.RegularExpression = Nothing
        Me.txt_search.RegularExpressionErrorMessage = Nothing
        Me.txt_search.SearchColumnIndex = 0
        Me.txt_search.ShowHelp = True
        Me.txt_search.ShowMessage = False
        Me.txt_search.Size = New System.Drawing.Size(180, 20)
        Me.txt_search.TabIndex = 5
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_ShareSetting)
        Me.GroupBox2.Controls.Add(Me.btn_IncreaseORDecrease)
        Me.GroupBox2.Controls.Add(Me.btn_New)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.txt_CategoryofShare)
        Me.GroupBox2.Controls.Add(Me.dtp_MeetingDate)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txt_TotalAmount)
        Me.GroupBox2.Controls.Add(Me.btn_save)
        Me.GroupBox2.Controls.Add(Me.txt_NominalValue)
        Me.GroupBox2.Controls.Add(Me.btn_Close)
        Me.GroupBox2.Controls.Add(Me.txt_Noofshares)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txt_OtherSpecify)
        Me.GroupBox2.Controls.Add(Me.cmb_SubTypePreferenceShare)
        Me.GroupBox2.Controls.Add(Me.cmb_SubTypeEquityShare)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.lbl_Addrs_LineII)
        Me.GroupBox2.Controls.Add(Me.cmb_Typeofshares)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(14, 275)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(803, 215)
        Me.GroupBox2.TabIndex = 345
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Authorised Capital"
        '
        'btn_ShareSetting
        '
        Me.btn_ShareSetting.BackColor = System.Drawing.Color.Transparent
        Me.btn_ShareSetting.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ShareSetting.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ShareSetting.Location = New System.Drawing.Point(351, 180)
        Me.btn_ShareSetting.Name = "btn_ShareSetting"
        Me.btn_ShareSetting.Size = New System.Drawing.Size(119, 23)
        Me.btn_ShareSetting.TabIndex = 12
        Me.btn_ShareSetting.Text = "Share Folio Setting"
        Me.btn_ShareSetting.UseVisualStyleBackColor = True
        Me.btn_ShareSetting.Visible = False
        '
        'btn_IncreaseORDecrease
        '
        Me.btn_IncreaseORDecrease.BackColor = System.Drawing.Color.Transparent
        Me.btn_IncreaseORDecrease.Enabled = False
        Me.btn_IncreaseORDecrease.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_IncreaseORDecrease.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_IncreaseORDecrease.Location = New System.Drawing.Point(226, 180)
        Me.btn_IncreaseORDecrease.Name = "btn_IncreaseORDecrease"
        Me.btn_IncreaseORDecrease.Size = New System.Drawing.Size(119, 23)
        Me.btn_IncreaseORDecrease.TabIndex = 11
        Me.btn_IncreaseORDecrease.Text = "Shares Allocation"
        Me.btn_IncreaseORDecrease.UseVisualStyleBackColor = True
        '
        'btn_New
        '
        Me.btn_New.BackColor = System.Drawing.Color.Transparent
        Me.btn_New.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_New.Image = My.Resources.IMAGES.NewDoc
        Me.btn_New.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_New.Location = New System.Drawing.Point(120, 180)
        Me.btn_New.Name = "btn_New"
        Me.btn_New.Size = New System.Drawing.Size(100, 23)
        Me.btn_New.TabIndex = 10
        Me.btn_New.Text = "New"
        Me.btn_New.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(655, 53)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(12, 13)
        Me.Label13.TabIndex = 366
        Me.Label13.Tag = "full"
        Me.Label13.Text = "*"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(701, 113)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(12, 13)
        Me.Label12.TabIndex = 365
        Me.Label12.Tag = "full"
        Me.Label12.Text = "*"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(701, 83)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(12, 13)
        Me.Label11.TabIndex = 364
        Me.Label11.Tag = "full"
        Me.Label11.Text = "*"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(303, 53)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(12, 13)
        Me.Label10.TabIndex = 363
        Me.Label10.Tag = "full"
        Me.Label10.Text = "*"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(303, 23)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(12, 13)
        Me.Label15.TabIndex = 362
        Me.Label15.Tag = "full"
        Me.Label15.Text = "*"
        '
        'txt_CategoryofShare
        '
        Me.txt_CategoryofShare.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_CategoryofShare.BackColor = System.Drawing.Color.White
        Me.txt_CategoryofShare.Backcolor1 = System.Drawing.Color.White
        Me.txt_CategoryofShare.ConnectToListView = True
        Me.txt_CategoryofShare.CustomInputTypeString = Nothing
        Me.txt_CategoryofShare.EnterColor = System.Drawing.Color.White
        Me.txt_CategoryofShare.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_CategoryofShare.EnterForeColor = System.Drawing.Color.Black
        Me.txt_CategoryofShare.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_CategoryofShare.ForeColor = System.Drawing.Color.Black
        Me.txt_CategoryofShare.HelpString = ""
        Me.txt_CategoryofShare.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Text
        Me.txt_CategoryofShare.IsValidated = False
        Me.txt_CategoryofShare.LeaveColor = System.Drawing.Color.White
        Me.txt_CategoryofShare.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_CategoryofShare.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_CategoryofShare.ListView = Nothing
        Me.txt_CategoryofShare.Location = New System.Drawing.Point(125, 20)
        Me.txt_CategoryofShare.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_CategoryofShare.MandatoryField = False
        Me.txt_CategoryofShare.Max = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CategoryofShare.Min = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_CategoryofShare.Name = "txt_CategoryofShare"
        Me.txt_CategoryofShare.OnEnterBackMoveFocus = False
        Me.txt_CategoryofShare.OnLeftRightMoveFocus = False
        Me.txt_CategoryofShare.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_CategoryofShare.RegularExpression = Nothing
        Me.txt_CategoryofShare.RegularExpressionErrorMessage = Nothing
        Me.txt_CategoryofShare.SearchColumnIndex = 0
        Me.txt_CategoryofShare.ShowHelp = True
        Me.txt_CategoryofShare.ShowMessage = False
        Me.txt_CategoryofShare.Size = New System.Drawing.Size(176, 20)
        Me.txt_CategoryofShare.TabIndex = 0
        '
        'dtp_MeetingDate
        '
        Me.dtp_MeetingDate.Checked = False
        Me.dtp_MeetingDate.CustomFormat = "dd/MM/yyyy"
        Me.dtp_MeetingDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_MeetingDate.Location = New System.Drawing.Point(552, 50)
        Me.dtp_MeetingDate.Name = "dtp_MeetingDate"
        Me.dtp_MeetingDate.ShowCheckBox = True
        Me.dtp_MeetingDate.Size = New System.Drawing.Size(100, 20)
        Me.dtp_MeetingDate.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(450, 143)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 13)
        Me.Label9.TabIndex = 340
        Me.Label9.Tag = "full"
        Me.Label9.Text = "Total Amount"
        '
        'txt_TotalAmount
        '
        Me.txt_TotalAmount.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_TotalAmount.BackColor = System.Drawing.Color.LightGray
        Me.txt_TotalAmount.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_TotalAmount.ConnectToListView = True
        Me.txt_TotalAmount.CustomInputTypeString = Nothing
        Me.txt_TotalAmount.Enabled = False
        Me.txt_TotalAmount.EnterColor = System.Drawing.Color.White
        Me.txt_TotalAmount.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_TotalAmount.EnterForeColor = System.Drawing.Color.Black
        Me.txt_TotalAmount.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_TotalAmount.ForeColor = System.Drawing.Color.Black
        Me.txt_TotalAmount.HelpString = ""
        Me.txt_TotalAmount.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Text
        Me.txt_TotalAmount.IsValidated = False
        Me.txt_TotalAmount.LeaveColor = System.Drawing.Color.White
        Me.txt_TotalAmount.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_TotalAmount.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_TotalAmount.ListView = Nothing
        Me.txt_TotalAmount.Location = New System.Drawing.Point(552, 140)
        Me.txt_TotalAmount.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_TotalAmount.MandatoryField = False
        Me.txt_TotalAmount.Max = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_TotalAmount.Min = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_TotalAmount.Name = "txt_TotalAmount"
        Me.txt_TotalAmount.OnEnterBackMoveFocus = False
        Me.txt_TotalAmount.OnLeftRightMoveFocus = False
        Me.txt_TotalAmount.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_TotalAmount.ReadOnly = True
        Me.txt_TotalAmount.RegularExpression = Nothing
        Me.txt_TotalAmount.RegularExpressionErrorMessage = Nothing
        Me.txt_TotalAmount.SearchColumnIndex = 0
        Me.txt_TotalAmount.ShowHelp = True
        Me.txt_TotalAmount.ShowMessage = False
        Me.txt_TotalAmount.Size = New System.Drawing.Size(146, 20)
        Me.txt_TotalAmount.TabIndex = 8
        Me.txt_TotalAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = My.Resources.IMAGES.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(14, 180)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(100, 23)
        Me.btn_save.TabIndex = 9
        Me.btn_save.Text = "Save"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'txt_NominalValue
        '
        Me.txt_NominalValue.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_NominalValue.BackColor = System.Drawing.Color.White
        Me.txt_NominalValue.Backcolor1 = System.Drawing.Color.White
        Me.txt_NominalValue.ConnectToListView = True
        Me.txt_NominalValue.CustomInputTypeString = Nothing
        Me.txt_NominalValue.EnterColor = System.Drawing.Color.White
        Me.txt_NominalValue.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_NominalValue.EnterForeColor = System.Drawing.Color.Black
        Me.txt_NominalValue.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_NominalValue.ForeColor = System.Drawing.Color.Black
        Me.txt_NominalValue.HelpString = ""
        Me.txt_NominalValue.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Text
        Me.txt_NominalValue.IsValidated = False
        Me.txt_NominalValue.LeaveColor = System.Drawing.Color.White
        Me.txt_NominalValue.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_NominalValue.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_NominalValue.ListView = Nothing
        Me.txt_NominalValue.Location = New System.Drawing.Point(552, 110)
        Me.txt_NominalValue.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_NominalValue.MandatoryField = False
        Me.txt_NominalValue.Max = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_NominalValue.Min = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_NominalValue.Name = "txt_NominalValue"
        Me.txt_NominalValue.OnEnterBackMoveFocus = False
        Me.txt_NominalValue.OnLeftRightMoveFocus = False
        Me.txt_NominalValue.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_NominalValue.RegularExpression = Nothing
        Me.txt_NominalValue.RegularExpressionErrorMessage = Nothing
        Me.txt_NominalValue.SearchColumnIndex = 0
        Me.txt_NominalValue.ShowHelp = True
        Me.txt_NominalValue.ShowMessage = False
        Me.txt_NominalValue.Size = New System.Drawing.Size(146, 20)
        Me.txt_NominalValue.TabIndex = 7
        Me.txt_NominalValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = My.Resources.IMAGES.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(690, 180)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(106, 23)
        Me.btn_Close.TabIndex = 13
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'txt_Noofshares
        '
        Me.txt_Noofshares.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_Noofshares.BackColor = System.Drawing.Color.White
        Me.txt_Noofshares.Backcolor1 = System.Drawing.Color.White
        Me.txt_Noofshares.ConnectToListView = True
        Me.txt_Noofshares.CustomInputTypeString = Nothing
        Me.txt_Noofshares.EnterColor = System.Drawing.Color.White
        Me.txt_Noofshares.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Noofshares.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Noofshares.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Noofshares.ForeColor = System.Drawing.Color.Black
        Me.txt_Noofshares.HelpString = ""
        Me.txt_Noofshares.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Text
        Me.txt_Noofshares.IsValidated = False
        Me.txt_Noofshares.LeaveColor = System.Drawing.Color.White
        Me.txt_Noofshares.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Noofshares.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Noofshares.ListView = Nothing
        Me.txt_Noofshares.Location = New System.Drawing.Point(552, 80)
        Me.txt_Noofshares.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Noofshares.MandatoryField = False
        Me.txt_Noofshares.Max = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_Noofshares.Min = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_Noofshares.Name = "txt_Noofshares"
        Me.txt_Noofshares.OnEnterBackMoveFocus = False
        Me.txt_Noofshares.OnLeftRightMoveFocus = False
        Me.txt_Noofshares.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_Noofshares.RegularExpression = Nothing
        Me.txt_Noofshares.RegularExpressionErrorMessage = Nothing
        Me.txt_Noofshares.SearchColumnIndex = 0
        Me.txt_Noofshares.ShowHelp = True
        Me.txt_Noofshares.ShowMessage = False
        Me.txt_Noofshares.Size = New System.Drawing.Size(146, 20)
        Me.txt_Noofshares.TabIndex = 6
        Me.txt_Noofshares.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(450, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(101, 13)
        Me.Label8.TabIndex = 359
        Me.Label8.Tag = "full"
        Me.Label8.Text = "Other Details (if any)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(450, 113)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 13)
        Me.Label7.TabIndex = 357
        Me.Label7.Tag = "full"
        Me.Label7.Text = "Nominal Value Per Share"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(450, 83)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 13)
        Me.Label6.TabIndex = 355
        Me.Label6.Tag = "full"
        Me.Label6.Text = "Total No. of Shares"
        '
        'txt_OtherSpecify
        '
        Me.txt_OtherSpecify.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_OtherSpecify.BackColor = System.Drawing.Color.White
        Me.txt_OtherSpecify.Backcolor1 = System.Drawing.Color.White
        Me.txt_OtherSpecify.ConnectToListView = True
        Me.txt_OtherSpecify.CustomInputTypeString = Nothing
        Me.txt_OtherSpecify.EnterColor = System.Drawing.Color.White
        Me.txt_OtherSpecify.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_OtherSpecify.EnterForeColor = System.Drawing.Color.Black
        Me.txt_OtherSpecify.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_OtherSpecify.ForeColor = System.Drawing.Color.Black
        Me.txt_OtherSpecify.HelpString = ""
        Me.txt_OtherSpecify.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Text
        Me.txt_OtherSpecify.IsValidated = False
        Me.txt_OtherSpecify.LeaveColor = System.Drawing.Color.White
        Me.txt_OtherSpecify.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_OtherSpecify.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_OtherSpecify.ListView = Nothing
        Me.txt_OtherSpecify.Location = New System.Drawing.Point(552, 20)
        Me.txt_OtherSpecify.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_OtherSpecify.MandatoryField = False
        Me.txt_OtherSpecify.Max = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_OtherSpecify.Min = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_OtherSpecify.Name = "txt_OtherSpecify"
        Me.txt_OtherSpecify.OnEnterBackMoveFocus = False
        Me.txt_OtherSpecify.OnLeftRightMoveFocus = False
        Me.txt_OtherSpecify.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_OtherSpecify.RegularExpression = Nothing
        Me.txt_OtherSpecify.RegularExpressionErrorMessage = Nothing
        Me.txt_OtherSpecify.SearchColumnIndex = 0
        Me.txt_OtherSpecify.ShowHelp = True
        Me.txt_OtherSpecify.ShowMessage = False
        Me.txt_OtherSpecify.Size = New System.Drawing.Size(176, 20)
        Me.txt_OtherSpecify.TabIndex = 4
        '
        'cmb_SubTypePreferenceShare
        '
        Me.cmb_SubTypePreferenceShare.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = CType(0, Long)
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 500
        CBalloonToolTip1.ForeColor = CType(0, Long)
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 5000
        Me.cmb_SubTypePreferenceShare.BaloonToolTip = CBalloonToolTip1
        Me.cmb_SubTypePreferenceShare.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_SubTypePreferenceShare.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_SubTypePreferenceShare.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_SubTypePreferenceShare.ForeColor = System.Drawing.Color.Black
        Me.cmb_SubTypePreferenceShare.FormattingEnabled = True
        Me.cmb_SubTypePreferenceShare.LeaveColor = System.Drawing.Color.White
        Me.cmb_SubTypePreferenceShare.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_SubTypePreferenceShare.Location = New System.Drawing.Point(125, 110)
        Me.cmb_SubTypePreferenceShare.Name = "cmb_SubTypePreferenceShare"
        Me.cmb_SubTypePreferenceShare.Size = New System.Drawing.Size(177, 21)
        Me.cmb_SubTypePreferenceShare.TabIndex = 3
        '
        'cmb_SubTypeEquityShare
        '
        Me.cmb_SubTypeEquityShare.BackColor = System.Drawing.Color.White
        CBalloonToolTip2.BackColor = CType(0, Long)
        CBalloonToolTip2.Centered = False
        CBalloonToolTip2.DelayTime = 500
        CBalloonToolTip2.ForeColor = CType(0, Long)
        CBalloonToolTip2.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        CBalloonToolTip2.PopupOnDemand = False
        CBalloonToolTip2.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        CBalloonToolTip2.TipFont = Nothing
        CBalloonToolTip2.TipText = Nothing
        CBalloonToolTip2.Title = Nothing
        CBalloonToolTip2.VisibleTime = 5000
        Me.cmb_SubTypeEquityShare.BaloonToolTip = CBalloonToolTip2
        Me.cmb_SubTypeEquityShare.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_SubTypeEquityShare.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_SubTypeEquityShare.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_SubTypeEquityShare.ForeColor = System.Drawing.Color.Black
        Me.cmb_SubTypeEquityShare.FormattingEnabled = True
        Me.cmb_SubTypeEquityShare.LeaveColor = System.Drawing.Color.White
        Me.cmb_SubTypeEquityShare.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_SubTypeEquityShare.Location = New System.Drawing.Point(125, 80)
        Me.cmb_SubTypeEquityShare.Name = "cmb_SubTypeEquityShare"
        Me.cmb_SubTypeEquityShare.Size = New System.Drawing.Size(177, 21)
        Me.cmb_SubTypeEquityShare.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(14, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 13)
        Me.Label5.TabIndex = 258
        Me.Label5.Tag = "full"
        Me.Label5.Text = "Sub Type Equity"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 113)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 13)
        Me.Label2.TabIndex = 259
        Me.Label2.Tag = "full"
        Me.Label2.Text = "Preference Share"
        '
        'lbl_Addrs_LineII
        '
        Me.lbl_Addrs_LineII.AutoSize = True
        Me.lbl_Addrs_LineII.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Addrs_LineII.Location = New System.Drawing.Point(14, 47)
        Me.lbl_Addrs_LineII.Name = "lbl_Addrs_LineII"
        Me.lbl_Addrs_LineII.Size = New System.Drawing.Size(82, 26)
        Me.lbl_Addrs_LineII.TabIndex = 338
        Me.lbl_Addrs_LineII.Tag = "full"
        Me.lbl_Addrs_LineII.Text = "Type of Issued/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Allotted Share"
        '
        'cmb_Typeofshares
        '
        Me.cmb_Typeofshares.BackColor = System.Drawing.Color.White
        CBalloonToolTip3.BackColor = CType(0, Long)
        CBalloonToolTip3.Centered = False
        CBalloonToolTip3.DelayTime = 500
        CBalloonToolTip3.ForeColor = CType(0, Long)
        CBalloonToolTip3.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        CBalloonToolTip3.PopupOnDemand = False
        CBalloonToolTip3.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        CBalloonToolTip3.TipFont = Nothing
        CBalloonToolTip3.TipText = Nothing
        CBalloonToolTip3.Title = Nothing
        CBalloonToolTip3.VisibleTime = 5000
        Me.cmb_Typeofshares.BaloonToolTip = CBalloonToolTip3
        Me.cmb_Typeofshares.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Typeofshares.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_Typeofshares.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_Typeofshares.ForeColor = System.Drawing.Color.Black
        Me.cmb_Typeofshares.FormattingEnabled = True
        Me.cmb_Typeofshares.LeaveColor = System.Drawing.Color.White
        Me.cmb_Typeofshares.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_Typeofshares.Location = New System.Drawing.Point(125, 50)
        Me.cmb_Typeofshares.Name = "cmb_Typeofshares"
        Me.cmb_Typeofshares.Size = New System.Drawing.Size(177, 21)
        Me.cmb_Typeofshares.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(450, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 343
        Me.Label1.Text = "Date"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 13)
        Me.Label4.TabIndex = 347
        Me.Label4.Text = "Share Class Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(670, 11)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = ""
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_delete
        '
        Me.btn_delete.BackColor = System.Drawing.Color.Transparent
        Me.btn_delete.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_delete.Image = My.Resources.IMAGES.delete
        Me.btn_delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_delete.Location = New System.Drawing.Point(14, 500)
        Me.btn_delete.Name = "btn_delete"
        Me.btn_delete.Size = New System.Drawing.Size(100, 23)
        Me.btn_delete.TabIndex = 370
        Me.btn_delete.Text = "Delete"
        Me.btn_delete.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(250, 11)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(89, 13)
        Me.Label26.TabIndex = 367
        Me.Label26.Text = "Share Class Name"
        '
        'ContextMenuStrip
        '
        Me.ContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewChangeOfAuthriseToolStripMenuItem, Me.DeleteRowToolStripMenuItem, Me.ShareFolioSetting})
        Me.ContextMenuStrip.Name = "ContextMenuStrip"
        Me.ContextMenuStrip.Size = New System.Drawing.Size(240, 70)
        '
        'ViewChangeOfAuthriseToolStripMenuItem
        '
        Me.ViewChangeOfAuthriseToolStripMenuItem.Name = "ViewChangeOfAuthriseToolStripMenuItem"
        Me.ViewChangeOfAuthriseToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.ViewChangeOfAuthriseToolStripMenuItem.Text = "Change of Authorised Capital"
        '
        'DeleteRowToolStripMenuItem
        '
        Me.DeleteRowToolStripMenuItem.Name = "DeleteRowToolStripMenuItem"
        Me.DeleteRowToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.DeleteRowToolStripMenuItem.Text = "Share Increase/Decrease Details"
        '
        'ShareFolioSetting
        '
        Me.ShareFolioSetting.Name = "ShareFolioSetting"
        Me.ShareFolioSetting.Size = New System.Drawing.Size(239, 22)
        Me.ShareFolioSetting.Text = "Share Folio Setting"
        '
        'frm_AuthorisedCapital
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(827, 578)
        Me.Controls.Add(Me.gpnl_AuthorisedCapital)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_AuthorisedCapital"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gpnl_AuthorisedCapital.ResumeLayout(False)
        Me.gpnl_AuthorisedCapital.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ContextMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gpnl_AuthorisedCapital As UIComponents.GradientPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmb_Typeofshares As WebControl.WebCombo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Addrs_LineII As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmb_SubTypePreferenceShare As WebControl.WebCombo
    Friend WithEvents cmb_SubTypeEquityShare As WebControl.WebCombo
    Friend WithEvents txt_OtherSpecify As WebControl.WebTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_TotalAmount As WebControl.WebTextBox
    Friend WithEvents txt_NominalValue As WebControl.WebTextBox
    Friend WithEvents txt_Noofshares As WebControl.WebTextBox
    Friend WithEvents dtp_MeetingDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lst_AuthCap As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txt_search As WebControl.WebTextBox
    Friend WithEvents btn_delete As System.Windows.Forms.Button
    Friend WithEvents txt_CategoryofShare As WebControl.WebTextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btn_New As System.Windows.Forms.Button
    Friend WithEvents btn_IncreaseORDecrease As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewChangeOfAuthriseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btn_ShareSetting As System.Windows.Forms.Button
    Friend WithEvents ShareFolioSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_video As System.Windows.Forms.Button
End Class
