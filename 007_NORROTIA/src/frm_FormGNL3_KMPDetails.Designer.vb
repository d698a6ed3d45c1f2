<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_FormGNL3_KMPDetails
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
        Dim BaloonToolTip3 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim BaloonToolTip4 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn_DirMas = New System.Windows.Forms.Button
        Me.cmb_PresentAddrs_Country = New WebControl.WebCombo
        Me.cmb_PresentAddrs_State = New WebControl.WebCombo
        Me.txt_Provision = New WebControl.WebTextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.lbl_Provision = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.dtp_DateOfConsent = New System.Windows.Forms.DateTimePicker
        Me.lbl_DateOfConsent = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_PresentAddrs_Fax = New WebControl.WebTextBox
        Me.lbl_PresentAddrs_Fax = New System.Windows.Forms.Label
        Me.txt_PresentAddrs_PinCode = New WebControl.WebTextBox
        Me.txt_PresentAddrs_Phn = New WebControl.WebTextBox
        Me.txt_PresentAddrs_City = New WebControl.WebTextBox
        Me.txt_PresentAddrs_LineII = New WebControl.WebTextBox
        Me.txt_PresentAddrs_LineI = New WebControl.WebTextBox
        Me.lbl_PresentAddrs_PinCode = New System.Windows.Forms.Label
        Me.lbl_PresentAddrs_Country = New System.Windows.Forms.Label
        Me.lbl_PresentAddrs_Phn = New System.Windows.Forms.Label
        Me.lbl_PresentAddrs_State = New System.Windows.Forms.Label
        Me.lbl_PresentAddrs_City = New System.Windows.Forms.Label
        Me.lbl_PresentAddrs_LineII = New System.Windows.Forms.Label
        Me.lbl_PresentAddrs_LineI = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.grpBox_PresentAddrsSameAsPermanent = New System.Windows.Forms.GroupBox
        Me.rdb_PresentAddrsSameAsPermanent_Yes = New WebControl.WebRadioButton
        Me.rdb_PresentAddrsSameAsPermanent_No = New WebControl.WebRadioButton
        Me.lbl_PresentAddrsSameAsPermanent = New System.Windows.Forms.Label
        Me.txt_FHName = New WebControl.WebTextBox
        Me.grpBox_FHName = New System.Windows.Forms.GroupBox
        Me.rdb_FName = New WebControl.WebRadioButton
        Me.rdb_HName = New WebControl.WebRadioButton
        Me.lbl_FHNameText = New System.Windows.Forms.Label
        Me.lbl_FHName = New System.Windows.Forms.Label
        Me.grpBox_ConsntAccptdWithdrwn = New System.Windows.Forms.GroupBox
        Me.rdb_Acceptance = New WebControl.WebRadioButton
        Me.rdb_Withdrawl = New WebControl.WebRadioButton
        Me.lbl_ConsntAccptdWithdrwn = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.btn_Close = New System.Windows.Forms.Button
        Me.btn_Add = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.grpBox_PresentAddrsSameAsPermanent.SuspendLayout()
        Me.grpBox_FHName.SuspendLayout()
        Me.grpBox_ConsntAccptdWithdrwn.SuspendLayout()
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.btn_DirMas)
        Me.GroupBox1.Controls.Add(Me.cmb_PresentAddrs_Country)
        Me.GroupBox1.Controls.Add(Me.cmb_PresentAddrs_State)
        Me.GroupBox1.Controls.Add(Me.txt_Provision)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.lbl_Provision)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.dtp_DateOfConsent)
        Me.GroupBox1.Controls.Add(Me.lbl_DateOfConsent)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txt_PresentAddrs_Fax)
        Me.GroupBox1.Controls.Add(Me.lbl_PresentAddrs_Fax)
        Me.GroupBox1.Controls.Add(Me.txt_PresentAddrs_PinCode)
        Me.GroupBox1.Controls.Add(Me.txt_PresentAddrs_Phn)
        Me.GroupBox1.Controls.Add(Me.txt_PresentAddrs_City)
        Me.GroupBox1.Controls.Add(Me.txt_PresentAddrs_LineII)
        Me.GroupBox1.Controls.Add(Me.txt_PresentAddrs_LineI)
        Me.GroupBox1.Controls.Add(Me.lbl_PresentAddrs_PinCode)
        Me.GroupBox1.Controls.Add(Me.lbl_PresentAddrs_Country)
        Me.GroupBox1.Controls.Add(Me.lbl_PresentAddrs_Phn)
        Me.GroupBox1.Controls.Add(Me.lbl_PresentAddrs_State)
        Me.GroupBox1.Controls.Add(Me.lbl_PresentAddrs_City)
        Me.GroupBox1.Controls.Add(Me.lbl_PresentAddrs_LineII)
        Me.GroupBox1.Controls.Add(Me.lbl_PresentAddrs_LineI)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.grpBox_PresentAddrsSameAsPermanent)
        Me.GroupBox1.Controls.Add(Me.lbl_PresentAddrsSameAsPermanent)
        Me.GroupBox1.Controls.Add(Me.txt_FHName)
        Me.GroupBox1.Controls.Add(Me.grpBox_FHName)
        Me.GroupBox1.Controls.Add(Me.lbl_FHNameText)
        Me.GroupBox1.Controls.Add(Me.lbl_FHName)
        Me.GroupBox1.Controls.Add(Me.grpBox_ConsntAccptdWithdrwn)
        Me.GroupBox1.Controls.Add(Me.lbl_ConsntAccptdWithdrwn)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label70)
        Me.GroupBox1.Controls.Add(Me.btn_Close)
        Me.GroupBox1.Controls.Add(Me.btn_Add)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(986, 643)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btn_DirMas
        '
        Me.btn_DirMas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_DirMas.Location = New System.Drawing.Point(512, 52)
        Me.btn_DirMas.Name = "btn_DirMas"
        Me.btn_DirMas.Size = New System.Drawing.Size(183, 23)
        Me.btn_DirMas.TabIndex = 43
        Me.btn_DirMas.Text = "DIRECTOR"
        Me.btn_DirMas.UseVisualStyleBackColor = True
        '
        'cmb_PresentAddrs_Country
        '
        Me.cmb_PresentAddrs_Country.BackColor = System.Drawing.Color.White
        BaloonToolTip3.BackColor = 0
        BaloonToolTip3.Centered = False
        BaloonToolTip3.DelayTime = 0
        BaloonToolTip3.ForeColor = 0
        BaloonToolTip3.Icon = WebControl.CBalloonToolTip.ttIconType.ttIconNone
        BaloonToolTip3.PopupOnDemand = False
        BaloonToolTip3.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttStyleStandard
        BaloonToolTip3.TipFont = Nothing
        BaloonToolTip3.TipText = Nothing
        BaloonToolTip3.Title = Nothing
        BaloonToolTip3.VisibleTime = 0
        Me.cmb_PresentAddrs_Country.BaloonToolTip = BaloonToolTip3
        Me.cmb_PresentAddrs_Country.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_PresentAddrs_Country.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_PresentAddrs_Country.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_PresentAddrs_Country.ForeColor = System.Drawing.Color.Black
        Me.cmb_PresentAddrs_Country.FormattingEnabled = True
        Me.cmb_PresentAddrs_Country.LeaveColor = System.Drawing.Color.White
        Me.cmb_PresentAddrs_Country.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_PresentAddrs_Country.Location = New System.Drawing.Point(161, 345)
        Me.cmb_PresentAddrs_Country.Name = "cmb_PresentAddrs_Country"
        Me.cmb_PresentAddrs_Country.Size = New System.Drawing.Size(206, 21)
        Me.cmb_PresentAddrs_Country.TabIndex = 29
        '
        'cmb_PresentAddrs_State
        '
        Me.cmb_PresentAddrs_State.BackColor = System.Drawing.Color.White
        BaloonToolTip4.BackColor = 0
        BaloonToolTip4.Centered = False
        BaloonToolTip4.DelayTime = 0
        BaloonToolTip4.ForeColor = 0
        BaloonToolTip4.Icon = WebControl.CBalloonToolTip.ttIconType.ttIconNone
        BaloonToolTip4.PopupOnDemand = False
        BaloonToolTip4.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttStyleStandard
        BaloonToolTip4.TipFont = Nothing
        BaloonToolTip4.TipText = Nothing
        BaloonToolTip4.Title = Nothing
        BaloonToolTip4.VisibleTime = 0
        Me.cmb_PresentAddrs_State.BaloonToolTip = BaloonToolTip4
        Me.cmb_PresentAddrs_State.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_PresentAddrs_State.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_PresentAddrs_State.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_PresentAddrs_State.ForeColor = System.Drawing.Color.Black
        Me.cmb_PresentAddrs_State.FormattingEnabled = True
        Me.cmb_PresentAddrs_State.LeaveColor = System.Drawing.Color.White
        Me.cmb_PresentAddrs_State.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_PresentAddrs_State.Location = New System.Drawing.Point(516, 345)
        Me.cmb_PresentAddrs_State.Name = "cmb_PresentAddrs_State"
        Me.cmb_PresentAddrs_State.Size = New System.Drawing.Size(206, 21)
        Me.cmb_PresentAddrs_State.TabIndex = 33
        '
        'txt_Provision
        '
        Me.txt_Provision.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_Provision.BackColor = System.Drawing.Color.White
        Me.txt_Provision.Backcolor1 = System.Drawing.Color.White
        Me.txt_Provision.ConnectToListView = False
        Me.txt_Provision.CustomInputTypeString = Nothing
        Me.txt_Provision.EnterColor = System.Drawing.Color.White
        Me.txt_Provision.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Provision.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Provision.ForeColor = System.Drawing.Color.Black
        Me.txt_Provision.HelpString = ""
        Me.txt_Provision.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Nothing_
        Me.txt_Provision.IsValidated = False
        Me.txt_Provision.LeaveColor = System.Drawing.Color.White
        Me.txt_Provision.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Provision.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Provision.ListView = Nothing
        Me.txt_Provision.Location = New System.Drawing.Point(516, 501)
        Me.txt_Provision.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Provision.MandatoryField = False
        Me.txt_Provision.Max = CType(0, Long)
        Me.txt_Provision.Min = CType(0, Long)
        Me.txt_Provision.Multiline = True
        Me.txt_Provision.Name = "txt_Provision"
        Me.txt_Provision.OnEnterBackMoveFocus = False
        Me.txt_Provision.OnLeftRightMoveFocus = False
        Me.txt_Provision.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Nothing_
        Me.txt_Provision.RegularExpression = Nothing
        Me.txt_Provision.RegularExpressionErrorMessage = Nothing
        Me.txt_Provision.SearchColumnIndex = 0
        Me.txt_Provision.ShowHelp = False
        Me.txt_Provision.ShowMessage = False
        Me.txt_Provision.Size = New System.Drawing.Size(206, 23)
        Me.txt_Provision.TabIndex = 41
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(146, 449)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(10, 13)
        Me.Label17.TabIndex = 111
        Me.Label17.Text = ":"
        '
        'lbl_Provision
        '
        Me.lbl_Provision.AutoSize = True
        Me.lbl_Provision.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Provision.Location = New System.Drawing.Point(16, 547)
        Me.lbl_Provision.Name = "lbl_Provision"
        Me.lbl_Provision.Size = New System.Drawing.Size(18, 13)
        Me.lbl_Provision.TabIndex = 71
        Me.lbl_Provision.Tag = ""
        Me.lbl_Provision.Text = "IF " & """THE CONSENT LETTER IS RECEIVED AND CONSENT GIVEN, PROVISION :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(146, 477)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(10, 13)
        Me.Label16.TabIndex = 107
        Me.Label16.Text = ":"
        '
        'dtp_DateOfConsent
        '
        Me.dtp_DateOfConsent.Checked = False
        Me.dtp_DateOfConsent.Format = System.Windows.Forms.DateTimePickerFormat.[Custom]
        Me.dtp_DateOfConsent.Location = New System.Drawing.Point(161, 472)
        Me.dtp_DateOfConsent.Name = "dtp_DateOfConsent"
        Me.dtp_DateOfConsent.ShowCheckBox = True
        Me.dtp_DateOfConsent.Size = New System.Drawing.Size(206, 20)
        Me.dtp_DateOfConsent.TabIndex = 39
        '
        'lbl_DateOfConsent
        '
        Me.lbl_DateOfConsent.AutoSize = True
        Me.lbl_DateOfConsent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DateOfConsent.Location = New System.Drawing.Point(16, 477)
        Me.lbl_DateOfConsent.Name = "lbl_DateOfConsent"
        Me.lbl_DateOfConsent.Size = New System.Drawing.Size(120, 13)
        Me.lbl_DateOfConsent.TabIndex = 118
        Me.lbl_DateOfConsent.Tag = "This is the date on which Consent Letter was written"
        Me.lbl_DateOfConsent.Text = "DATE OF CONSENT"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(16, 575)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(323, 13)
        Me.Label14.TabIndex = 68
        Me.Label14.Text = "THAT SAME TO BE RECORDED IN RESPECTIVE FOREIGN ECXHANGE FORM"""
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(146, 289)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(10, 13)
        Me.Label12.TabIndex = 121
        Me.Label12.Text = ":"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(146, 266)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(10, 13)
        Me.Label11.TabIndex = 122
        Me.Label11.Text = ":"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(145, 378)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(10, 13)
        Me.Label10.TabIndex = 123
        Me.Label10.Text = ":"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(145, 320)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(10, 13)
        Me.Label9.TabIndex = 124
        Me.Label9.Text = ":"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(394, 378)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 13)
        Me.Label8.TabIndex = 116
        Me.Label8.Text = ":"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(15, 348)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 13)
        Me.Label7.TabIndex = 115
        Me.Label7.Text = ":"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 449)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 13)
        Me.Label4.TabIndex = 114
        Me.Label4.Text = "HERE STATE NAME"
        '
        'txt_PresentAddrs_Fax
        '
        Me.txt_PresentAddrs_Fax.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_PresentAddrs_Fax.BackColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_Fax.Backcolor1 = System.Drawing.Color.White
        Me.txt_PresentAddrs_Fax.ConnectToListView = False
        Me.txt_PresentAddrs_Fax.CustomInputTypeString = Nothing
        Me.txt_PresentAddrs_Fax.EnterColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_Fax.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_PresentAddrs_Fax.EnterForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_Fax.ForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_Fax.HelpString = ""
        Me.txt_PresentAddrs_Fax.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Nothing_
        Me.txt_PresentAddrs_Fax.IsValidated = False
        Me.txt_PresentAddrs_Fax.LeaveColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_Fax.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_Fax.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_Fax.ListView = Nothing
        Me.txt_PresentAddrs_Fax.Location = New System.Drawing.Point(161, 375)
        Me.txt_PresentAddrs_Fax.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_PresentAddrs_Fax.MandatoryField = False
        Me.txt_PresentAddrs_Fax.Max = CType(0, Long)
        Me.txt_PresentAddrs_Fax.MaxLength = 32
        Me.txt_PresentAddrs_Fax.Min = CType(0, Long)
        Me.txt_PresentAddrs_Fax.Name = "txt_PresentAddrs_Fax"
        Me.txt_PresentAddrs_Fax.OnEnterBackMoveFocus = False
        Me.txt_PresentAddrs_Fax.OnLeftRightMoveFocus = False
        Me.txt_PresentAddrs_Fax.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Nothing_
        Me.txt_PresentAddrs_Fax.RegularExpression = Nothing
        Me.txt_PresentAddrs_Fax.RegularExpressionErrorMessage = Nothing
        Me.txt_PresentAddrs_Fax.SearchColumnIndex = 0
        Me.txt_PresentAddrs_Fax.ShowHelp = False
        Me.txt_PresentAddrs_Fax.ShowMessage = False
        Me.txt_PresentAddrs_Fax.Size = New System.Drawing.Size(561, 23)
        Me.txt_PresentAddrs_Fax.TabIndex = 30
        Me.txt_PresentAddrs_Fax.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'lbl_PresentAddrs_Fax
        '
        Me.lbl_PresentAddrs_Fax.AutoSize = True
        Me.lbl_PresentAddrs_Fax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PresentAddrs_Fax.Location = New System.Drawing.Point(15, 289)
        Me.lbl_PresentAddrs_Fax.Name = "lbl_PresentAddrs_Fax"
        Me.lbl_PresentAddrs_Fax.Size = New System.Drawing.Size(29, 13)
        Me.lbl_PresentAddrs_Fax.TabIndex = 120
        Me.lbl_PresentAddrs_Fax.Tag = ""
        Me.lbl_PresentAddrs_Fax.Text = "FAX"
        '
        'txt_PresentAddrs_PinCode
        '
        Me.txt_PresentAddrs_PinCode.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_PresentAddrs_PinCode.BackColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_PinCode.Backcolor1 = System.Drawing.Color.White
        Me.txt_PresentAddrs_PinCode.ConnectToListView = False
        Me.txt_PresentAddrs_PinCode.CustomInputTypeString = Nothing
        Me.txt_PresentAddrs_PinCode.EnterColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_PinCode.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_PresentAddrs_PinCode.EnterForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_PinCode.ForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_PinCode.HelpString = ""
        Me.txt_PresentAddrs_PinCode.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Nothing_
        Me.txt_PresentAddrs_PinCode.IsValidated = False
        Me.txt_PresentAddrs_PinCode.LeaveColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_PinCode.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_PinCode.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_PinCode.ListView = Nothing
        Me.txt_PresentAddrs_PinCode.Location = New System.Drawing.Point(516, 318)
        Me.txt_PresentAddrs_PinCode.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_PresentAddrs_PinCode.MandatoryField = False
        Me.txt_PresentAddrs_PinCode.Max = CType(0, Long)
        Me.txt_PresentAddrs_PinCode.MaxLength = 6
        Me.txt_PresentAddrs_PinCode.Min = CType(0, Long)
        Me.txt_PresentAddrs_PinCode.Name = "txt_PresentAddrs_PinCode"
        Me.txt_PresentAddrs_PinCode.OnEnterBackMoveFocus = False
        Me.txt_PresentAddrs_PinCode.OnLeftRightMoveFocus = False
        Me.txt_PresentAddrs_PinCode.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Nothing_
        Me.txt_PresentAddrs_PinCode.RegularExpression = Nothing
        Me.txt_PresentAddrs_PinCode.RegularExpressionErrorMessage = Nothing
        Me.txt_PresentAddrs_PinCode.SearchColumnIndex = 0
        Me.txt_PresentAddrs_PinCode.ShowHelp = False
        Me.txt_PresentAddrs_PinCode.ShowMessage = False
        Me.txt_PresentAddrs_PinCode.Size = New System.Drawing.Size(206, 23)
        Me.txt_PresentAddrs_PinCode.TabIndex = 32
        Me.txt_PresentAddrs_PinCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txt_PresentAddrs_Phn
        '
        Me.txt_PresentAddrs_Phn.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_PresentAddrs_Phn.BackColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_Phn.Backcolor1 = System.Drawing.Color.White
        Me.txt_PresentAddrs_Phn.ConnectToListView = False
        Me.txt_PresentAddrs_Phn.CustomInputTypeString = Nothing
        Me.txt_PresentAddrs_Phn.EnterColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_Phn.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_PresentAddrs_Phn.EnterForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_Phn.ForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_Phn.HelpString = ""
        Me.txt_PresentAddrs_Phn.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Nothing_
        Me.txt_PresentAddrs_Phn.IsValidated = False
        Me.txt_PresentAddrs_Phn.LeaveColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_Phn.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_Phn.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_Phn.ListView = Nothing
        Me.txt_PresentAddrs_Phn.Location = New System.Drawing.Point(161, 318)
        Me.txt_PresentAddrs_Phn.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_PresentAddrs_Phn.MandatoryField = False
        Me.txt_PresentAddrs_Phn.Max = CType(0, Long)
        Me.txt_PresentAddrs_Phn.MaxLength = 32
        Me.txt_PresentAddrs_Phn.Min = CType(0, Long)
        Me.txt_PresentAddrs_Phn.Name = "txt_PresentAddrs_Phn"
        Me.txt_PresentAddrs_Phn.OnEnterBackMoveFocus = False
        Me.txt_PresentAddrs_Phn.OnLeftRightMoveFocus = False
        Me.txt_PresentAddrs_Phn.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Nothing_
        Me.txt_PresentAddrs_Phn.RegularExpression = Nothing
        Me.txt_PresentAddrs_Phn.RegularExpressionErrorMessage = Nothing
        Me.txt_PresentAddrs_Phn.SearchColumnIndex = 0
        Me.txt_PresentAddrs_Phn.ShowHelp = False
        Me.txt_PresentAddrs_Phn.ShowMessage = False
        Me.txt_PresentAddrs_Phn.Size = New System.Drawing.Size(206, 23)
        Me.txt_PresentAddrs_Phn.TabIndex = 31
        Me.txt_PresentAddrs_Phn.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txt_PresentAddrs_City
        '
        Me.txt_PresentAddrs_City.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_PresentAddrs_City.BackColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_City.Backcolor1 = System.Drawing.Color.White
        Me.txt_PresentAddrs_City.ConnectToListView = False
        Me.txt_PresentAddrs_City.CustomInputTypeString = Nothing
        Me.txt_PresentAddrs_City.EnterColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_City.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_PresentAddrs_City.EnterForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_City.ForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_City.HelpString = ""
        Me.txt_PresentAddrs_City.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Nothing_
        Me.txt_PresentAddrs_City.IsValidated = False
        Me.txt_PresentAddrs_City.LeaveColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_City.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_City.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_City.ListView = Nothing
        Me.txt_PresentAddrs_City.Location = New System.Drawing.Point(161, 290)
        Me.txt_PresentAddrs_City.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_PresentAddrs_City.MandatoryField = False
        Me.txt_PresentAddrs_City.Max = CType(0, Long)
        Me.txt_PresentAddrs_City.Min = CType(0, Long)
        Me.txt_PresentAddrs_City.Name = "txt_PresentAddrs_City"
        Me.txt_PresentAddrs_City.OnEnterBackMoveFocus = False
        Me.txt_PresentAddrs_City.OnLeftRightMoveFocus = False
        Me.txt_PresentAddrs_City.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Nothing_
        Me.txt_PresentAddrs_City.RegularExpression = Nothing
        Me.txt_PresentAddrs_City.RegularExpressionErrorMessage = Nothing
        Me.txt_PresentAddrs_City.SearchColumnIndex = 0
        Me.txt_PresentAddrs_City.ShowHelp = False
        Me.txt_PresentAddrs_City.ShowMessage = False
        Me.txt_PresentAddrs_City.Size = New System.Drawing.Size(561, 23)
        Me.txt_PresentAddrs_City.TabIndex = 30
        '
        'txt_PresentAddrs_LineII
        '
        Me.txt_PresentAddrs_LineII.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_PresentAddrs_LineII.BackColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_LineII.Backcolor1 = System.Drawing.Color.White
        Me.txt_PresentAddrs_LineII.ConnectToListView = False
        Me.txt_PresentAddrs_LineII.CustomInputTypeString = Nothing
        Me.txt_PresentAddrs_LineII.EnterColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_LineII.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_PresentAddrs_LineII.EnterForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_LineII.ForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_LineII.HelpString = ""
        Me.txt_PresentAddrs_LineII.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Nothing_
        Me.txt_PresentAddrs_LineII.IsValidated = False
        Me.txt_PresentAddrs_LineII.LeaveColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_LineII.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_LineII.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_LineII.ListView = Nothing
        Me.txt_PresentAddrs_LineII.Location = New System.Drawing.Point(161, 263)
        Me.txt_PresentAddrs_LineII.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_PresentAddrs_LineII.MandatoryField = False
        Me.txt_PresentAddrs_LineII.Max = CType(0, Long)
        Me.txt_PresentAddrs_LineII.Min = CType(0, Long)
        Me.txt_PresentAddrs_LineII.Name = "txt_PresentAddrs_LineII"
        Me.txt_PresentAddrs_LineII.OnEnterBackMoveFocus = False
        Me.txt_PresentAddrs_LineII.OnLeftRightMoveFocus = False
        Me.txt_PresentAddrs_LineII.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Nothing_
        Me.txt_PresentAddrs_LineII.RegularExpression = Nothing
        Me.txt_PresentAddrs_LineII.RegularExpressionErrorMessage = Nothing
        Me.txt_PresentAddrs_LineII.SearchColumnIndex = 0
        Me.txt_PresentAddrs_LineII.ShowHelp = False
        Me.txt_PresentAddrs_LineII.ShowMessage = False
        Me.txt_PresentAddrs_LineII.Size = New System.Drawing.Size(561, 23)
        Me.txt_PresentAddrs_LineII.TabIndex = 29
        '
        'txt_PresentAddrs_LineI
        '
        Me.txt_PresentAddrs_LineI.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_PresentAddrs_LineI.BackColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_LineI.Backcolor1 = System.Drawing.Color.White
        Me.txt_PresentAddrs_LineI.ConnectToListView = False
        Me.txt_PresentAddrs_LineI.CustomInputTypeString = Nothing
        Me.txt_PresentAddrs_LineI.EnterColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_LineI.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_PresentAddrs_LineI.EnterForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_LineI.ForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_LineI.HelpString = ""
        Me.txt_PresentAddrs_LineI.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Nothing_
        Me.txt_PresentAddrs_LineI.IsValidated = False
        Me.txt_PresentAddrs_LineI.LeaveColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_LineI.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_LineI.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_LineI.ListView = Nothing
        Me.txt_PresentAddrs_LineI.Location = New System.Drawing.Point(161, 237)
        Me.txt_PresentAddrs_LineI.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_PresentAddrs_LineI.MandatoryField = False
        Me.txt_PresentAddrs_LineI.Max = CType(0, Long)
        Me.txt_PresentAddrs_LineI.Min = CType(0, Long)
        Me.txt_PresentAddrs_LineI.Name = "txt_PresentAddrs_LineI"
        Me.txt_PresentAddrs_LineI.OnEnterBackMoveFocus = False
        Me.txt_PresentAddrs_LineI.OnLeftRightMoveFocus = False
        Me.txt_PresentAddrs_LineI.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Nothing_
        Me.txt_PresentAddrs_LineI.RegularExpression = Nothing
        Me.txt_PresentAddrs_LineI.RegularExpressionErrorMessage = Nothing
        Me.txt_PresentAddrs_LineI.SearchColumnIndex = 0
        Me.txt_PresentAddrs_LineI.ShowHelp = False
        Me.txt_PresentAddrs_LineI.ShowMessage = False
        Me.txt_PresentAddrs_LineI.Size = New System.Drawing.Size(561, 23)
        Me.txt_PresentAddrs_LineI.TabIndex = 28
        '
        'lbl_PresentAddrs_PinCode
        '
        Me.lbl_PresentAddrs_PinCode.AutoSize = True
        Me.lbl_PresentAddrs_PinCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PresentAddrs_PinCode.Location = New System.Drawing.Point(394, 320)
        Me.lbl_PresentAddrs_PinCode.Name = "lbl_PresentAddrs_PinCode"
        Me.lbl_PresentAddrs_PinCode.Size = New System.Drawing.Size(73, 13)
        Me.lbl_PresentAddrs_PinCode.TabIndex = 86
        Me.lbl_PresentAddrs_PinCode.Tag = ""
        Me.lbl_PresentAddrs_PinCode.Text = "PIN CODE"
        '
        'lbl_PresentAddrs_Country
        '
        Me.lbl_PresentAddrs_Country.AutoSize = True
        Me.lbl_PresentAddrs_Country.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PresentAddrs_Country.Location = New System.Drawing.Point(15, 378)
        Me.lbl_PresentAddrs_Country.Name = "lbl_PresentAddrs_Country"
        Me.lbl_PresentAddrs_Country.Size = New System.Drawing.Size(56, 13)
        Me.lbl_PresentAddrs_Country.TabIndex = 95
        Me.lbl_PresentAddrs_Country.Tag = ""
        Me.lbl_PresentAddrs_Country.Text = "CNTRY."
        '
        'lbl_PresentAddrs_Phn
        '
        Me.lbl_PresentAddrs_Phn.AutoSize = True
        Me.lbl_PresentAddrs_Phn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PresentAddrs_Phn.Location = New System.Drawing.Point(15, 321)
        Me.lbl_PresentAddrs_Phn.Name = "lbl_PresentAddrs_Phn"
        Me.lbl_PresentAddrs_Phn.Size = New System.Drawing.Size(49, 13)
        Me.lbl_PresentAddrs_Phn.TabIndex = 92
        Me.lbl_PresentAddrs_Phn.Tag = ""
        Me.lbl_PresentAddrs_Phn.Text = "PHONE"
        '
        'lbl_PresentAddrs_State
        '
        Me.lbl_PresentAddrs_State.AutoSize = True
        Me.lbl_PresentAddrs_State.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PresentAddrs_State.Location = New System.Drawing.Point(394, 349)
        Me.lbl_PresentAddrs_State.Name = "lbl_PresentAddrs_State"
        Me.lbl_PresentAddrs_State.Size = New System.Drawing.Size(60, 13)
        Me.lbl_PresentAddrs_State.TabIndex = 89
        Me.lbl_PresentAddrs_State.Tag = ""
        Me.lbl_PresentAddrs_State.Text = "STATE"
        '
        'lbl_PresentAddrs_City
        '
        Me.lbl_PresentAddrs_City.AutoSize = True
        Me.lbl_PresentAddrs_City.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PresentAddrs_City.Location = New System.Drawing.Point(15, 293)
        Me.lbl_PresentAddrs_City.Name = "lbl_PresentAddrs_City"
        Me.lbl_PresentAddrs_City.Size = New System.Drawing.Size(76, 13)
        Me.lbl_PresentAddrs_City.TabIndex = 82
        Me.lbl_PresentAddrs_City.Tag = ""
        Me.lbl_PresentAddrs_City.Text = "CITY/TOWN"
        '
        'lbl_PresentAddrs_LineII
        '
        Me.lbl_PresentAddrs_LineII.AutoSize = True
        Me.lbl_PresentAddrs_LineII.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PresentAddrs_LineII.Location = New System.Drawing.Point(15, 266)
        Me.lbl_PresentAddrs_LineII.Name = "lbl_PresentAddrs_LineII"
        Me.lbl_PresentAddrs_LineII.Size = New System.Drawing.Size(118, 13)
        Me.lbl_PresentAddrs_LineII.TabIndex = 79
        Me.lbl_PresentAddrs_LineII.Tag = ""
        Me.lbl_PresentAddrs_LineII.Text = "ADDRESS LINE 2"
        '
        'lbl_PresentAddrs_LineI
        '
        Me.lbl_PresentAddrs_LineI.AutoSize = True
        Me.lbl_PresentAddrs_LineI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PresentAddrs_LineI.Location = New System.Drawing.Point(15, 240)
        Me.lbl_PresentAddrs_LineI.Name = "lbl_PresentAddrs_LineI"
        Me.lbl_PresentAddrs_LineI.Size = New System.Drawing.Size(118, 13)
        Me.lbl_PresentAddrs_LineI.TabIndex = 78
        Me.lbl_PresentAddrs_LineI.Tag = ""
        Me.lbl_PresentAddrs_LineI.Text = "ADDRESS LINE 1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 97)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 13)
        Me.Label6.TabIndex = 73
        Me.Label6.Tag = ""
        Me.Label6.Text = "PRESENT ADDRESS :"
        '
        'grpBox_PresentAddrsSameAsPermanent
        '
        Me.grpBox_PresentAddrsSameAsPermanent.Controls.Add(Me.rdb_PresentAddrsSameAsPermanent_Yes)
        Me.grpBox_PresentAddrsSameAsPermanent.Controls.Add(Me.rdb_PresentAddrsSameAsPermanent_No)
        Me.grpBox_PresentAddrsSameAsPermanent.Location = New System.Drawing.Point(162, 165)
        Me.grpBox_PresentAddrsSameAsPermanent.Name = "grpBox_PresentAddrsSameAsPermanent"
        Me.grpBox_PresentAddrsSameAsPermanent.Size = New System.Drawing.Size(207, 31)
        Me.grpBox_PresentAddrsSameAsPermanent.TabIndex = 11
        Me.grpBox_PresentAddrsSameAsPermanent.TabStop = False
        '
        'rdb_PresentAddrsSameAsPermanent_Yes
        '
        Me.rdb_PresentAddrsSameAsPermanent_Yes.AutoSize = True
        Me.rdb_PresentAddrsSameAsPermanent_Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_PresentAddrsSameAsPermanent_Yes.Location = New System.Drawing.Point(65, 10)
        Me.rdb_PresentAddrsSameAsPermanent_Yes.Name = "rdb_PresentAddrsSameAsPermanent_Yes"
        Me.rdb_PresentAddrsSameAsPermanent_Yes.Size = New System.Drawing.Size(51, 17)
        Me.rdb_PresentAddrsSameAsPermanent_Yes.TabIndex = 27
        Me.rdb_PresentAddrsSameAsPermanent_Yes.Tag = ""
        Me.rdb_PresentAddrsSameAsPermanent_Yes.Text = "YES"
        Me.rdb_PresentAddrsSameAsPermanent_Yes.UseVisualStyleBackColor = True
        '
        'rdb_PresentAddrsSameAsPermanent_No
        '
        Me.rdb_PresentAddrsSameAsPermanent_No.AutoSize = True
        Me.rdb_PresentAddrsSameAsPermanent_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_PresentAddrsSameAsPermanent_No.Location = New System.Drawing.Point(8, 10)
        Me.rdb_PresentAddrsSameAsPermanent_No.Name = "rdb_PresentAddrsSameAsPermanent_No"
        Me.rdb_PresentAddrsSameAsPermanent_No.Size = New System.Drawing.Size(43, 17)
        Me.rdb_PresentAddrsSameAsPermanent_No.TabIndex = 26
        Me.rdb_PresentAddrsSameAsPermanent_No.Tag = ""
        Me.rdb_PresentAddrsSameAsPermanent_No.Text = "NO"
        Me.rdb_PresentAddrsSameAsPermanent_No.UseVisualStyleBackColor = True
        '
        'lbl_PresentAddrsSameAsPermanent
        '
        Me.lbl_PresentAddrsSameAsPermanent.AutoSize = True
        Me.lbl_PresentAddrsSameAsPermanent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PresentAddrsSameAsPermanent.Location = New System.Drawing.Point(16, 176)
        Me.lbl_PresentAddrsSameAsPermanent.Name = "lbl_PresentAddrsSameAsPermanent"
        Me.lbl_PresentAddrsSameAsPermanent.Size = New System.Drawing.Size(145, 13)
        Me.lbl_PresentAddrsSameAsPermanent.TabIndex = 74
        Me.lbl_PresentAddrsSameAsPermanent.Tag = ""
        Me.lbl_PresentAddrsSameAsPermanent.Text = "SAME AS PERMANENT?"
        '
        'txt_FHName
        '
        Me.txt_FHName.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_FHName.BackColor = System.Drawing.Color.White
        Me.txt_FHName.Backcolor1 = System.Drawing.Color.White
        Me.txt_FHName.ConnectToListView = False
        Me.txt_FHName.CustomInputTypeString = Nothing
        Me.txt_FHName.EnterColor = System.Drawing.Color.White
        Me.txt_FHName.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_FHName.EnterForeColor = System.Drawing.Color.Black
        Me.txt_FHName.ForeColor = System.Drawing.Color.Black
        Me.txt_FHName.HelpString = ""
        Me.txt_FHName.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Nothing_
        Me.txt_FHName.IsValidated = False
        Me.txt_FHName.LeaveColor = System.Drawing.Color.White
        Me.txt_FHName.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_FHName.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_FHName.ListView = Nothing
        Me.txt_FHName.Location = New System.Drawing.Point(161, 40)
        Me.txt_FHName.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_FHName.MandatoryField = False
        Me.txt_FHName.Max = CType(0, Long)
        Me.txt_FHName.Min = CType(0, Long)
        Me.txt_FHName.Name = "txt_FHName"
        Me.txt_FHName.OnEnterBackMoveFocus = False
        Me.txt_FHName.OnLeftRightMoveFocus = False
        Me.txt_FHName.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Nothing_
        Me.txt_FHName.RegularExpression = Nothing
        Me.txt_FHName.RegularExpressionErrorMessage = Nothing
        Me.txt_FHName.SearchColumnIndex = 0
        Me.txt_FHName.ShowHelp = False
        Me.txt_FHName.ShowMessage = False
        Me.txt_FHName.Size = New System.Drawing.Size(419, 23)
        Me.txt_FHName.TabIndex = 17
        '
        'grpBox_FHName
        '
        Me.grpBox_FHName.Controls.Add(Me.rdb_FName)
        Me.grpBox_FHName.Controls.Add(Me.rdb_HName)
        Me.grpBox_FHName.Location = New System.Drawing.Point(162, 63)
        Me.grpBox_FHName.Name = "grpBox_FHName"
        Me.grpBox_FHName.Size = New System.Drawing.Size(207, 31)
        Me.grpBox_FHName.TabIndex = 8
        Me.grpBox_FHName.TabStop = False
        '
        'rdb_FName
        '
        Me.rdb_FName.AutoSize = True
        Me.rdb_FName.Checked = True
        Me.rdb_FName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_FName.Location = New System.Drawing.Point(8, 10)
        Me.rdb_FName.Name = "rdb_FName"
        Me.rdb_FName.Size = New System.Drawing.Size(40, 17)
        Me.rdb_FName.TabIndex = 18
        Me.rdb_FName.TabStop = True
        Me.rdb_FName.Tag = ""
        Me.rdb_FName.Text = "F."
        Me.rdb_FName.UseVisualStyleBackColor = True
        '
        'rdb_HName
        '
        Me.rdb_HName.AutoSize = True
        Me.rdb_HName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_HName.Location = New System.Drawing.Point(65, 10)
        Me.rdb_HName.Name = "rdb_HName"
        Me.rdb_HName.Size = New System.Drawing.Size(52, 17)
        Me.rdb_HName.TabIndex = 19
        Me.rdb_HName.Tag = ""
        Me.rdb_HName.Text = "HUSB"
        Me.rdb_HName.UseVisualStyleBackColor = True
        '
        'lbl_FHNameText
        '
        Me.lbl_FHNameText.AutoSize = True
        Me.lbl_FHNameText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_FHNameText.ForeColor = System.Drawing.Color.Red
        Me.lbl_FHNameText.Location = New System.Drawing.Point(512, 19)
        Me.lbl_FHNameText.Name = "lbl_FHNameText"
        Me.lbl_FHNameText.Size = New System.Drawing.Size(359, 13)
        Me.lbl_FHNameText.TabIndex = 107
        Me.lbl_FHNameText.Tag = ""
        Me.lbl_FHNameText.Text = ":"
        '
        'lbl_FHName
        '
        Me.lbl_FHName.AutoSize = True
        Me.lbl_FHName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_FHName.Location = New System.Drawing.Point(14, 75)
        Me.lbl_FHName.Name = "lbl_FHName"
        Me.lbl_FHName.Size = New System.Drawing.Size(109, 13)
        Me.lbl_FHName.TabIndex = 62
        Me.lbl_FHName.Tag = ""
        Me.lbl_FHName.Text = "F. OR H. NAME : "
        '
        'grpBox_ConsntAccptdWithdrwn
        '
        Me.grpBox_ConsntAccptdWithdrwn.Controls.Add(Me.rdb_Acceptance)
        Me.grpBox_ConsntAccptdWithdrwn.Controls.Add(Me.rdb_Withdrawl)
        Me.grpBox_ConsntAccptdWithdrwn.Location = New System.Drawing.Point(162, 113)
        Me.grpBox_ConsntAccptdWithdrwn.Name = "grpBox_ConsntAccptdWithdrwn"
        Me.grpBox_ConsntAccptdWithdrwn.Size = New System.Drawing.Size(207, 31)
        Me.grpBox_ConsntAccptdWithdrwn.TabIndex = 9
        Me.grpBox_ConsntAccptdWithdrwn.TabStop = False
        '
        'rdb_Acceptance
        '
        Me.rdb_Acceptance.AutoSize = True
        Me.rdb_Acceptance.Checked = True
        Me.rdb_Acceptance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Acceptance.Location = New System.Drawing.Point(65, 10)
        Me.rdb_Acceptance.Name = "rdb_Acceptance"
        Me.rdb_Acceptance.Size = New System.Drawing.Size(53, 17)
        Me.rdb_Acceptance.TabIndex = 21
        Me.rdb_Acceptance.TabStop = True
        Me.rdb_Acceptance.Tag = ""
        Me.rdb_Acceptance.Text = "YES"
        Me.rdb_Acceptance.UseVisualStyleBackColor = True
        '
        'rdb_Withdrawl
        '
        Me.rdb_Withdrawl.AutoSize = True
        Me.rdb_Withdrawl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Withdrawl.Location = New System.Drawing.Point(8, 10)
        Me.rdb_Withdrawl.Name = "rdb_Withdrawl"
        Me.rdb_Withdrawl.Size = New System.Drawing.Size(44, 17)
        Me.rdb_Withdrawl.TabIndex = 20
        Me.rdb_Withdrawl.Tag = ""
        Me.rdb_Withdrawl.Text = "NO"
        Me.rdb_Withdrawl.UseVisualStyleBackColor = True
        '
        'lbl_ConsntAccptdWithdrwn
        '
        Me.lbl_ConsntAccptdWithdrwn.AutoSize = True
        Me.lbl_ConsntAccptdWithdrwn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ConsntAccptdWithdrwn.Location = New System.Drawing.Point(14, 125)
        Me.lbl_ConsntAccptdWithdrwn.Name = "lbl_ConsntAccptdWithdrwn"
        Me.lbl_ConsntAccptdWithdrwn.Size = New System.Drawing.Size(144, 13)
        Me.lbl_ConsntAccptdWithdrwn.TabIndex = 63
        Me.lbl_ConsntAccptdWithdrwn.Tag = ""
        Me.lbl_ConsntAccptdWithdrwn.Text = "CONSENT ACCEPTED?"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(512, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(347, 13)
        Me.Label5.TabIndex = 61
        Me.Label5.Text = ":"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(512, 5)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(347, 13)
        Me.Label70.TabIndex = 59
        Me.Label70.Text = "AFTER SAVE THE DATA PLEASE CHECK THE DATA BY CLICK BUTTON" &
    ""
        '
        'btn_Close
        '
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(554, 601)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(166, 31)
        Me.btn_Close.TabIndex = 41
        Me.btn_Close.Text = "CLOSE"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_Add
        '
        Me.btn_Add.Image = Global.NORROTIA.My.Resources.Resources.add_file
        Me.btn_Add.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Add.Location = New System.Drawing.Point(807, 601)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(166, 31)
        Me.btn_Add.TabIndex = 42
        Me.btn_Add.Text = "ADD"
        Me.btn_Add.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(147, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(10, 13)
        Me.Label1.TabIndex = 112
        Me.Label1.Tag = ""
        Me.Label1.Text = ":"
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.GroupBox1)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.All
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.LightGray
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(992, 646)
        Me.GradientPanel1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(512, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(208, 13)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = ":"
        '
        'frm_FormGNL3_KMPDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 646)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frm_FormGNL3_KMPDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form GNL-3 (KMP DETAILS)"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grpBox_PresentAddrsSameAsPermanent.ResumeLayout(False)
        Me.grpBox_PresentAddrsSameAsPermanent.PerformLayout()
        Me.grpBox_FHName.ResumeLayout(False)
        Me.grpBox_FHName.PerformLayout()
        Me.grpBox_ConsntAccptdWithdrwn.ResumeLayout(False)
        Me.grpBox_ConsntAccptdWithdrwn.PerformLayout()
        Me.GradientPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents lbl_ConsntAccptdWithdrwn As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents grpBox_ConsntAccptdWithdrwn As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_Acceptance As WebControl.WebRadioButton
    Friend WithEvents rdb_Withdrawl As WebControl.WebRadioButton
    Friend WithEvents grpBox_FHName As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_FName As WebControl.WebRadioButton
    Friend WithEvents rdb_HName As WebControl.WebRadioButton
    Friend WithEvents lbl_FHNameText As System.Windows.Forms.Label
    Friend WithEvents lbl_FHName As System.Windows.Forms.Label
    Friend WithEvents txt_FHName As WebControl.WebTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_PresentAddrs_Fax As WebControl.WebTextBox
    Friend WithEvents lbl_PresentAddrs_Fax As System.Windows.Forms.Label
    Friend WithEvents txt_PresentAddrs_PinCode As WebControl.WebTextBox
    Friend WithEvents txt_PresentAddrs_Phn As WebControl.WebTextBox
    Friend WithEvents txt_PresentAddrs_City As WebControl.WebTextBox
    Friend WithEvents txt_PresentAddrs_LineII As WebControl.WebTextBox
    Friend WithEvents txt_PresentAddrs_LineI As WebControl.WebTextBox
    Friend WithEvents lbl_PresentAddrs_PinCode As System.Windows.Forms.Label
    Friend WithEvents lbl_PresentAddrs_Country As System.Windows.Forms.Label
    Friend WithEvents lbl_PresentAddrs_Phn As System.Windows.Forms.Label
    Friend WithEvents lbl_PresentAddrs_State As System.Windows.Forms.Label
    Friend WithEvents lbl_PresentAddrs_City As System.Windows.Forms.Label
    Friend WithEvents lbl_PresentAddrs_LineII As System.Windows.Forms.Label
    Friend WithEvents lbl_PresentAddrs_LineI As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents grpBox_PresentAddrsSameAsPermanent As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_PresentAddrsSameAsPermanent_No As WebControl.WebRadioButton
    Friend WithEvents lbl_PresentAddrsSameAsPermanent As System.Windows.Forms.Label
    Friend WithEvents lbl_DateOfConsent As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txt_Provision As WebControl.WebTextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lbl_Provision As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents dtp_DateOfConsent As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmb_PresentAddrs_Country As WebControl.WebCombo
    Friend WithEvents cmb_PresentAddrs_State As WebControl.WebCombo
    Friend WithEvents btn_DirMas As System.Windows.Forms.Button
    Friend WithEvents rdb_PresentAddrsSameAsPermanent_Yes As WebControl.WebRadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
