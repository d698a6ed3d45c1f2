<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ShareFolioSetting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ShareFolioSetting))
        Me.gpnl_AuthorisedCapital = New UIComponents.GradientPanel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txt_ShareCertificateNo = New WebControl.WebTextBox
        Me.txt_ShareDistinctiveNo = New WebControl.WebTextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_ShareFolioNo = New WebControl.WebTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_CatOfShare = New WebControl.WebTextBox
        Me.txt_TypeOfShare = New WebControl.WebTextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.dtp_MeetingDate = New System.Windows.Forms.DateTimePicker
        Me.Label9 = New System.Windows.Forms.Label
        Me.btn_save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.lbl_IncreaseOrDecreaseAmount = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.gpnl_AuthorisedCapital.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'gpnl_AuthorisedCapital
        '
        Me.gpnl_AuthorisedCapital.BackColor = System.Drawing.Color.Transparent
        Me.gpnl_AuthorisedCapital.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.gpnl_AuthorisedCapital.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gpnl_AuthorisedCapital.Controls.Add(Me.GroupBox2)
        Me.gpnl_AuthorisedCapital.Controls.Add(Me.Label3)
        Me.gpnl_AuthorisedCapital.CornerType = UIComponents.CornerType.Rounded
        Me.gpnl_AuthorisedCapital.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gpnl_AuthorisedCapital.Gradient.End = System.Drawing.Color.White
        Me.gpnl_AuthorisedCapital.Gradient.Start = System.Drawing.Color.Silver
        Me.gpnl_AuthorisedCapital.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gpnl_AuthorisedCapital.Location = New System.Drawing.Point(0, 0)
        Me.gpnl_AuthorisedCapital.Name = "gpnl_AuthorisedCapital"
        Me.gpnl_AuthorisedCapital.Size = New System.Drawing.Size(594, 384)
        Me.gpnl_AuthorisedCapital.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.txt_ShareCertificateNo)
        Me.GroupBox2.Controls.Add(Me.txt_ShareDistinctiveNo)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txt_ShareFolioNo)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txt_CatOfShare)
        Me.GroupBox2.Controls.Add(Me.txt_TypeOfShare)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.dtp_MeetingDate)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.btn_save)
        Me.GroupBox2.Controls.Add(Me.btn_Close)
        Me.GroupBox2.Controls.Add(Me.lbl_IncreaseOrDecreaseAmount)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 32)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(563, 333)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Maroon
        Me.Label14.Location = New System.Drawing.Point(127, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(232, 24)
        Me.Label14.TabIndex = 49
        Me.Label14.Text = "Other Information"
        '
        'txt_ShareCertificateNo
        '
        Me.txt_ShareCertificateNo.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_ShareCertificateNo.BackColor = System.Drawing.Color.White
        Me.txt_ShareCertificateNo.Backcolor1 = System.Drawing.Color.White
        Me.txt_ShareCertificateNo.ConnectToListView = False
        Me.txt_ShareCertificateNo.CustomInputTypeString = Nothing
        Me.txt_ShareCertificateNo.EnterColor = System.Drawing.Color.White
        Me.txt_ShareCertificateNo.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_ShareCertificateNo.EnterForeColor = System.Drawing.Color.Black
        Me.txt_ShareCertificateNo.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ShareCertificateNo.ForeColor = System.Drawing.Color.Black
        Me.txt_ShareCertificateNo.HelpString = ""
        Me.txt_ShareCertificateNo.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.txt_ShareCertificateNo.IsValidated = False
        Me.txt_ShareCertificateNo.LeaveColor = System.Drawing.Color.Black
        Me.txt_ShareCertificateNo.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_ShareCertificateNo.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_ShareCertificateNo.ListView = Nothing
        Me.txt_ShareCertificateNo.Location = New System.Drawing.Point(168, 173)
        Me.txt_ShareCertificateNo.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_ShareCertificateNo.MandatoryField = False
        Me.txt_ShareCertificateNo.Max = CType(0, Long)
        Me.txt_ShareCertificateNo.Min = CType(0, Long)
        Me.txt_ShareCertificateNo.Name = "txt_ShareCertificateNo"
        Me.txt_ShareCertificateNo.OnEnterBackMoveFocus = False
        Me.txt_ShareCertificateNo.OnLeftRightMoveFocus = False
        Me.txt_ShareCertificateNo.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.text
        Me.txt_ShareCertificateNo.RegularExpression = Nothing
        Me.txt_ShareCertificateNo.RegularExpressionErrorMessage = Nothing
        Me.txt_ShareCertificateNo.SearchColumnIndex = 0
        Me.txt_ShareCertificateNo.ShowHelp = False
        Me.txt_ShareCertificateNo.ShowMessage = False
        Me.txt_ShareCertificateNo.Size = New System.Drawing.Size(385, 22)
        Me.txt_ShareCertificateNo.TabIndex = 51
        '
        'txt_ShareDistinctiveNo
        '
        Me.txt_ShareDistinctiveNo.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_ShareDistinctiveNo.BackColor = System.Drawing.Color.White
        Me.txt_ShareDistinctiveNo.Backcolor1 = System.Drawing.Color.White
        Me.txt_ShareDistinctiveNo.ConnectToListView = False
        Me.txt_ShareDistinctiveNo.CustomInputTypeString = Nothing
        Me.txt_ShareDistinctiveNo.EnterColor = System.Drawing.Color.White
        Me.txt_ShareDistinctiveNo.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_ShareDistinctiveNo.EnterForeColor = System.Drawing.Color.Black
        Me.txt_ShareDistinctiveNo.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ShareDistinctiveNo.ForeColor = System.Drawing.Color.Black
        Me.txt_ShareDistinctiveNo.HelpString = ""
        Me.txt_ShareDistinctiveNo.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.txt_ShareDistinctiveNo.IsValidated = False
        Me.txt_ShareDistinctiveNo.LeaveColor = System.Drawing.Color.Black
        Me.txt_ShareDistinctiveNo.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_ShareDistinctiveNo.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_ShareDistinctiveNo.ListView = Nothing
        Me.txt_ShareDistinctiveNo.Location = New System.Drawing.Point(168, 207)
        Me.txt_ShareDistinctiveNo.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_ShareDistinctiveNo.MandatoryField = False
        Me.txt_ShareDistinctiveNo.Max = CType(0, Long)
        Me.txt_ShareDistinctiveNo.Min = CType(0, Long)
        Me.txt_ShareDistinctiveNo.Name = "txt_ShareDistinctiveNo"
        Me.txt_ShareDistinctiveNo.OnEnterBackMoveFocus = False
        Me.txt_ShareDistinctiveNo.OnLeftRightMoveFocus = False
        Me.txt_ShareDistinctiveNo.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.text
        Me.txt_ShareDistinctiveNo.RegularExpression = Nothing
        Me.txt_ShareDistinctiveNo.RegularExpressionErrorMessage = Nothing
        Me.txt_ShareDistinctiveNo.SearchColumnIndex = 0
        Me.txt_ShareDistinctiveNo.ShowHelp = False
        Me.txt_ShareDistinctiveNo.ShowMessage = True
        Me.txt_ShareDistinctiveNo.Size = New System.Drawing.Size(385, 22)
        Me.txt_ShareDistinctiveNo.TabIndex = 57
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(60, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 16)
        Me.Label5.TabIndex = 27
        Me.Label5.Tag = ""
        Me.Label5.Text = "Share Type"
        '
        'txt_ShareFolioNo
        '
        Me.txt_ShareFolioNo.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_ShareFolioNo.BackColor = System.Drawing.Color.White
        Me.txt_ShareFolioNo.Backcolor1 = System.Drawing.Color.White
        Me.txt_ShareFolioNo.ConnectToListView = False
        Me.txt_ShareFolioNo.CustomInputTypeString = Nothing
        Me.txt_ShareFolioNo.EnterColor = System.Drawing.Color.White
        Me.txt_ShareFolioNo.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_ShareFolioNo.EnterForeColor = System.Drawing.Color.Black
        Me.txt_ShareFolioNo.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ShareFolioNo.ForeColor = System.Drawing.Color.Black
        Me.txt_ShareFolioNo.HelpString = ""
        Me.txt_ShareFolioNo.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.txt_ShareFolioNo.IsValidated = False
        Me.txt_ShareFolioNo.LeaveColor = System.Drawing.Color.White
        Me.txt_ShareFolioNo.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_ShareFolioNo.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_ShareFolioNo.ListView = Nothing
        Me.txt_ShareFolioNo.Location = New System.Drawing.Point(168, 139)
        Me.txt_ShareFolioNo.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_ShareFolioNo.MandatoryField = False
        Me.txt_ShareFolioNo.Max = CType(0, Long)
        Me.txt_ShareFolioNo.Min = CType(0, Long)
        Me.txt_ShareFolioNo.Name = "txt_ShareFolioNo"
        Me.txt_ShareFolioNo.OnEnterBackMoveFocus = False
        Me.txt_ShareFolioNo.OnLeftRightMoveFocus = False
        Me.txt_ShareFolioNo.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.text
        Me.txt_ShareFolioNo.RegularExpression = Nothing
        Me.txt_ShareFolioNo.RegularExpressionErrorMessage = Nothing
        Me.txt_ShareFolioNo.SearchColumnIndex = 0
        Me.txt_ShareFolioNo.ShowHelp = False
        Me.txt_ShareFolioNo.ShowMessage = False
        Me.txt_ShareFolioNo.Size = New System.Drawing.Size(385, 22)
        Me.txt_ShareFolioNo.TabIndex = 51
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(95, 143)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 16)
        Me.Label2.TabIndex = 30
        Me.Label2.Tag = ""
        Me.Label2.Text = "Folio No."
        '
        'txt_CatOfShare
        '
        Me.txt_CatOfShare.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_CatOfShare.BackColor = System.Drawing.Color.LightGray
        Me.txt_CatOfShare.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_CatOfShare.ConnectToListView = False
        Me.txt_CatOfShare.CustomInputTypeString = Nothing
        Me.txt_CatOfShare.Enabled = False
        Me.txt_CatOfShare.EnterColor = System.Drawing.Color.White
        Me.txt_CatOfShare.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_CatOfShare.EnterForeColor = System.Drawing.Color.Black
        Me.txt_CatOfShare.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_CatOfShare.ForeColor = System.Drawing.Color.Black
        Me.txt_CatOfShare.HelpString = ""
        Me.txt_CatOfShare.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.txt_CatOfShare.IsValidated = False
        Me.txt_CatOfShare.LeaveColor = System.Drawing.Color.White
        Me.txt_CatOfShare.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_CatOfShare.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_CatOfShare.ListView = Nothing
        Me.txt_CatOfShare.Location = New System.Drawing.Point(168, 104)
        Me.txt_CatOfShare.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_CatOfShare.MandatoryField = False
        Me.txt_CatOfShare.Max = CType(0, Long)
        Me.txt_CatOfShare.Min = CType(0, Long)
        Me.txt_CatOfShare.Name = "txt_CatOfShare"
        Me.txt_CatOfShare.OnEnterBackMoveFocus = False
        Me.txt_CatOfShare.OnLeftRightMoveFocus = False
        Me.txt_CatOfShare.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.integer
        Me.txt_CatOfShare.ReadOnly = False
        Me.txt_CatOfShare.RegularExpression = Nothing
        Me.txt_CatOfShare.RegularExpressionErrorMessage = Nothing
        Me.txt_CatOfShare.SearchColumnIndex = 0
        Me.txt_CatOfShare.ShowHelp = False
        Me.txt_CatOfShare.ShowMessage = False
        Me.txt_CatOfShare.Size = New System.Drawing.Size(384, 22)
        Me.txt_CatOfShare.TabIndex = 49
        Me.txt_CatOfShare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_TypeOfShare
        '
        Me.txt_TypeOfShare.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_TypeOfShare.BackColor = System.Drawing.Color.LightGray
        Me.txt_TypeOfShare.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_TypeOfShare.ConnectToListView = False
        Me.txt_TypeOfShare.CustomInputTypeString = Nothing
        Me.txt_TypeOfShare.Enabled = False
        Me.txt_TypeOfShare.EnterColor = System.Drawing.Color.White
        Me.txt_TypeOfShare.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_TypeOfShare.EnterForeColor = System.Drawing.Color.Black
        Me.txt_TypeOfShare.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_TypeOfShare.ForeColor = System.Drawing.Color.Black
        Me.txt_TypeOfShare.HelpString = ""
        Me.txt_TypeOfShare.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.txt_TypeOfShare.IsValidated = False
        Me.txt_TypeOfShare.LeaveColor = System.Drawing.Color.White
        Me.txt_TypeOfShare.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_TypeOfShare.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_TypeOfShare.ListView = Nothing
        Me.txt_TypeOfShare.Location = New System.Drawing.Point(169, 69)
        Me.txt_TypeOfShare.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_TypeOfShare.MandatoryField = False
        Me.txt_TypeOfShare.Max = CType(0, Long)
        Me.txt_TypeOfShare.Min = CType(0, Long)
        Me.txt_TypeOfShare.Name = "txt_TypeOfShare"
        Me.txt_TypeOfShare.OnEnterBackMoveFocus = False
        Me.txt_TypeOfShare.OnLeftRightMoveFocus = False
        Me.txt_TypeOfShare.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.integer
        Me.txt_TypeOfShare.ReadOnly = False
        Me.txt_TypeOfShare.RegularExpression = Nothing
        Me.txt_TypeOfShare.RegularExpressionErrorMessage = Nothing
        Me.txt_TypeOfShare.SearchColumnIndex = 0
        Me.txt_TypeOfShare.ShowHelp = False
        Me.txt_TypeOfShare.ShowMessage = False
        Me.txt_TypeOfShare.Size = New System.Drawing.Size(384, 22)
        Me.txt_TypeOfShare.TabIndex = 50
        Me.txt_TypeOfShare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(40, 176)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(127, 16)
        Me.Label13.TabIndex = 57
        Me.Label13.Tag = "*"
        Me.Label13.Text = "Certificate No."
        Me.Label13.UseWaitCursor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(40, 210)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(256, 16)
        Me.Label12.TabIndex = 27
        Me.Label12.Tag = "*"
        Me.Label12.Text = "Distinctive No."
        Me.Label12.UseWaitCursor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(60, 107)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(101, 16)
        Me.Label15.TabIndex = 23
        Me.Label15.Tag = "*"
        Me.Label15.Text = "Description"
        Me.Label15.UseWaitCursor = True
        '
        'dtp_MeetingDate
        '
        Me.dtp_MeetingDate.Checked = False
        Me.dtp_MeetingDate.CustomFormat = "dd/MM/yyyy"
        Me.dtp_MeetingDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_MeetingDate.Location = New System.Drawing.Point(166, 31)
        Me.dtp_MeetingDate.Name = "dtp_MeetingDate"
        Me.dtp_MeetingDate.ShowCheckBox = True
        Me.dtp_MeetingDate.Size = New System.Drawing.Size(131, 24)
        Me.dtp_MeetingDate.TabIndex = 25
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(140, 16)
        Me.Label9.TabIndex = 16
        Me.Label9.Tag = ""
        Me.Label9.Text = "Shareholding Details"
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(379, 287)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(75, 23)
        Me.btn_save.TabIndex = 31
        Me.btn_save.Text = "Save"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(460, 287)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 32
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'lbl_IncreaseOrDecreaseAmount
        '
        Me.lbl_IncreaseOrDecreaseAmount.AutoSize = True
        Me.lbl_IncreaseOrDecreaseAmount.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IncreaseOrDecreaseAmount.Location = New System.Drawing.Point(166, 254)
        Me.lbl_IncreaseOrDecreaseAmount.Name = "lbl_IncreaseOrDecreaseAmount"
        Me.lbl_IncreaseOrDecreaseAmount.Size = New System.Drawing.Size(245, 16)
        Me.lbl_IncreaseOrDecreaseAmount.TabIndex = 36
        Me.lbl_IncreaseOrDecreaseAmount.Tag = ""
        Me.lbl_IncreaseOrDecreaseAmount.Text = "Increase/Decrease Amount is Mandatory."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(81, 255)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 16)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Amount ($)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(28, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 16)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Meeting Date"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(2, 3)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(146, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Shares Folio Settings"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_ShareFolioSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(594, 384)
        Me.Controls.Add(Me.gpnl_AuthorisedCapital)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_ShareFolioSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Shares Folio Settings"
        Me.gpnl_AuthorisedCapital.ResumeLayout(False)
        Me.gpnl_AuthorisedCapital.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.msgResult = New System.Windows.Forms.DialogResult()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gpnl_AuthorisedCapital As UIComponents.GradientPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_CatOfShare As WebControl.WebTextBox
    Friend WithEvents txt_TypeOfShare As WebControl.WebTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents dtp_MeetingDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents lbl_IncreaseOrDecreaseAmount As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_ShareDistinctiveNo As WebControl.WebTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_ShareFolioNo As WebControl.WebTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_ShareCertificateNo As WebControl.WebTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
