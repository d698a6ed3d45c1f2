Partial Class frm_Form32_IntrstInOtherEntities
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim cBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim cBalloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim cBalloonToolTip3 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim cBalloonToolTip4 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim cBalloonToolTip5 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim cBalloonToolTip6 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim cBalloonToolTip7 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Me.gbB = New System.Windows.Forms.GroupBox
        Me.lblB1 = New System.Windows.Forms.Label
        Me.txtB16 = New WebControl.WebTextBox
        Me.cmbB1Type = New WebControl.WebCombo
        Me.lblB1Type = New System.Windows.Forms.Label
        Me.cmbB5Units = New WebControl.WebCombo
        Me.lblB1b6 = New System.Windows.Forms.Label
        Me.lblB1b5 = New System.Windows.Forms.Label
        Me.txtB15 = New WebControl.WebTextBox
        Me.lblB1b4 = New System.Windows.Forms.Label
        Me.txtB14 = New WebControl.WebTextBox
        Me.lblB1b3 = New System.Windows.Forms.Label
        Me.txtB13 = New WebControl.WebTextBox
        Me.txtB12a = New WebControl.WebTextBox
        Me.lblB1b2 = New System.Windows.Forms.Label
        Me.lblB1b1 = New System.Windows.Forms.Label
        Me.lblB1a = New System.Windows.Forms.Label
        Me.lblB1c = New System.Windows.Forms.Label
        Me.lblB1d = New System.Windows.Forms.Label
        Me.gbB2 = New System.Windows.Forms.GroupBox
        Me.RadioButtonB2No = New WebControl.WebRadioButton
        Me.radioButtonB2Yes = New WebControl.WebRadioButton
        Me.lblB2b = New System.Windows.Forms.Label
        Me.lblB2a = New System.Windows.Forms.Label
        Me.lblB2 = New System.Windows.Forms.Label
        Me.txtB2b7 = New WebControl.WebTextBox
        Me.cmbB2Units = New WebControl.WebCombo
        Me.lblB2b6 = New System.Windows.Forms.Label
        Me.cmbB2Type = New WebControl.WebCombo
        Me.lblB2b5 = New System.Windows.Forms.Label
        Me.lblB2b4 = New System.Windows.Forms.Label
        Me.txtB3b7 = New WebControl.WebTextBox
        Me.lblB2b3 = New System.Windows.Forms.Label
        Me.txtB3b6 = New WebControl.WebTextBox
        Me.lblB2b2 = New System.Windows.Forms.Label
        Me.txtB3b5 = New WebControl.WebTextBox
        Me.txtB3b4a = New WebControl.WebTextBox
        Me.lblB2b1 = New System.Windows.Forms.Label
        Me.lblB2a1 = New System.Windows.Forms.Label
        Me.lblB2c = New System.Windows.Forms.Label
        Me.lblB2b7 = New System.Windows.Forms.Label
        Me.lblB2b8b = New System.Windows.Forms.Label
        Me.gbB3 = New System.Windows.Forms.GroupBox
        Me.RadioButtonB3No = New WebControl.WebRadioButton
        Me.radioButtonB3Yes = New WebControl.WebRadioButton
        Me.lblB32b = New System.Windows.Forms.Label
        Me.lblB32a = New System.Windows.Forms.Label
        Me.lblB31b = New System.Windows.Forms.Label
        Me.txtB32b7 = New WebControl.WebTextBox
        Me.cmbB32Units = New WebControl.WebCombo
        Me.lblB32b6 = New System.Windows.Forms.Label
        Me.cmbB33Type = New WebControl.WebCombo
        Me.cmbB32Type = New WebControl.WebCombo
        Me.lblB32b1 = New System.Windows.Forms.Label
        Me.lblB32b5 = New System.Windows.Forms.Label
        Me.txtB33b7 = New WebControl.WebTextBox
        Me.lblB33b6 = New System.Windows.Forms.Label
        Me.txtB33b5 = New WebControl.WebTextBox
        Me.lblB3b3 = New System.Windows.Forms.Label
        Me.txtB31b5 = New WebControl.WebTextBox
        Me.txtB33b4a = New WebControl.WebTextBox
        Me.lblB31b3 = New System.Windows.Forms.Label
        Me.lblB31b1 = New System.Windows.Forms.Label
        Me.lblB32b3 = New System.Windows.Forms.Label
        Me.lblB3 = New System.Windows.Forms.Label
        Me.lblB31b6 = New System.Windows.Forms.Label
        Me.gbB34 = New System.Windows.Forms.GroupBox
        Me.RadioButtonB34No = New WebControl.WebRadioButton
        Me.radioButtonB34Yes = New WebControl.WebRadioButton
        Me.lblB34 = New System.Windows.Forms.Label
        Me.lblB31a = New System.Windows.Forms.Label
        Me.txtB31b7 = New WebControl.WebTextBox
        Me.txtB31b4a = New WebControl.WebTextBox
        Me.lblB34b1 = New System.Windows.Forms.Label
        Me.lblB34b2 = New System.Windows.Forms.Label
        Me.lblB34b3 = New System.Windows.Forms.Label
        Me.lblB34b4 = New System.Windows.Forms.Label
        Me.lblB34b5 = New System.Windows.Forms.Label
        Me.lblB34b6 = New System.Windows.Forms.Label
        Me.lblB34b7 = New System.Windows.Forms.Label
        Me.gbB4 = New System.Windows.Forms.GroupBox
        Me.RadioButtonB4No = New WebControl.WebRadioButton
        Me.radioButtonB4Yes = New WebControl.WebRadioButton
        Me.txtB4b3 = New WebControl.WebTextBox
        Me.lblB4b2 = New System.Windows.Forms.Label
        Me.lblB4b1 = New System.Windows.Forms.Label
        Me.lblB4a = New System.Windows.Forms.Label
        Me.lblB4 = New System.Windows.Forms.Label
        Me.lblB4c = New System.Windows.Forms.Label
        Me.gbB.SuspendLayout()
        Me.gbB2.SuspendLayout()
        Me.gbB3.SuspendLayout()
        Me.gbB34.SuspendLayout()
        Me.gbB4.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbB
        '
        Me.gbB.Controls.Add(Me.lblB1)
        Me.gbB.Controls.Add(Me.txtB16)
        Me.gbB.Controls.Add(Me.cmbB1Type)
        Me.gbB.Controls.Add(Me.lblB1Type)
        Me.gbB.Controls.Add(Me.cmbB5Units)
        Me.gbB.Controls.Add(Me.lblB1b6)
        Me.gbB.Controls.Add(Me.lblB1b5)
        Me.gbB.Controls.Add(Me.txtB15)
        Me.gbB.Controls.Add(Me.lblB1b4)
        Me.gbB.Controls.Add(Me.txtB14)
        Me.gbB.Controls.Add(Me.lblB1b3)
        Me.gbB.Controls.Add(Me.txtB13)
        Me.gbB.Controls.Add(Me.txtB12a)
        Me.gbB.Controls.Add(Me.lblB1b2)
        Me.gbB.Controls.Add(Me.lblB1b1)
        Me.gbB.Controls.Add(Me.lblB1a)
        Me.gbB.Controls.Add(Me.lblB1c)
        Me.gbB.Controls.Add(Me.lblB1d)
        Me.gbB.Controls.Add(Me.gbB2)
        Me.gbB.Controls.Add(Me.lblB2b)
        Me.gbB.Controls.Add(Me.lblB2a)
        Me.gbB.Controls.Add(Me.lblB2)
        Me.gbB.Controls.Add(Me.txtB2b7)
        Me.gbB.Controls.Add(Me.cmbB2Units)
        Me.gbB.Controls.Add(Me.lblB2b6)
        Me.gbB.Controls.Add(Me.cmbB2Type)
        Me.gbB.Controls.Add(Me.lblB2b5)
        Me.gbB.Controls.Add(Me.lblB2b4)
        Me.gbB.Controls.Add(Me.txtB3b7)
        Me.gbB.Controls.Add(Me.lblB2b3)
        Me.gbB.Controls.Add(Me.txtB3b6)
        Me.gbB.Controls.Add(Me.lblB2b2)
        Me.gbB.Controls.Add(Me.txtB3b5)
        Me.gbB.Controls.Add(Me.txtB3b4a)
        Me.gbB.Controls.Add(Me.lblB2b1)
        Me.gbB.Controls.Add(Me.lblB2a1)
        Me.gbB.Controls.Add(Me.lblB2c)
        Me.gbB.Controls.Add(Me.lblB2b7)
        Me.gbB.Controls.Add(Me.lblB2b8b)
        Me.gbB.Controls.Add(Me.gbB3)
        Me.gbB.Controls.Add(Me.lblB32b)
        Me.gbB.Controls.Add(Me.lblB32a)
        Me.gbB.Controls.Add(Me.lblB31b)
        Me.gbB.Controls.Add(Me.txtB32b7)
        Me.gbB.Controls.Add(Me.cmbB32Units)
        Me.gbB.Controls.Add(Me.lblB32b6)
        Me.gbB.Controls.Add(Me.cmbB33Type)
        Me.gbB.Controls.Add(Me.cmbB32Type)
        Me.gbB.Controls.Add(Me.lblB32b1)
        Me.gbB.Controls.Add(Me.lblB32b5)
        Me.gbB.Controls.Add(Me.txtB33b7)
        Me.gbB.Controls.Add(Me.lblB33b6)
        Me.gbB.Controls.Add(Me.txtB33b5)
        Me.gbB.Controls.Add(Me.lblB3b3)
        Me.gbB.Controls.Add(Me.txtB31b5)
        Me.gbB.Controls.Add(Me.txtB33b4a)
        Me.gbB.Controls.Add(Me.lblB31b3)
        Me.gbB.Controls.Add(Me.lblB31b1)
        Me.gbB.Controls.Add(Me.lblB32b3)
        Me.gbB.Controls.Add(Me.lblB3)
        Me.gbB.Controls.Add(Me.lblB31b6)
        Me.gbB.Controls.Add(Me.gbB34)
        Me.gbB.Controls.Add(Me.lblB34)
        Me.gbB.Controls.Add(Me.lblB31a)
        Me.gbB.Controls.Add(Me.txtB31b7)
        Me.gbB.Controls.Add(Me.txtB31b4a)
        Me.gbB.Controls.Add(Me.lblB34b1)
        Me.gbB.Controls.Add(Me.lblB34b2)
        Me.gbB.Controls.Add(Me.lblB34b3)
        Me.gbB.Controls.Add(Me.lblB34b4)
        Me.gbB.Controls.Add(Me.lblB34b5)
        Me.gbB.Controls.Add(Me.lblB34b6)
        Me.gbB.Controls.Add(Me.lblB34b7)
        Me.gbB.Controls.Add(Me.gbB4)
        Me.gbB.Controls.Add(Me.txtB4b3)
        Me.gbB.Controls.Add(Me.lblB4b2)
        Me.gbB.Controls.Add(Me.lblB4b1)
        Me.gbB.Controls.Add(Me.lblB4a)
        Me.gbB.Controls.Add(Me.lblB4)
        Me.gbB.Controls.Add(Me.lblB4c)
        Me.gbB.Location = New System.Drawing.Point(7, 2)
        Me.gbB.Name = "gbB"
        Me.gbB.Size = New System.Drawing.Size(636, 41)
        Me.gbB.TabIndex = 3
        Me.gbB.TabStop = False
        '
        'lblB1
        '
        Me.lblB1.AutoSize = True
        Me.lblB1.Font = New System.Drawing.Font("Tahoma", 9.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB1.Location = New System.Drawing.Point(20, 3)
        Me.lblB1.Name = "lblB1"
        Me.lblB1.Size = New System.Drawing.Size(41, 15)
        Me.lblB1.TabIndex = 5
        Me.lblB1.Tag = "59"
        Me.lblB1.Text = "Part B"
        '
        'txtB16
        '
        Me.txtB16.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.OFF
        Me.txtB16.BackColor = System.Drawing.Color.White
        Me.txtB16.Backcolor1 = System.Drawing.Color.White
        Me.txtB16.ConnectToListView = False
        Me.txtB16.CustomInputTypeString = Nothing
        Me.txtB16.EnterColor = System.Drawing.Color.White
        Me.txtB16.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtB16.EnterForeColor = System.Drawing.Color.Black
        Me.txtB16.ForeColor = System.Drawing.Color.Black
        Me.txtB16.HelpString = ""
        Me.txtB16.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NORMAL
        Me.txtB16.IsValidated = False
        Me.txtB16.LeaveColor = System.Drawing.Color.White
        Me.txtB16.LeaveFocusColor = System.Drawing.Color.White
        Me.txtB16.LeaveForeColor = System.Drawing.Color.Black
        Me.txtB16.ListView = Nothing
        Me.txtB16.Location = New System.Drawing.Point(430, 1216)
        Me.txtB16.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtB16.MandatoryField = False
        Me.txtB16.Max = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB16.Min = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB16.Name = "txtB16"
        Me.txtB16.OnEnterBackMoveFocus = False
        Me.txtB16.OnLeftRightMoveFocus = False
        Me.txtB16.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txtB16.RegularExpression = Nothing
        Me.txtB16.RegularExpressionErrorMessage = Nothing
        Me.txtB16.SearchColumnIndex = 0
        Me.txtB16.ShowHelp = False
        Me.txtB16.ShowMessage = False
        Me.txtB16.Size = New System.Drawing.Size(150, 20)
        Me.txtB16.TabIndex = 53
        '
        'cmbB1Type
        '
        Me.cmbB1Type.BackColor = System.Drawing.Color.White
        cBalloonToolTip1.BackColor = CType(16777215, Long)
        cBalloonToolTip1.Centered = False
        cBalloonToolTip1.DelayTime = 100
        cBalloonToolTip1.ForeColor = CType(0, Long)
        cBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.None
        cBalloonToolTip1.PopupOnDemand = False
        cBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.ModernStyle
        cBalloonToolTip1.TipFont = Nothing
        cBalloonToolTip1.TipText = Nothing
        cBalloonToolTip1.Title = Nothing
        cBalloonToolTip1.VisibleTime = 5000
        Me.cmbB1Type.BaloonToolTip = cBalloonToolTip1
        Me.cmbB1Type.EnterColor = System.Drawing.Color.Lavender
        Me.cmbB1Type.EnterForeColor = System.Drawing.Color.Black
        Me.cmbB1Type.ForeColor = System.Drawing.Color.Black
        Me.cmbB1Type.FormattingEnabled = False
        Me.cmbB1Type.LeaveColor = System.Drawing.Color.White
        Me.cmbB1Type.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbB1Type.Location = New System.Drawing.Point(430, 1191)
        Me.cmbB1Type.Name = "cmbB1Type"
        Me.cmbB1Type.Size = New System.Drawing.Size(150, 20)
        Me.cmbB1Type.TabIndex = 52
        '
        'lblB1Type
        '
        Me.lblB1Type.AutoSize = True
        Me.lblB1Type.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB1Type.Location = New System.Drawing.Point(22, 1191)
        Me.lblB1Type.Name = "lblB1Type"
        Me.lblB1Type.Size = New System.Drawing.Size(37, 13)
        Me.lblB1Type.TabIndex = 51
        Me.lblB1Type.Tag = "59"
        Me.lblB1Type.Text = "Type"
        '
        'cmbB5Units
        '
        Me.cmbB5Units.BackColor = System.Drawing.Color.White
        cBalloonToolTip2.BackColor = CType(16777215, Long)
        cBalloonToolTip2.Centered = False
        cBalloonToolTip2.DelayTime = 100
        cBalloonToolTip2.ForeColor = CType(0, Long)
        cBalloonToolTip2.Icon = WebControl.CBalloonToolTip.ttIconType.None
        cBalloonToolTip2.PopupOnDemand = False
        cBalloonToolTip2.Style = WebControl.CBalloonToolTip.ttStyleEnum.ModernStyle
        cBalloonToolTip2.TipFont = Nothing
        cBalloonToolTip2.TipText = Nothing
        cBalloonToolTip2.Title = Nothing
        cBalloonToolTip2.VisibleTime = 5000
        Me.cmbB5Units.BaloonToolTip = cBalloonToolTip2
        Me.cmbB5Units.EnterColor = System.Drawing.Color.Lavender
        Me.cmbB5Units.EnterForeColor = System.Drawing.Color.Black
        Me.cmbB5Units.ForeColor = System.Drawing.Color.Black
        Me.cmbB5Units.FormattingEnabled = False
        Me.cmbB5Units.LeaveColor = System.Drawing.Color.White
        Me.cmbB5Units.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbB5Units.Location = New System.Drawing.Point(430, 867)
        Me.cmbB5Units.Name = "cmbB5Units"
        Me.cmbB5Units.Size = New System.Drawing.Size(150, 20)
        Me.cmbB5Units.TabIndex = 30
        '
        'lblB1b6
        '
        Me.lblB1b6.AutoSize = True
        Me.lblB1b6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB1b6.Location = New System.Drawing.Point(98, 1216)
        Me.lblB1b6.Name = "lblB1b6"
        Me.lblB1b6.Size = New System.Drawing.Size(200, 15)
        Me.lblB1b6.TabIndex = 50
        Me.lblB1b6.Tag = "59"
        Me.lblB1b6.Text = "Book value"
        '
        'lblB1b5
        '
        Me.lblB1b5.AutoSize = True
        Me.lblB1b5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB1b5.Location = New System.Drawing.Point(125, 867)
        Me.lblB1b5.Name = "lblB1b5"
        Me.lblB1b5.Size = New System.Drawing.Size(92, 15)
        Me.lblB1b5.TabIndex = 49
        Me.lblB1b5.Tag = "59"
        Me.lblB1b5.Text = "Units held"
        '
        'txtB15
        '
        Me.txtB15.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.OFF
        Me.txtB15.BackColor = System.Drawing.Color.White
        Me.txtB15.Backcolor1 = System.Drawing.Color.White
        Me.txtB15.ConnectToListView = False
        Me.txtB15.CustomInputTypeString = Nothing
        Me.txtB15.EnterColor = System.Drawing.Color.White
        Me.txtB15.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtB15.EnterForeColor = System.Drawing.Color.Black
        Me.txtB15.ForeColor = System.Drawing.Color.Black
        Me.txtB15.HelpString = ""
        Me.txtB15.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NORMAL
        Me.txtB15.IsValidated = False
        Me.txtB15.LeaveColor = System.Drawing.Color.White
        Me.txtB15.LeaveFocusColor = System.Drawing.Color.White
        Me.txtB15.LeaveForeColor = System.Drawing.Color.Black
        Me.txtB15.ListView = Nothing
        Me.txtB15.Location = New System.Drawing.Point(430, 1240)
        Me.txtB15.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtB15.MandatoryField = False
        Me.txtB15.Max = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB15.Min = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB15.Name = "txtB15"
        Me.txtB15.OnEnterBackMoveFocus = False
        Me.txtB15.OnLeftRightMoveFocus = False
        Me.txtB15.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txtB15.RegularExpression = Nothing
        Me.txtB15.RegularExpressionErrorMessage = Nothing
        Me.txtB15.SearchColumnIndex = 0
        Me.txtB15.ShowHelp = False
        Me.txtB15.ShowMessage = False
        Me.txtB15.Size = New System.Drawing.Size(150, 20)
        Me.txtB15.TabIndex = 48
        '
        'lblB1b4
        '
        Me.lblB1b4.AutoSize = True
        Me.lblB1b4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB1b4.Location = New System.Drawing.Point(98, 1240)
        Me.lblB1b4.Name = "lblB1b4"
        Me.lblB1b4.Size = New System.Drawing.Size(200, 15)
        Me.lblB1b4.TabIndex = 47
        Me.lblB1b4.Tag = "59"
        Me.lblB1b4.Text = "Book value of remaining interests"
        '
        'txtB14
        '
        Me.txtB14.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.OFF
        Me.txtB14.BackColor = System.Drawing.Color.White
        Me.txtB14.Backcolor1 = System.Drawing.Color.White
        Me.txtB14.ConnectToListView = False
        Me.txtB14.CustomInputTypeString = Nothing
        Me.txtB14.EnterColor = System.Drawing.Color.White
        Me.txtB14.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtB14.EnterForeColor = System.Drawing.Color.Black
        Me.txtB14.ForeColor = System.Drawing.Color.Black
        Me.txtB14.HelpString = ""
        Me.txtB14.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NORMAL
        Me.txtB14.IsValidated = False
        Me.txtB14.LeaveColor = System.Drawing.Color.White
        Me.txtB14.LeaveFocusColor = System.Drawing.Color.White
        Me.txtB14.LeaveForeColor = System.Drawing.Color.Black
        Me.txtB14.ListView = Nothing
        Me.txtB14.Location = New System.Drawing.Point(430, 1265)
        Me.txtB14.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtB14.MandatoryField = False
        Me.txtB14.Max = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB14.Min = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB14.Name = "txtB14"
        Me.txtB14.OnEnterBackMoveFocus = False
        Me.txtB14.OnLeftRightMoveFocus = False
        Me.txtB14.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txtB14.RegularExpression = Nothing
        Me.txtB14.RegularExpressionErrorMessage = Nothing
        Me.txtB14.SearchColumnIndex = 0
        Me.txtB14.ShowHelp = False
        Me.txtB14.ShowMessage = False
        Me.txtB14.Size = New System.Drawing.Size(150, 20)
        Me.txtB14.TabIndex = 46
        '
        'lblB1b3
        '
        Me.lblB1b3.AutoSize = True
        Me.lblB1b3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB1b3.Location = New System.Drawing.Point(98, 1265)
        Me.lblB1b3.Name = "lblB1b3"
        Me.lblB1b3.Size = New System.Drawing.Size(200, 15)
        Me.lblB1b3.TabIndex = 45
        Me.lblB1b3.Tag = "59"
        Me.lblB1b3.Text = "Impairments"
        '
        'txtB13
        '
        Me.txtB13.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.OFF
        Me.txtB13.BackColor = System.Drawing.Color.White
        Me.txtB13.Backcolor1 = System.Drawing.Color.White
        Me.txtB13.ConnectToListView = False
        Me.txtB13.CustomInputTypeString = Nothing
        Me.txtB13.EnterColor = System.Drawing.Color.White
        Me.txtB13.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtB13.EnterForeColor = System.Drawing.Color.Black
        Me.txtB13.ForeColor = System.Drawing.Color.Black
        Me.txtB13.HelpString = ""
        Me.txtB13.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NORMAL
        Me.txtB13.IsValidated = False
        Me.txtB13.LeaveColor = System.Drawing.Color.White
        Me.txtB13.LeaveFocusColor = System.Drawing.Color.White
        Me.txtB13.LeaveForeColor = System.Drawing.Color.Black
        Me.txtB13.ListView = Nothing
        Me.txtB13.Location = New System.Drawing.Point(430, 1289)
        Me.txtB13.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtB13.MandatoryField = False
        Me.txtB13.Max = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB13.Min = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB13.Name = "txtB13"
        Me.txtB13.OnEnterBackMoveFocus = False
        Me.txtB13.OnLeftRightMoveFocus = False
        Me.txtB13.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txtB13.RegularExpression = Nothing
        Me.txtB13.RegularExpressionErrorMessage = Nothing
        Me.txtB13.SearchColumnIndex = 0
        Me.txtB13.ShowHelp = False
        Me.txtB13.ShowMessage = False
        Me.txtB13.Size = New System.Drawing.Size(150, 20)
        Me.txtB13.TabIndex = 44
        '
        'txtB12a
        '
        Me.txtB12a.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.OFF
        Me.txtB12a.BackColor = System.Drawing.Color.White
        Me.txtB12a.Backcolor1 = System.Drawing.Color.White
        Me.txtB12a.ConnectToListView = False
        Me.txtB12a.CustomInputTypeString = Nothing
        Me.txtB12a.EnterColor = System.Drawing.Color.White
        Me.txtB12a.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtB12a.EnterForeColor = System.Drawing.Color.Black
        Me.txtB12a.ForeColor = System.Drawing.Color.Black
        Me.txtB12a.HelpString = ""
        Me.txtB12a.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NORMAL
        Me.txtB12a.IsValidated = False
        Me.txtB12a.LeaveColor = System.Drawing.Color.White
        Me.txtB12a.LeaveFocusColor = System.Drawing.Color.White
        Me.txtB12a.LeaveForeColor = System.Drawing.Color.Black
        Me.txtB12a.ListView = Nothing
        Me.txtB12a.Location = New System.Drawing.Point(430, 1313)
        Me.txtB12a.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtB12a.MandatoryField = False
        Me.txtB12a.Max = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB12a.Min = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB12a.Name = "txtB12a"
        Me.txtB12a.OnEnterBackMoveFocus = False
        Me.txtB12a.OnLeftRightMoveFocus = False
        Me.txtB12a.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txtB12a.RegularExpression = Nothing
        Me.txtB12a.RegularExpressionErrorMessage = Nothing
        Me.txtB12a.SearchColumnIndex = 0
        Me.txtB12a.ShowHelp = False
        Me.txtB12a.ShowMessage = False
        Me.txtB12a.Size = New System.Drawing.Size(150, 20)
        Me.txtB12a.TabIndex = 42
        '
        'lblB1b2
        '
        Me.lblB1b2.AutoSize = True
        Me.lblB1b2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB1b2.Location = New System.Drawing.Point(98, 1289)
        Me.lblB1b2.Name = "lblB1b2"
        Me.lblB1b2.Size = New System.Drawing.Size(200, 15)
        Me.lblB1b2.TabIndex = 43
        Me.lblB1b2.Tag = ""
        Me.lblB1b2.Text = "Disposal proceeds received"
        '
        'lblB1b1
        '
        Me.lblB1b1.AutoSize = True
        Me.lblB1b1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB1b1.Location = New System.Drawing.Point(98, 1313)
        Me.lblB1b1.Name = "lblB1b1"
        Me.lblB1b1.Size = New System.Drawing.Size(293, 15)
        Me.lblB1b1.TabIndex = 41
        Me.lblB1b1.Text = "Net loans to (and  limited partnership share) "
        '
        'lblB1a
        '
        Me.lblB1a.AutoSize = True
        Me.lblB1a.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB1a.Location = New System.Drawing.Point(98, 1338)
        Me.lblB1a.Name = "lblB1a"
        Me.lblB1a.Size = New System.Drawing.Size(331, 15)
        Me.lblB1a.TabIndex = 40
        Me.lblB1a.Tag = "59"
        Me.lblB1a.Text = "Facilities granted where credit was actually drawn down"
        '
        'lblB1c
        '
        Me.lblB1c.AutoSize = True
        Me.lblB1c.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB1c.Location = New System.Drawing.Point(6, 1337)
        Me.lblB1c.Name = "lblB1c"
        Me.lblB1c.Size = New System.Drawing.Size(331, 15)
        Me.lblB1c.TabIndex = 39
        Me.lblB1c.Text = "Under other financing arrangements"
        '
        'lblB1d
        '
        Me.lblB1d.AutoSize = True
        Me.lblB1d.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB1d.Location = New System.Drawing.Point(7, 1362)
        Me.lblB1d.Name = "lblB1d"
        Me.lblB1d.Size = New System.Drawing.Size(331, 15)
        Me.lblB1d.TabIndex = 38
        Me.lblB1d.Tag = ""
        Me.lblB1d.Text = "Shares in listed companies"
        '
        'gbB2
        '
        Me.gbB2.Controls.Add(Me.RadioButtonB2No)
        Me.gbB2.Controls.Add(Me.radioButtonB2Yes)
        Me.gbB2.Location = New System.Drawing.Point(430, 43)
        Me.gbB2.Name = "gbB2"
        Me.gbB2.Size = New System.Drawing.Size(150, 30)
        Me.gbB2.TabIndex = 88
        Me.gbB2.TabStop = False
        '
        'RadioButtonB2No
        '
        Me.RadioButtonB2No.AutoSize = True
        Me.RadioButtonB2No.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonB2No.Location = New System.Drawing.Point(77, 12)
        Me.RadioButtonB2No.Name = "RadioButtonB2No"
        Me.RadioButtonB2No.Size = New System.Drawing.Size(40, 17)
        Me.RadioButtonB2No.TabIndex = 5
        Me.RadioButtonB2No.TabStop = True
        Me.RadioButtonB2No.Tag = ""
        Me.RadioButtonB2No.Text = "No"
        Me.RadioButtonB2No.UseVisualStyleBackColor = True
        '
        'radioButtonB2Yes
        '
        Me.radioButtonB2Yes.AutoSize = True
        Me.radioButtonB2Yes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonB2Yes.Location = New System.Drawing.Point(19, 12)
        Me.radioButtonB2Yes.Name = "radioButtonB2Yes"
        Me.radioButtonB2Yes.Size = New System.Drawing.Size(43, 17)
        Me.radioButtonB2Yes.TabIndex = 4
        Me.radioButtonB2Yes.TabStop = True
        Me.radioButtonB2Yes.Tag = ""
        Me.radioButtonB2Yes.Text = "Yes"
        Me.radioButtonB2Yes.UseVisualStyleBackColor = True
        '
        'lblB2b
        '
        Me.lblB2b.AutoSize = True
        Me.lblB2b.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB2b.Location = New System.Drawing.Point(98, 645)
        Me.lblB2b.Name = "lblB2b"
        Me.lblB2b.Size = New System.Drawing.Size(200, 15)
        Me.lblB2b.TabIndex = 87
        Me.lblB2b.Tag = "59"
        Me.lblB2b.Text = "Book value"
        '
        'lblB2a
        '
        Me.lblB2a.AutoSize = True
        Me.lblB2a.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB2a.Location = New System.Drawing.Point(125, 819)
        Me.lblB2a.Name = "lblB2a"
        Me.lblB2a.Size = New System.Drawing.Size(92, 15)
        Me.lblB2a.TabIndex = 86
        Me.lblB2a.Text = "Units held"
        '
        'lblB2
        '
        Me.lblB2.AutoSize = True
        Me.lblB2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB2.Location = New System.Drawing.Point(22, 99)
        Me.lblB2.Name = "lblB2"
        Me.lblB2.Size = New System.Drawing.Size(320, 13)
        Me.lblB2.TabIndex = 85
        Me.lblB2.Tag = "59"
        Me.lblB2.Text = "Interests held in SMSFs or self-managed superannuation plans"
        '
        'txtB2b7
        '
        Me.txtB2b7.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.OFF
        Me.txtB2b7.BackColor = System.Drawing.Color.White
        Me.txtB2b7.Backcolor1 = System.Drawing.Color.White
        Me.txtB2b7.ConnectToListView = False
        Me.txtB2b7.CustomInputTypeString = Nothing
        Me.txtB2b7.EnterColor = System.Drawing.Color.White
        Me.txtB2b7.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtB2b7.EnterForeColor = System.Drawing.Color.Black
        Me.txtB2b7.ForeColor = System.Drawing.Color.Black
        Me.txtB2b7.HelpString = ""
        Me.txtB2b7.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NORMAL
        Me.txtB2b7.IsValidated = False
        Me.txtB2b7.LeaveColor = System.Drawing.Color.White
        Me.txtB2b7.LeaveFocusColor = System.Drawing.Color.White
        Me.txtB2b7.LeaveForeColor = System.Drawing.Color.Black
        Me.txtB2b7.ListView = Nothing
        Me.txtB2b7.Location = New System.Drawing.Point(430, 644)
        Me.txtB2b7.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtB2b7.MandatoryField = False
        Me.txtB2b7.Max = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB2b7.Min = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB2b7.Name = "txtB2b7"
        Me.txtB2b7.OnEnterBackMoveFocus = False
        Me.txtB2b7.OnLeftRightMoveFocus = False
        Me.txtB2b7.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txtB2b7.RegularExpression = Nothing
        Me.txtB2b7.RegularExpressionErrorMessage = Nothing
        Me.txtB2b7.SearchColumnIndex = 0
        Me.txtB2b7.ShowHelp = False
        Me.txtB2b7.ShowMessage = False
        Me.txtB2b7.Size = New System.Drawing.Size(150, 20)
        Me.txtB2b7.TabIndex = 84
        '
        'cmbB2Units
        '
        Me.cmbB2Units.BackColor = System.Drawing.Color.White
        cBalloonToolTip3.BackColor = CType(16777215, Long)
        cBalloonToolTip3.Centered = False
        cBalloonToolTip3.DelayTime = 100
        cBalloonToolTip3.ForeColor = CType(0, Long)
        cBalloonToolTip3.Icon = WebControl.CBalloonToolTip.ttIconType.None
        cBalloonToolTip3.PopupOnDemand = False
        cBalloonToolTip3.Style = WebControl.CBalloonToolTip.ttStyleEnum.ModernStyle
        cBalloonToolTip3.TipFont = Nothing
        cBalloonToolTip3.TipText = Nothing
        cBalloonToolTip3.Title = Nothing
        cBalloonToolTip3.VisibleTime = 5000
        Me.cmbB2Units.BaloonToolTip = cBalloonToolTip3
        Me.cmbB2Units.EnterColor = System.Drawing.Color.Lavender
        Me.cmbB2Units.EnterForeColor = System.Drawing.Color.Black
        Me.cmbB2Units.ForeColor = System.Drawing.Color.Black
        Me.cmbB2Units.FormattingEnabled = False
        Me.cmbB2Units.LeaveColor = System.Drawing.Color.White
        Me.cmbB2Units.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbB2Units.Location = New System.Drawing.Point(430, 818)
        Me.cmbB2Units.Name = "cmbB2Units"
        Me.cmbB2Units.Size = New System.Drawing.Size(150, 20)
        Me.cmbB2Units.TabIndex = 83
        '
        'lblB2b6
        '
        Me.lblB2b6.AutoSize = True
        Me.lblB2b6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB2b6.Location = New System.Drawing.Point(22, 721)
        Me.lblB2b6.Name = "lblB2b6"
        Me.lblB2b6.Size = New System.Drawing.Size(37, 13)
        Me.lblB2b6.TabIndex = 82
        Me.lblB2b6.Tag = "59"
        Me.lblB2b6.Text = "Type"
        '
        'cmbB2Type
        '
        Me.cmbB2Type.BackColor = System.Drawing.Color.White
        cBalloonToolTip4.BackColor = CType(16777215, Long)
        cBalloonToolTip4.Centered = False
        cBalloonToolTip4.DelayTime = 100
        cBalloonToolTip4.ForeColor = CType(0, Long)
        cBalloonToolTip4.Icon = WebControl.CBalloonToolTip.ttIconType.None
        cBalloonToolTip4.PopupOnDemand = False
        cBalloonToolTip4.Style = WebControl.CBalloonToolTip.ttStyleEnum.ModernStyle
        cBalloonToolTip4.TipFont = Nothing
        cBalloonToolTip4.TipText = Nothing
        cBalloonToolTip4.Title = Nothing
        cBalloonToolTip4.VisibleTime = 5000
        Me.cmbB2Type.BaloonToolTip = cBalloonToolTip4
        Me.cmbB2Type.EnterColor = System.Drawing.Color.Lavender
        Me.cmbB2Type.EnterForeColor = System.Drawing.Color.Black
        Me.cmbB2Type.ForeColor = System.Drawing.Color.Black
        Me.cmbB2Type.FormattingEnabled = False
        Me.cmbB2Type.LeaveColor = System.Drawing.Color.White
        Me.cmbB2Type.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbB2Type.Location = New System.Drawing.Point(430, 721)
        Me.cmbB2Type.Name = "cmbB2Type"
        Me.cmbB2Type.Size = New System.Drawing.Size(150, 20)
        Me.cmbB2Type.TabIndex = 81
        '
        'lblB2b5
        '
        Me.lblB2b5.AutoSize = True
        Me.lblB2b5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB2b5.Location = New System.Drawing.Point(22, 670)
        Me.lblB2b5.Name = "lblB2b5"
        Me.lblB2b5.Size = New System.Drawing.Size(200, 15)
        Me.lblB2b5.TabIndex = 80
        Me.lblB2b5.Tag = "59"
        Me.lblB2b5.Text = "Tax file number"
        '
        'lblB2b4
        '
        Me.lblB2b4.AutoSize = True
        Me.lblB2b4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB2b4.Location = New System.Drawing.Point(22, 695)
        Me.lblB2b4.Name = "lblB2b4"
        Me.lblB2b4.Size = New System.Drawing.Size(200, 15)
        Me.lblB2b4.TabIndex = 79
        Me.lblB2b4.Tag = "59"
        Me.lblB2b4.Text = "ACN/ARSN"
        '
        'txtB3b7
        '
        Me.txtB3b7.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.OFF
        Me.txtB3b7.BackColor = System.Drawing.Color.White
        Me.txtB3b7.Backcolor1 = System.Drawing.Color.White
        Me.txtB3b7.ConnectToListView = False
        Me.txtB3b7.CustomInputTypeString = Nothing
        Me.txtB3b7.EnterColor = System.Drawing.Color.White
        Me.txtB3b7.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtB3b7.EnterForeColor = System.Drawing.Color.Black
        Me.txtB3b7.ForeColor = System.Drawing.Color.Black
        Me.txtB3b7.HelpString = ""
        Me.txtB3b7.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NORMAL
        Me.txtB3b7.IsValidated = False
        Me.txtB3b7.LeaveColor = System.Drawing.Color.White
        Me.txtB3b7.LeaveFocusColor = System.Drawing.Color.White
        Me.txtB3b7.LeaveForeColor = System.Drawing.Color.Black
        Me.txtB3b7.ListView = Nothing
        Me.txtB3b7.Location = New System.Drawing.Point(430, 1037)
        Me.txtB3b7.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtB3b7.MandatoryField = False
        Me.txtB3b7.Max = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB3b7.Min = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB3b7.Name = "txtB3b7"
        Me.txtB3b7.OnEnterBackMoveFocus = False
        Me.txtB3b7.OnLeftRightMoveFocus = False
        Me.txtB3b7.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txtB3b7.RegularExpression = Nothing
        Me.txtB3b7.RegularExpressionErrorMessage = Nothing
        Me.txtB3b7.SearchColumnIndex = 0
        Me.txtB3b7.ShowHelp = False
        Me.txtB3b7.ShowMessage = False
        Me.txtB3b7.Size = New System.Drawing.Size(150, 20)
        Me.txtB3b7.TabIndex = 75
        '
        'lblB2b3
        '
        Me.lblB2b3.AutoSize = True
        Me.lblB2b3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB2b3.Location = New System.Drawing.Point(98, 1037)
        Me.lblB2b3.Name = "lblB2b3"
        Me.lblB2b3.Size = New System.Drawing.Size(200, 15)
        Me.lblB2b3.TabIndex = 74
        Me.lblB2b3.Tag = "59"
        Me.lblB2b3.Text = "Book value of remaining interests"
        '
        'txtB3b6
        '
        Me.txtB3b6.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.OFF
        Me.txtB3b6.BackColor = System.Drawing.Color.White
        Me.txtB3b6.Backcolor1 = System.Drawing.Color.White
        Me.txtB3b6.ConnectToListView = False
        Me.txtB3b6.CustomInputTypeString = Nothing
        Me.txtB3b6.EnterColor = System.Drawing.Color.White
        Me.txtB3b6.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtB3b6.EnterForeColor = System.Drawing.Color.Black
        Me.txtB3b6.ForeColor = System.Drawing.Color.Black
        Me.txtB3b6.HelpString = ""
        Me.txtB3b6.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NORMAL
        Me.txtB3b6.IsValidated = False
        Me.txtB3b6.LeaveColor = System.Drawing.Color.White
        Me.txtB3b6.LeaveFocusColor = System.Drawing.Color.White
        Me.txtB3b6.LeaveForeColor = System.Drawing.Color.Black
        Me.txtB3b6.ListView = Nothing
        Me.txtB3b6.Location = New System.Drawing.Point(430, 1062)
        Me.txtB3b6.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtB3b6.MandatoryField = False
        Me.txtB3b6.Max = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB3b6.Min = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB3b6.Name = "txtB3b6"
        Me.txtB3b6.OnEnterBackMoveFocus = False
        Me.txtB3b6.OnLeftRightMoveFocus = False
        Me.txtB3b6.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txtB3b6.RegularExpression = Nothing
        Me.txtB3b6.RegularExpressionErrorMessage = Nothing
        Me.txtB3b6.SearchColumnIndex = 0
        Me.txtB3b6.ShowHelp = False
        Me.txtB3b6.ShowMessage = False
        Me.txtB3b6.Size = New System.Drawing.Size(150, 20)
        Me.txtB3b6.TabIndex = 73
        '
        'lblB2b2
        '
        Me.lblB2b2.AutoSize = True
        Me.lblB2b2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB2b2.Location = New System.Drawing.Point(98, 1062)
        Me.lblB2b2.Name = "lblB2b2"
        Me.lblB2b2.Size = New System.Drawing.Size(200, 15)
        Me.lblB2b2.TabIndex = 72
        Me.lblB2b2.Tag = "59"
        Me.lblB2b2.Text = "Impairments"
        '
        'txtB3b5
        '
        Me.txtB3b5.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.OFF
        Me.txtB3b5.BackColor = System.Drawing.Color.White
        Me.txtB3b5.Backcolor1 = System.Drawing.Color.White
        Me.txtB3b5.ConnectToListView = False
        Me.txtB3b5.CustomInputTypeString = Nothing
        Me.txtB3b5.EnterColor = System.Drawing.Color.White
        Me.txtB3b5.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtB3b5.EnterForeColor = System.Drawing.Color.Black
        Me.txtB3b5.ForeColor = System.Drawing.Color.Black
        Me.txtB3b5.HelpString = ""
        Me.txtB3b5.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NORMAL
        Me.txtB3b5.IsValidated = False
        Me.txtB3b5.LeaveColor = System.Drawing.Color.White
        Me.txtB3b5.LeaveFocusColor = System.Drawing.Color.White
        Me.txtB3b5.LeaveForeColor = System.Drawing.Color.Black
        Me.txtB3b5.ListView = Nothing
        Me.txtB3b5.Location = New System.Drawing.Point(430, 1087)
        Me.txtB3b5.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtB3b5.MandatoryField = False
        Me.txtB3b5.Max = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB3b5.Min = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB3b5.Name = "txtB3b5"
        Me.txtB3b5.OnEnterBackMoveFocus = False
        Me.txtB3b5.OnLeftRightMoveFocus = False
        Me.txtB3b5.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txtB3b5.RegularExpression = Nothing
        Me.txtB3b5.RegularExpressionErrorMessage = Nothing
        Me.txtB3b5.SearchColumnIndex = 0
        Me.txtB3b5.ShowHelp = False
        Me.txtB3b5.ShowMessage = False
        Me.txtB3b5.Size = New System.Drawing.Size(150, 20)
        Me.txtB3b5.TabIndex = 71
        '
        'txtB3b4a
        '
        Me.txtB3b4a.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.OFF
        Me.txtB3b4a.BackColor = System.Drawing.Color.White
        Me.txtB3b4a.Backcolor1 = System.Drawing.Color.White
        Me.txtB3b4a.ConnectToListView = False
        Me.txtB3b4a.CustomInputTypeString = Nothing
        Me.txtB3b4a.EnterColor = System.Drawing.Color.White
        Me.txtB3b4a.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtB3b4a.EnterForeColor = System.Drawing.Color.Black
        Me.txtB3b4a.ForeColor = System.Drawing.Color.Black
        Me.txtB3b4a.HelpString = ""
        Me.txtB3b4a.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NORMAL
        Me.txtB3b4a.IsValidated = False
        Me.txtB3b4a.LeaveColor = System.Drawing.Color.White
        Me.txtB3b4a.LeaveFocusColor = System.Drawing.Color.White
        Me.txtB3b4a.LeaveForeColor = System.Drawing.Color.Black
        Me.txtB3b4a.ListView = Nothing
        Me.txtB3b4a.Location = New System.Drawing.Point(430, 1111)
        Me.txtB3b4a.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtB3b4a.MandatoryField = False
        Me.txtB3b4a.Max = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB3b4a.Min = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB3b4a.Name = "txtB3b4a"
        Me.txtB3b4a.OnEnterBackMoveFocus = False
        Me.txtB3b4a.OnLeftRightMoveFocus = False
        Me.txtB3b4a.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txtB3b4a.RegularExpression = Nothing
        Me.txtB3b4a.RegularExpressionErrorMessage = Nothing
        Me.txtB3b4a.SearchColumnIndex = 0
        Me.txtB3b4a.ShowHelp = False
        Me.txtB3b4a.ShowMessage = False
        Me.txtB3b4a.Size = New System.Drawing.Size(150, 20)
        Me.txtB3b4a.TabIndex = 69
        '
        'lblB2b1
        '
        Me.lblB2b1.AutoSize = True
        Me.lblB2b1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB2b1.Location = New System.Drawing.Point(98, 1087)
        Me.lblB2b1.Name = "lblB2b1"
        Me.lblB2b1.Size = New System.Drawing.Size(200, 15)
        Me.lblB2b1.TabIndex = 70
        Me.lblB2b1.Tag = ""
        Me.lblB2b1.Text = "Disposal proceeds received"
        '
        'lblB2a1
        '
        Me.lblB2a1.AutoSize = True
        Me.lblB2a1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB2a1.Location = New System.Drawing.Point(98, 1111)
        Me.lblB2a1.Name = "lblB2a1"
        Me.lblB2a1.Size = New System.Drawing.Size(293, 15)
        Me.lblB2a1.TabIndex = 68
        Me.lblB2a1.Text = "Net loans to (and  limited partnership share) "
        '
        'lblB2c
        '
        Me.lblB2c.AutoSize = True
        Me.lblB2c.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB2c.Location = New System.Drawing.Point(98, 1136)
        Me.lblB2c.Name = "lblB2c"
        Me.lblB2c.Size = New System.Drawing.Size(331, 15)
        Me.lblB2c.TabIndex = 66
        Me.lblB2c.Tag = "59"
        Me.lblB2c.Text = "Facilities granted where credit was actually drawn down"
        '
        'lblB2b7
        '
        Me.lblB2b7.AutoSize = True
        Me.lblB2b7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB2b7.Location = New System.Drawing.Point(6, 1160)
        Me.lblB2b7.Name = "lblB2b7"
        Me.lblB2b7.Size = New System.Drawing.Size(331, 15)
        Me.lblB2b7.TabIndex = 65
        Me.lblB2b7.Text = "Under other financing arrangements"
        '
        'lblB2b8b
        '
        Me.lblB2b8b.AutoSize = True
        Me.lblB2b8b.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB2b8b.Location = New System.Drawing.Point(7, 1181)
        Me.lblB2b8b.Name = "lblB2b8b"
        Me.lblB2b8b.Size = New System.Drawing.Size(331, 15)
        Me.lblB2b8b.TabIndex = 64
        Me.lblB2b8b.Tag = ""
        Me.lblB2b8b.Text = "Shares in listed companies"
        '
        'gbB3
        '
        Me.gbB3.Controls.Add(Me.RadioButtonB3No)
        Me.gbB3.Controls.Add(Me.radioButtonB3Yes)
        Me.gbB3.Location = New System.Drawing.Point(429, 116)
        Me.gbB3.Name = "gbB3"
        Me.gbB3.Size = New System.Drawing.Size(153, 30)
        Me.gbB3.TabIndex = 89
        Me.gbB3.TabStop = False
        '
        'RadioButtonB3No
        '
        Me.RadioButtonB3No.AutoSize = True
        Me.RadioButtonB3No.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonB3No.Location = New System.Drawing.Point(77, 12)
        Me.RadioButtonB3No.Name = "RadioButtonB3No"
        Me.RadioButtonB3No.Size = New System.Drawing.Size(40, 17)
        Me.RadioButtonB3No.TabIndex = 5
        Me.RadioButtonB3No.TabStop = True
        Me.RadioButtonB3No.Tag = ""
        Me.RadioButtonB3No.Text = "No"
        Me.RadioButtonB3No.UseVisualStyleBackColor = True
        '
        'radioButtonB3Yes
        '
        Me.radioButtonB3Yes.AutoSize = True
        Me.radioButtonB3Yes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonB3Yes.Location = New System.Drawing.Point(19, 12)
        Me.radioButtonB3Yes.Name = "radioButtonB3Yes"
        Me.radioButtonB3Yes.Size = New System.Drawing.Size(43, 17)
        Me.radioButtonB3Yes.TabIndex = 4
        Me.radioButtonB3Yes.TabStop = True
        Me.radioButtonB3Yes.Tag = ""
        Me.radioButtonB3Yes.Text = "Yes"
        Me.radioButtonB3Yes.UseVisualStyleBackColor = True
        '
        'lblB32b
        '
        Me.lblB32b.AutoSize = True
        Me.lblB32b.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB32b.Location = New System.Drawing.Point(98, 646)
        Me.lblB32b.Name = "lblB32b"
        Me.lblB32b.Size = New System.Drawing.Size(201, 15)
        Me.lblB32b.TabIndex = 102
        Me.lblB32b.Tag = "59"
        Me.lblB32b.Text = "Book value"
        '
        'lblB32a
        '
        Me.lblB32a.AutoSize = True
        Me.lblB32a.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB32a.Location = New System.Drawing.Point(125, 821)
        Me.lblB32a.Name = "lblB32a"
        Me.lblB32a.Size = New System.Drawing.Size(93, 15)
        Me.lblB32a.TabIndex = 101
        Me.lblB32a.Text = "Units held"
        '
        'lblB31b
        '
        Me.lblB31b.AutoSize = True
        Me.lblB31b.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB31b.Location = New System.Drawing.Point(98, 645)
        Me.lblB31b.Name = "lblB31b"
        Me.lblB31b.Size = New System.Drawing.Size(200, 15)
        Me.lblB31b.TabIndex = 100
        Me.lblB31b.Tag = "59"
        Me.lblB31b.Text = "Book value"
        '
        'txtB32b7
        '
        Me.txtB32b7.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.OFF
        Me.txtB32b7.BackColor = System.Drawing.Color.White
        Me.txtB32b7.Backcolor1 = System.Drawing.Color.White
        Me.txtB32b7.ConnectToListView = False
        Me.txtB32b7.CustomInputTypeString = Nothing
        Me.txtB32b7.EnterColor = System.Drawing.Color.White
        Me.txtB32b7.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtB32b7.EnterForeColor = System.Drawing.Color.Black
        Me.txtB32b7.ForeColor = System.Drawing.Color.Black
        Me.txtB32b7.HelpString = ""
        Me.txtB32b7.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NORMAL
        Me.txtB32b7.IsValidated = False
        Me.txtB32b7.LeaveColor = System.Drawing.Color.White
        Me.txtB32b7.LeaveFocusColor = System.Drawing.Color.White
        Me.txtB32b7.LeaveForeColor = System.Drawing.Color.Black
        Me.txtB32b7.ListView = Nothing
        Me.txtB32b7.Location = New System.Drawing.Point(430, 645)
        Me.txtB32b7.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtB32b7.MandatoryField = False
        Me.txtB32b7.Max = "999999999999999999999999999999999999999999999983485531985809764212749458142011001" & _
            "3317696171798736672074323640665344024065842904360878485543411687255429705144417" & _
            "274612035072002080878113026442078777344"
        Me.txtB32b7.Min = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB32b7.Name = "txtB32b7"
        Me.txtB32b7.OnEnterBackMoveFocus = False
        Me.txtB32b7.OnLeftRightMoveFocus = False
        Me.txtB32b7.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txtB32b7.RegularExpression = Nothing
        Me.txtB32b7.RegularExpressionErrorMessage = Nothing
        Me.txtB32b7.SearchColumnIndex = 0
        Me.txtB32b7.ShowHelp = False
        Me.txtB32b7.ShowMessage = False
        Me.txtB32b7.Size = New System.Drawing.Size(150, 20)
        Me.txtB32b7.TabIndex = 117
        '
        'cmbB32Units
        '
        Me.cmbB32Units.BackColor = System.Drawing.Color.White
        cBalloonToolTip5.BackColor = CType(16777215, Long)
        cBalloonToolTip5.Centered = False
        cBalloonToolTip5.DelayTime = 100
        cBalloonToolTip5.ForeColor = CType(0, Long)
        cBalloonToolTip5.Icon = WebControl.CBalloonToolTip.ttIconType.None
        cBalloonToolTip5.PopupOnDemand = False
        cBalloonToolTip5.Style = WebControl.CBalloonToolTip.ttStyleEnum.ModernStyle
        cBalloonToolTip5.TipFont = Nothing
        cBalloonToolTip5.TipText = Nothing
        cBalloonToolTip5.Title = Nothing
        cBalloonToolTip5.VisibleTime = 5000
        Me.cmbB32Units.BaloonToolTip = cBalloonToolTip5
        Me.cmbB32Units.EnterColor = System.Drawing.Color.Lavender
        Me.cmbB32Units.EnterForeColor = System.Drawing.Color.Black
        Me.cmbB32Units.ForeColor = System.Drawing.Color.Black
        Me.cmbB32Units.FormattingEnabled = False
        Me.cmbB32Units.LeaveColor = System.Drawing.Color.White
        Me.cmbB32Units.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbB32Units.Location = New System.Drawing.Point(431, 820)
        Me.cmbB32Units.Name = "cmbB32Units"
        Me.cmbB32Units.Size = New System.Drawing.Size(150, 20)
        Me.cmbB32Units.TabIndex = 116
        '
        'lblB32b6
        '
        Me.lblB32b6.AutoSize = True
        Me.lblB32b6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB32b6.Location = New System.Drawing.Point(22, 720)
        Me.lblB32b6.Name = "lblB32b6"
        Me.lblB32b6.Size = New System.Drawing.Size(38, 13)
        Me.lblB32b6.TabIndex = 115
        Me.lblB32b6.Tag = "59"
        Me.lblB32b6.Text = "Type"
        '
        'cmbB33Type
        '
        Me.cmbB33Type.BackColor = System.Drawing.Color.White
        cBalloonToolTip6.BackColor = CType(16777215, Long)
        cBalloonToolTip6.Centered = False
        cBalloonToolTip6.DelayTime = 100
        cBalloonToolTip6.ForeColor = CType(0, Long)
        cBalloonToolTip6.Icon = WebControl.CBalloonToolTip.ttIconType.None
        cBalloonToolTip6.PopupOnDemand = False
        cBalloonToolTip6.Style = WebControl.CBalloonToolTip.ttStyleEnum.ModernStyle
        cBalloonToolTip6.TipFont = Nothing
        cBalloonToolTip6.TipText = Nothing
        cBalloonToolTip6.Title = Nothing
        cBalloonToolTip6.VisibleTime = 5000
        Me.cmbB33Type.BaloonToolTip = cBalloonToolTip6
        Me.cmbB33Type.EnterColor = System.Drawing.Color.Lavender
        Me.cmbB33Type.EnterForeColor = System.Drawing.Color.Black
        Me.cmbB33Type.ForeColor = System.Drawing.Color.Black
        Me.cmbB33Type.FormattingEnabled = False
        Me.cmbB33Type.LeaveColor = System.Drawing.Color.White
        Me.cmbB33Type.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbB33Type.Location = New System.Drawing.Point(430, 923)
        Me.cmbB33Type.Name = "cmbB33Type"
        Me.cmbB33Type.Size = New System.Drawing.Size(150, 20)
        Me.cmbB33Type.TabIndex = 120
        '
        'cmbB32Type
        '
        Me.cmbB32Type.BackColor = System.Drawing.Color.White
        cBalloonToolTip7.BackColor = CType(16777215, Long)
        cBalloonToolTip7.Centered = False
        cBalloonToolTip7.DelayTime = 100
        cBalloonToolTip7.ForeColor = CType(0, Long)
        cBalloonToolTip7.Icon = WebControl.CBalloonToolTip.ttIconType.None
        cBalloonToolTip7.PopupOnDemand = False
        cBalloonToolTip7.Style = WebControl.CBalloonToolTip.ttStyleEnum.ModernStyle
        cBalloonToolTip7.TipFont = Nothing
        cBalloonToolTip7.TipText = Nothing
        cBalloonToolTip7.Title = Nothing
        cBalloonToolTip7.VisibleTime = 5000
        Me.cmbB32Type.BaloonToolTip = cBalloonToolTip7
        Me.cmbB32Type.EnterColor = System.Drawing.Color.Lavender
        Me.cmbB32Type.EnterForeColor = System.Drawing.Color.Black
        Me.cmbB32Type.ForeColor = System.Drawing.Color.Black
        Me.cmbB32Type.FormattingEnabled = False
        Me.cmbB32Type.LeaveColor = System.Drawing.Color.White
        Me.cmbB32Type.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbB32Type.Location = New System.Drawing.Point(431, 721)
        Me.cmbB32Type.Name = "cmbB32Type"
        Me.cmbB32Type.Size = New System.Drawing.Size(150, 20)
        Me.cmbB32Type.TabIndex = 119
        '
        'lblB32b1
        '
        Me.lblB32b1.AutoSize = True
        Me.lblB32b1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB32b1.Location = New System.Drawing.Point(98, 695)
        Me.lblB32b1.Name = "lblB32b1"
        Me.lblB32b1.Size = New System.Drawing.Size(201, 15)
        Me.lblB32b1.TabIndex = 103
        Me.lblB32b1.Tag = "59"
        Me.lblB32b1.Text = "Name of ITE (CLT)"
        '
        'lblB32b5
        '
        Me.lblB32b5.AutoSize = True
        Me.lblB32b5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB32b5.Location = New System.Drawing.Point(22, 695)
        Me.lblB32b5.Name = "lblB32b5"
        Me.lblB32b5.Size = New System.Drawing.Size(200, 15)
        Me.lblB32b5.TabIndex = 118
        Me.lblB32b5.Tag = "59"
        Me.lblB32b5.Text = "ACN/ARSN"
        '
        'txtB33b7
        '
        Me.txtB33b7.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.OFF
        Me.txtB33b7.BackColor = System.Drawing.Color.White
        Me.txtB33b7.Backcolor1 = System.Drawing.Color.White
        Me.txtB33b7.ConnectToListView = False
        Me.txtB33b7.CustomInputTypeString = Nothing
        Me.txtB33b7.EnterColor = System.Drawing.Color.White
        Me.txtB33b7.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtB33b7.EnterForeColor = System.Drawing.Color.Black
        Me.txtB33b7.ForeColor = System.Drawing.Color.Black
        Me.txtB33b7.HelpString = ""
        Me.txtB33b7.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NORMAL
        Me.txtB33b7.IsValidated = False
        Me.txtB33b7.LeaveColor = System.Drawing.Color.White
        Me.txtB33b7.LeaveFocusColor = System.Drawing.Color.White
        Me.txtB33b7.LeaveForeColor = System.Drawing.Color.Black
        Me.txtB33b7.ListView = Nothing
        Me.txtB33b7.Location = New System.Drawing.Point(430, 1037)
        Me.txtB33b7.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtB33b7.MandatoryField = False
        Me.txtB33b7.Max = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB33b7.Min = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB33b7.Name = "txtB33b7"
        Me.txtB33b7.OnEnterBackMoveFocus = False
        Me.txtB33b7.OnLeftRightMoveFocus = False
        Me.txtB33b7.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txtB33b7.RegularExpression = Nothing
        Me.txtB33b7.RegularExpressionErrorMessage = Nothing
        Me.txtB33b7.SearchColumnIndex = 0
        Me.txtB33b7.ShowHelp = False
        Me.txtB33b7.ShowMessage = False
        Me.txtB33b7.Size = New System.Drawing.Size(150, 20)
        Me.txtB33b7.TabIndex = 125
        '
        'lblB33b6
        '
        Me.lblB33b6.AutoSize = True
        Me.lblB33b6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB33b6.Location = New System.Drawing.Point(98, 1037)
        Me.lblB33b6.Name = "lblB33b6"
        Me.lblB33b6.Size = New System.Drawing.Size(201, 15)
        Me.lblB33b6.TabIndex = 124
        Me.lblB33b6.Tag = "59"
        Me.lblB33b6.Text = "Book value of remaining interests"
        '
        'txtB33b5
        '
        Me.txtB33b5.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.OFF
        Me.txtB33b5.BackColor = System.Drawing.Color.White
        Me.txtB33b5.Backcolor1 = System.Drawing.Color.White
        Me.txtB33b5.ConnectToListView = False
        Me.txtB33b5.CustomInputTypeString = Nothing
        Me.txtB33b5.EnterColor = System.Drawing.Color.White
        Me.txtB33b5.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtB33b5.EnterForeColor = System.Drawing.Color.Black
        Me.txtB33b5.ForeColor = System.Drawing.Color.Black
        Me.txtB33b5.HelpString = ""
        Me.txtB33b5.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NORMAL
        Me.txtB33b5.IsValidated = False
        Me.txtB33b5.LeaveColor = System.Drawing.Color.White
        Me.txtB33b5.LeaveFocusColor = System.Drawing.Color.White
        Me.txtB33b5.LeaveForeColor = System.Drawing.Color.Black
        Me.txtB33b5.ListView = Nothing
        Me.txtB33b5.Location = New System.Drawing.Point(430, 1062)
        Me.txtB33b5.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtB33b5.MandatoryField = False
        Me.txtB33b5.Max = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB33b5.Min = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB33b5.Name = "txtB33b5"
        Me.txtB33b5.OnEnterBackMoveFocus = False
        Me.txtB33b5.OnLeftRightMoveFocus = False
        Me.txtB33b5.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txtB33b5.RegularExpression = Nothing
        Me.txtB33b5.RegularExpressionErrorMessage = Nothing
        Me.txtB33b5.SearchColumnIndex = 0
        Me.txtB33b5.ShowHelp = False
        Me.txtB33b5.ShowMessage = False
        Me.txtB33b5.Size = New System.Drawing.Size(150, 20)
        Me.txtB33b5.TabIndex = 123
        '
        'lblB3b3
        '
        Me.lblB3b3.AutoSize = True
        Me.lblB3b3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB3b3.Location = New System.Drawing.Point(98, 1062)
        Me.lblB3b3.Name = "lblB3b3"
        Me.lblB3b3.Size = New System.Drawing.Size(201, 15)
        Me.lblB3b3.TabIndex = 122
        Me.lblB3b3.Tag = "59"
        Me.lblB3b3.Text = "Impairments"
        '
        'txtB31b5
        '
        Me.txtB31b5.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.OFF
        Me.txtB31b5.BackColor = System.Drawing.Color.White
        Me.txtB31b5.Backcolor1 = System.Drawing.Color.White
        Me.txtB31b5.ConnectToListView = False
        Me.txtB31b5.CustomInputTypeString = Nothing
        Me.txtB31b5.EnterColor = System.Drawing.Color.White
        Me.txtB31b5.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtB31b5.EnterForeColor = System.Drawing.Color.Black
        Me.txtB31b5.ForeColor = System.Drawing.Color.Black
        Me.txtB31b5.HelpString = ""
        Me.txtB31b5.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NORMAL
        Me.txtB31b5.IsValidated = False
        Me.txtB31b5.LeaveColor = System.Drawing.Color.White
        Me.txtB31b5.LeaveFocusColor = System.Drawing.Color.White
        Me.txtB31b5.LeaveForeColor = System.Drawing.Color.Black
        Me.txtB31b5.ListView = Nothing
        Me.txtB31b5.Location = New System.Drawing.Point(430, 1062)
        Me.txtB31b5.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtB31b5.MandatoryField = False
        Me.txtB31b5.Max = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB31b5.Min = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB31b5.Name = "txtB31b5"
        Me.txtB31b5.OnEnterBackMoveFocus = False
        Me.txtB31b5.OnLeftRightMoveFocus = False
        Me.txtB31b5.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txtB31b5.RegularExpression = Nothing
        Me.txtB31b5.RegularExpressionErrorMessage = Nothing
        Me.txtB31b5.SearchColumnIndex = 0
        Me.txtB31b5.ShowHelp = False
        Me.txtB31b5.ShowMessage = False
        Me.txtB31b5.Size = New System.Drawing.Size(150, 20)
        Me.txtB31b5.TabIndex = 110
        '
        'txtB33b4a
        '
        Me.txtB33b4a.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.OFF
        Me.txtB33b4a.BackColor = System.Drawing.Color.White
        Me.txtB33b4a.Backcolor1 = System.Drawing.Color.White
        Me.txtB33b4a.ConnectToListView = False
        Me.txtB33b4a.CustomInputTypeString = Nothing
        Me.txtB33b4a.EnterColor = System.Drawing.Color.White
        Me.txtB33b4a.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtB33b4a.EnterForeColor = System.Drawing.Color.Black
        Me.txtB33b4a.ForeColor = System.Drawing.Color.Black
        Me.txtB33b4a.HelpString = ""
        Me.txtB33b4a.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NORMAL
        Me.txtB33b4a.IsValidated = False
        Me.txtB33b4a.LeaveColor = System.Drawing.Color.White
        Me.txtB33b4a.LeaveFocusColor = System.Drawing.Color.White
        Me.txtB33b4a.LeaveForeColor = System.Drawing.Color.Black
        Me.txtB33b4a.ListView = Nothing
        Me.txtB33b4a.Location = New System.Drawing.Point(430, 1111)
        Me.txtB33b4a.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtB33b4a.MandatoryField = False
        Me.txtB33b4a.Max = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB33b4a.Min = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB33b4a.Name = "txtB33b4a"
        Me.txtB33b4a.OnEnterBackMoveFocus = False
        Me.txtB33b4a.OnLeftRightMoveFocus = False
        Me.txtB33b4a.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txtB33b4a.RegularExpression = Nothing
        Me.txtB33b4a.RegularExpressionErrorMessage = Nothing
        Me.txtB33b4a.SearchColumnIndex = 0
        Me.txtB33b4a.ShowHelp = False
        Me.txtB33b4a.ShowMessage = False
        Me.txtB33b4a.Size = New System.Drawing.Size(150, 20)
        Me.txtB33b4a.TabIndex = 121
        '
        'lblB31b3
        '
        Me.lblB31b3.AutoSize = True
        Me.lblB31b3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB31b3.Location = New System.Drawing.Point(98, 1087)
        Me.lblB31b3.Name = "lblB31b3"
        Me.lblB31b3.Size = New System.Drawing.Size(200, 15)
        Me.lblB31b3.TabIndex = 109
        Me.lblB31b3.Tag = ""
        Me.lblB31b3.Text = "Disposal proceeds received"
        '
        'lblB31b1
        '
        Me.lblB31b1.AutoSize = True
        Me.lblB31b1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB31b1.Location = New System.Drawing.Point(98, 1111)
        Me.lblB31b1.Name = "lblB31b1"
        Me.lblB31b1.Size = New System.Drawing.Size(293, 15)
        Me.lblB31b1.TabIndex = 107
        Me.lblB31b1.Text = "Net loans to (and  limited partnership share) "
        '
        'lblB32b3
        '
        Me.lblB32b3.AutoSize = True
        Me.lblB32b3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB32b3.Location = New System.Drawing.Point(98, 924)
        Me.lblB32b3.Name = "lblB32b3"
        Me.lblB32b3.Size = New System.Drawing.Size(291, 15)
        Me.lblB32b3.TabIndex = 126
        Me.lblB32b3.Tag = "59"
        Me.lblB32b3.Text = "Facilities granted where credit was actually drawn down"
        '
        'lblB3
        '
        Me.lblB3.AutoSize = True
        Me.lblB3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB3.Location = New System.Drawing.Point(6, 847)
        Me.lblB3.Name = "lblB3"
        Me.lblB3.Size = New System.Drawing.Size(331, 15)
        Me.lblB3.TabIndex = 104
        Me.lblB3.Text = "Limited partnerships"
        '
        'lblB31b6
        '
        Me.lblB31b6.AutoSize = True
        Me.lblB31b6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB31b6.Location = New System.Drawing.Point(7, 1181)
        Me.lblB31b6.Name = "lblB31b6"
        Me.lblB31b6.Size = New System.Drawing.Size(331, 15)
        Me.lblB31b6.TabIndex = 111
        Me.lblB31b6.Tag = ""
        Me.lblB31b6.Text = "Shares in listed companies"
        '
        'gbB34
        '
        Me.gbB34.Controls.Add(Me.RadioButtonB34No)
        Me.gbB34.Controls.Add(Me.radioButtonB34Yes)
        Me.gbB34.Location = New System.Drawing.Point(429, 940)
        Me.gbB34.Name = "gbB34"
        Me.gbB34.Size = New System.Drawing.Size(153, 30)
        Me.gbB34.TabIndex = 140
        Me.gbB34.TabStop = False
        '
        'RadioButtonB34No
        '
        Me.RadioButtonB34No.AutoSize = True
        Me.RadioButtonB34No.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonB34No.Location = New System.Drawing.Point(77, 12)
        Me.RadioButtonB34No.Name = "RadioButtonB34No"
        Me.RadioButtonB34No.Size = New System.Drawing.Size(40, 17)
        Me.RadioButtonB34No.TabIndex = 5
        Me.RadioButtonB34No.TabStop = True
        Me.RadioButtonB34No.Tag = ""
        Me.RadioButtonB34No.Text = "No"
        Me.RadioButtonB34No.UseVisualStyleBackColor = True
        '
        'radioButtonB34Yes
        '
        Me.radioButtonB34Yes.AutoSize = True
        Me.radioButtonB34Yes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonB34Yes.Location = New System.Drawing.Point(19, 12)
        Me.radioButtonB34Yes.Name = "radioButtonB34Yes"
        Me.radioButtonB34Yes.Size = New System.Drawing.Size(43, 17)
        Me.radioButtonB34Yes.TabIndex = 4
        Me.radioButtonB34Yes.TabStop = True
        Me.radioButtonB34Yes.Tag = ""
        Me.radioButtonB34Yes.Text = "Yes"
        Me.radioButtonB34Yes.UseVisualStyleBackColor = True
        '
        'lblB34
        '
        Me.lblB34.AutoSize = True
        Me.lblB34.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB34.Location = New System.Drawing.Point(98, 975)
        Me.lblB34.Name = "lblB34"
        Me.lblB34.Size = New System.Drawing.Size(200, 15)
        Me.lblB34.TabIndex = 141
        Me.lblB34.Tag = "59"
        Me.lblB34.Text = "Book value"
        '
        'lblB31a
        '
        Me.lblB31a.AutoSize = True
        Me.lblB31a.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB31a.Location = New System.Drawing.Point(125, 819)
        Me.lblB31a.Name = "lblB31a"
        Me.lblB31a.Size = New System.Drawing.Size(92, 15)
        Me.lblB31a.TabIndex = 99
        Me.lblB31a.Text = "Units held"
        '
        'txtB31b7
        '
        Me.txtB31b7.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.OFF
        Me.txtB31b7.BackColor = System.Drawing.Color.White
        Me.txtB31b7.Backcolor1 = System.Drawing.Color.White
        Me.txtB31b7.ConnectToListView = False
        Me.txtB31b7.CustomInputTypeString = Nothing
        Me.txtB31b7.EnterColor = System.Drawing.Color.White
        Me.txtB31b7.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtB31b7.EnterForeColor = System.Drawing.Color.Black
        Me.txtB31b7.ForeColor = System.Drawing.Color.Black
        Me.txtB31b7.HelpString = ""
        Me.txtB31b7.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NORMAL
        Me.txtB31b7.IsValidated = False
        Me.txtB31b7.LeaveColor = System.Drawing.Color.White
        Me.txtB31b7.LeaveFocusColor = System.Drawing.Color.White
        Me.txtB31b7.LeaveForeColor = System.Drawing.Color.Black
        Me.txtB31b7.ListView = Nothing
        Me.txtB31b7.Location = New System.Drawing.Point(430, 1037)
        Me.txtB31b7.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtB31b7.MandatoryField = False
        Me.txtB31b7.Max = "999999999999999999999999999999999999999999999983485531985809764212749458142011001" & _
            "3317696171798736672074323640665344024065842904360878485543411687255429705144417" & _
            "274612035072002080878113026442078777344"
        Me.txtB31b7.Min = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB31b7.Name = "txtB31b7"
        Me.txtB31b7.OnEnterBackMoveFocus = False
        Me.txtB31b7.OnLeftRightMoveFocus = False
        Me.txtB31b7.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txtB31b7.RegularExpression = Nothing
        Me.txtB31b7.RegularExpressionErrorMessage = Nothing
        Me.txtB31b7.SearchColumnIndex = 0
        Me.txtB31b7.ShowHelp = False
        Me.txtB31b7.ShowMessage = False
        Me.txtB31b7.Size = New System.Drawing.Size(150, 20)
        Me.txtB31b7.TabIndex = 112
        '
        'txtB31b4a
        '
        Me.txtB31b4a.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.OFF
        Me.txtB31b4a.BackColor = System.Drawing.Color.White
        Me.txtB31b4a.Backcolor1 = System.Drawing.Color.White
        Me.txtB31b4a.ConnectToListView = False
        Me.txtB31b4a.CustomInputTypeString = Nothing
        Me.txtB31b4a.EnterColor = System.Drawing.Color.White
        Me.txtB31b4a.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtB31b4a.EnterForeColor = System.Drawing.Color.Black
        Me.txtB31b4a.ForeColor = System.Drawing.Color.Black
        Me.txtB31b4a.HelpString = ""
        Me.txtB31b4a.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NORMAL
        Me.txtB31b4a.IsValidated = False
        Me.txtB31b4a.LeaveColor = System.Drawing.Color.White
        Me.txtB31b4a.LeaveFocusColor = System.Drawing.Color.White
        Me.txtB31b4a.LeaveForeColor = System.Drawing.Color.Black
        Me.txtB31b4a.ListView = Nothing
        Me.txtB31b4a.Location = New System.Drawing.Point(430, 1111)
        Me.txtB31b4a.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtB31b4a.MandatoryField = False
        Me.txtB31b4a.Max = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB31b4a.Min = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB31b4a.Name = "txtB31b4a"
        Me.txtB31b4a.OnEnterBackMoveFocus = False
        Me.txtB31b4a.OnLeftRightMoveFocus = False
        Me.txtB31b4a.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txtB31b4a.RegularExpression = Nothing
        Me.txtB31b4a.RegularExpressionErrorMessage = Nothing
        Me.txtB31b4a.SearchColumnIndex = 0
        Me.txtB31b4a.ShowHelp = False
        Me.txtB31b4a.ShowMessage = False
        Me.txtB31b4a.Size = New System.Drawing.Size(150, 20)
        Me.txtB31b4a.TabIndex = 108
        '
        'lblB34b1
        '
        Me.lblB34b1.AutoSize = True
        Me.lblB34b1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB34b1.Location = New System.Drawing.Point(98, 1000)
        Me.lblB34b1.Name = "lblB34b1"
        Me.lblB34b1.Size = New System.Drawing.Size(200, 15)
        Me.lblB34b1.TabIndex = 142
        Me.lblB34b1.Tag = "59"
        Me.lblB34b1.Text = "Value of interests held"
        '
        'lblB34b2
        '
        Me.lblB34b2.AutoSize = True
        Me.lblB34b2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB34b2.Location = New System.Drawing.Point(98, 1025)
        Me.lblB34b2.Name = "lblB34b2"
        Me.lblB34b2.Size = New System.Drawing.Size(293, 15)
        Me.lblB34b2.TabIndex = 143
        Me.lblB34b2.Text = "Net loans to (and  limited partnership share) "
        '
        'lblB34b3
        '
        Me.lblB34b3.AutoSize = True
        Me.lblB34b3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB34b3.Location = New System.Drawing.Point(98, 1050)
        Me.lblB34b3.Name = "lblB34b3"
        Me.lblB34b3.Size = New System.Drawing.Size(331, 15)
        Me.lblB34b3.TabIndex = 144
        Me.lblB34b3.Tag = "59"
        Me.lblB34b3.Text = "Facilities granted"
        '
        'lblB34b4
        '
        Me.lblB34b4.AutoSize = True
        Me.lblB34b4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB34b4.Location = New System.Drawing.Point(98, 1075)
        Me.lblB34b4.Name = "lblB34b4"
        Me.lblB34b4.Size = New System.Drawing.Size(200, 15)
        Me.lblB34b4.TabIndex = 145
        Me.lblB34b4.Text = "Impairments"
        '
        'lblB34b5
        '
        Me.lblB34b5.AutoSize = True
        Me.lblB34b5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB34b5.Location = New System.Drawing.Point(98, 1100)
        Me.lblB34b5.Name = "lblB34b5"
        Me.lblB34b5.Size = New System.Drawing.Size(200, 15)
        Me.lblB34b5.TabIndex = 146
        Me.lblB34b5.Tag = "59"
        Me.lblB34b5.Text = "Other interests"
        '
        'lblB34b6
        '
        Me.lblB34b6.AutoSize = True
        Me.lblB34b6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB34b6.Location = New System.Drawing.Point(6, 1125)
        Me.lblB34b6.Name = "lblB34b6"
        Me.lblB34b6.Size = New System.Drawing.Size(331, 15)
        Me.lblB34b6.TabIndex = 147
        Me.lblB34b6.Text = "Under other financing arrangements"
        '
        'lblB34b7
        '
        Me.lblB34b7.AutoSize = True
        Me.lblB34b7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB34b7.Location = New System.Drawing.Point(7, 1150)
        Me.lblB34b7.Name = "lblB34b7"
        Me.lblB34b7.Size = New System.Drawing.Size(331, 15)
        Me.lblB34b7.TabIndex = 148
        Me.lblB34b7.Tag = ""
        Me.lblB34b7.Text = "Shares in listed companies"
        '
        'gbB4
        '
        Me.gbB4.Controls.Add(Me.RadioButtonB4No)
        Me.gbB4.Controls.Add(Me.radioButtonB4Yes)
        Me.gbB4.Location = New System.Drawing.Point(429, 1143)
        Me.gbB4.Name = "gbB4"
        Me.gbB4.Size = New System.Drawing.Size(153, 30)
        Me.gbB4.TabIndex = 152
        Me.gbB4.TabStop = False
        '
        'RadioButtonB4No
        '
        Me.RadioButtonB4No.AutoSize = True
        Me.RadioButtonB4No.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonB4No.Location = New System.Drawing.Point(77, 12)
        Me.RadioButtonB4No.Name = "RadioButtonB4No"
        Me.RadioButtonB4No.Size = New System.Drawing.Size(40, 17)
        Me.RadioButtonB4No.TabIndex = 5
        Me.RadioButtonB4No.TabStop = True
        Me.RadioButtonB4No.Tag = ""
        Me.RadioButtonB4No.Text = "No"
        Me.RadioButtonB4No.UseVisualStyleBackColor = True
        '
        'radioButtonB4Yes
        '
        Me.radioButtonB4Yes.AutoSize = True
        Me.radioButtonB4Yes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioButtonB4Yes.Location = New System.Drawing.Point(19, 12)
        Me.radioButtonB4Yes.Name = "radioButtonB4Yes"
        Me.radioButtonB4Yes.Size = New System.Drawing.Size(43, 17)
        Me.radioButtonB4Yes.TabIndex = 4
        Me.radioButtonB4Yes.TabStop = True
        Me.radioButtonB4Yes.Tag = ""
        Me.radioButtonB4Yes.Text = "Yes"
        Me.radioButtonB4Yes.UseVisualStyleBackColor = True
        '
        'txtB4b3
        '
        Me.txtB4b3.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.OFF
        Me.txtB4b3.BackColor = System.Drawing.Color.White
        Me.txtB4b3.Backcolor1 = System.Drawing.Color.White
        Me.txtB4b3.ConnectToListView = False
        Me.txtB4b3.CustomInputTypeString = Nothing
        Me.txtB4b3.EnterColor = System.Drawing.Color.White
        Me.txtB4b3.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtB4b3.EnterForeColor = System.Drawing.Color.Black
        Me.txtB4b3.ForeColor = System.Drawing.Color.Black
        Me.txtB4b3.HelpString = ""
        Me.txtB4b3.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NORMAL
        Me.txtB4b3.IsValidated = False
        Me.txtB4b3.LeaveColor = System.Drawing.Color.White
        Me.txtB4b3.LeaveFocusColor = System.Drawing.Color.White
        Me.txtB4b3.LeaveForeColor = System.Drawing.Color.Black
        Me.txtB4b3.ListView = Nothing
        Me.txtB4b3.Location = New System.Drawing.Point(430, 1168)
        Me.txtB4b3.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtB4b3.MandatoryField = False
        Me.txtB4b3.Max = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB4b3.Min = "-999999999999999999999999999999999999999999999983485531985809764212749458142011" & _
            "0013317696171798736672074323640665344024065842904360878485543411687255429705144" & _
            "417274612035072002080878113026442078777344"
        Me.txtB4b3.Name = "txtB4b3"
        Me.txtB4b3.OnEnterBackMoveFocus = False
        Me.txtB4b3.OnLeftRightMoveFocus = False
        Me.txtB4b3.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txtB4b3.RegularExpression = Nothing
        Me.txtB4b3.RegularExpressionErrorMessage = Nothing
        Me.txtB4b3.SearchColumnIndex = 0
        Me.txtB4b3.ShowHelp = False
        Me.txtB4b3.ShowMessage = False
        Me.txtB4b3.Size = New System.Drawing.Size(150, 20)
        Me.txtB4b3.TabIndex = 150
        '
        'lblB4b2
        '
        Me.lblB4b2.AutoSize = True
        Me.lblB4b2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB4b2.Location = New System.Drawing.Point(98, 1168)
        Me.lblB4b2.Name = "lblB4b2"
        Me.lblB4b2.Size = New System.Drawing.Size(200, 15)
        Me.lblB4b2.TabIndex = 151
        Me.lblB4b2.Tag = "59"
        Me.lblB4b2.Text = "Share value of remaining interests"
        '
        'lblB4b1
        '
        Me.lblB4b1.AutoSize = True
        Me.lblB4b1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB4b1.Location = New System.Drawing.Point(98, 1194)
        Me.lblB4b1.Name = "lblB4b1"
        Me.lblB4b1.Size = New System.Drawing.Size(293, 15)
        Me.lblB4b1.TabIndex = 149
        Me.lblB4b1.Text = "Net loans to (and  limited partnership share) "
        '
        'lblB4a
        '
        Me.lblB4a.AutoSize = True
        Me.lblB4a.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB4a.Location = New System.Drawing.Point(98, 1219)
        Me.lblB4a.Name = "lblB4a"
        Me.lblB4a.Size = New System.Drawing.Size(331, 15)
        Me.lblB4a.TabIndex = 147
        Me.lblB4a.Tag = "59"
        Me.lblB4a.Text = "Facilities granted where credit was actually drawn down"
        '
        'lblB4
        '
        Me.lblB4.AutoSize = True
        Me.lblB4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB4.Location = New System.Drawing.Point(7, 1122)
        Me.lblB4.Name = "lblB4"
        Me.lblB4.Size = New System.Drawing.Size(331, 15)
        Me.lblB4.TabIndex = 146
        Me.lblB4.Text = "Mortgaged properties (direct or through interposed entities)"
        '
        'lblB4c
        '
        Me.lblB4c.AutoSize = True
        Me.lblB4c.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB4c.Location = New System.Drawing.Point(7, 1244)
        Me.lblB4c.Name = "lblB4c"
        Me.lblB4c.Size = New System.Drawing.Size(331, 15)
        Me.lblB4c.TabIndex = 148
        Me.lblB4c.Tag = ""
        Me.lblB4c.Text = "Other interests in entities"
        '
        'frm_Form32_IntrstInOtherEntities
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1048, 780)
        Me.Controls.Add(Me.gbB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_Form32_IntrstInOtherEntities"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CORPORATE TAX RETURN - Interests in other entities"
        Me.gbB.ResumeLayout(False)
        Me.gbB.PerformLayout()
        Me.gbB2.ResumeLayout(False)
        Me.gbB2.PerformLayout()
        Me.gbB3.ResumeLayout(False)
        Me.gbB3.PerformLayout()
        Me.gbB34.ResumeLayout(False)
        Me.gbB34.PerformLayout()
        Me.gbB4.ResumeLayout(False)
        Me.gbB4.PerformLayout()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox18)
        Me.Label329 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label329)
        Me.Label330 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label330)
        Me.txt32_InvestNo_InvestedEntitiesG = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt32_InvestNo_InvestedEntitiesG)
        Me.cmbG = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbG)
        Me.Label331 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label331)
        Me.HubicintvestnoG = New WebControl.WebCombo()
        Me.Controls.Add(Me.HubicintvestnoG)
        Me.Label332 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label332)
        Me.Label333 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label333)
        Me.txtPlaceG = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPlaceG)
        Me.Label334 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label334)
        Me.txt32_InvestmentRcptEntitiesG = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt32_InvestmentRcptEntitiesG)
        Me.Label335 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label335)
        Me.txt32_InvestmentSoldEntitiesG = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt32_InvestmentSoldEntitiesG)
        Me.txt32_InvestmentBalanceEntitiesG = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt32_InvestmentBalanceEntitiesG)
        Me.Label336 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label336)
        Me.Label337 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label337)
        Me.Label338 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label338)
        Me.Label339 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label339)
        Me.Label340 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label340)
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox19)
        Me.rdo32CttwG = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo32CttwG)
        Me.rdo32CdwG = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo32CdwG)
        Me.Label342 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label342)
        Me.Label343 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label343)
        Me.Label344 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label344)
        Me.txt32_InvestmentComYesInvestedG = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt32_InvestmentComYesInvestedG)
        Me.cmbComYesInvestedG = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbComYesInvestedG)
        Me.Label345 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label345)
        Me.cmbComYesInvestmentG = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbComYesInvestmentG)
        Me.Label346 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label346)
        Me.Label347 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label347)
        Me.txtRecptComYesInvestedG = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRecptComYesInvestedG)
        Me.Label348 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label348)
        Me.txtOwnerEquityComYesInvestedG = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOwnerEquityComYesInvestedG)
        Me.Label349 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label349)
        Me.txtRecptOwnerEquityComYesInvestedG = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtRecptOwnerEquityComYesInvestedG)
        Me.txtBalanceComYesInvestedG = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBalanceComYesInvestedG)
        Me.Label350 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label350)
        Me.Label351 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label351)
        Me.Label352 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label352)
        Me.Label353 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label353)
        Me.Label354 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label354)
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox21)
        Me.rdo32TypeInvestmentMemberG = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo32TypeInvestmentMemberG)
        Me.rdo32TypeInvestmentOwnerG = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo32TypeInvestmentOwnerG)
        Me.Label369 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label369)
        Me.Label370 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label370)
        Me.Label371 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label371)
        Me.txt32_YesEntityNameG = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt32_YesEntityNameG)
        Me.cmbTaxCodeG = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbTaxCodeG)
        Me.Label372 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label372)
        Me.cmbTypeEntityG = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbTypeEntityG)
        Me.cmbCountryG = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbCountryG)
        Me.Label373 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label373)
        Me.Label374 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label374)
        Me.txt32_YesEntityDateG = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt32_YesEntityDateG)
        Me.Label375 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label375)
        Me.txt32_YesCostMoneyG = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt32_YesCostMoneyG)
        Me.Label376 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label376)
        Me.txt32_YesEquityG = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt32_YesEquityG)
        Me.txt32_YesOtherG = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt32_YesOtherG)
        Me.Label377 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label377)
        Me.Label378 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label378)
        Me.Label379 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label379)
        Me.Label380 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label380)
        Me.Label381 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label381)
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox20)
        Me.rdo32InterestProvInvestG = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo32InterestProvInvestG)
        Me.rdo32InterestProvAmtInvestG = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo32InterestProvAmtInvestG)
        Me.Label357 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label357)
        Me.Label358 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label358)
        Me.txt32_PropVotingStkG = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt32_PropVotingStkG)
        Me.txt32_PropOwnershipG = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt32_PropOwnershipG)
        Me.Label359 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label359)
        Me.Label360 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label360)
        Me.Label361 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label361)
        Me.Label362 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label362)
        Me.Label363 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label363)
        Me.Label364 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label364)
        Me.Label365 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label365)
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox22)
        Me.rdo32LineCodeSection501YesG = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo32LineCodeSection501YesG)
        Me.rdo32LineCodeSection382YesG = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo32LineCodeSection382YesG)
        Me.txt32_YesAccorLaw501G = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt32_YesAccorLaw501G)
        Me.Label382 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label382)
        Me.Label383 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label383)
        Me.Label384 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label384)
        Me.Label385 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label385)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox2)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.lbl_SPF_PinCode = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SPF_PinCode)
        Me.txt_SPF_PinCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SPF_PinCode)
        Me.cmb_SPF_Country = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_SPF_Country)
        Me.lbl_SPF_Country = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SPF_Country)
        Me.cmb_SPF_State = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_SPF_State)
        Me.lbl_SPF_State = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SPF_State)
        Me.lbl_SPF_City = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SPF_City)
        Me.txt_SPF_City = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SPF_City)
        Me.lbl_SPF_LineII = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SPF_LineII)
        Me.txt_SPF_LineII = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SPF_LineII)
        Me.lbl_SPF_LineI = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SPF_LineI)
        Me.txt_SPF_LineI = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SPF_LineI)
        Me.txt_NameOfSPF = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NameOfSPF)
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label47)
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label48)
        Me.lbl_NameOfSPF = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NameOfSPF)
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label132)
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label133)
        Me.grpBox_PartnrshpInSPF = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_PartnrshpInSPF)
        Me.rdb_PartnrshpInSPF_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_PartnrshpInSPF_Yes)
        Me.rdb_PartnrshpInSPF_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_PartnrshpInSPF_No)
        Me.lbl_PartnrshpInSPF = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PartnrshpInSPF)
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label135)
        Me.lbl_PF_PinCode = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PF_PinCode)
        Me.txt_PF_PinCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PF_PinCode)
        Me.cmb_PF_Country = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_PF_Country)
        Me.lbl_PF_Country = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PF_Country)
        Me.cmb_PF_State = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_PF_State)
        Me.lbl_PF_State = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PF_State)
        Me.lbl_PF_City = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PF_City)
        Me.txt_PF_City = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PF_City)
        Me.lbl_PF_LineII = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PF_LineII)
        Me.txt_PF_LineII = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PF_LineII)
        Me.lbl_PF_LineI = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PF_LineI)
        Me.txt_PF_LineI = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PF_LineI)
        Me.txt_NameOfPF = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NameOfPF)
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label33)
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label34)
        Me.lbl_NameOfPF = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NameOfPF)
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label36)
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label37)
        Me.grpBox_PartnrshpInPF = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_PartnrshpInPF)
        Me.rdb_PartnrshpInPF_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_PartnrshpInPF_Yes)
        Me.rdb_PartnrshpInPF_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_PartnrshpInPF_No)
        Me.lbl_PartnrshpInPF = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PartnrshpInPF)
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label39)
        Me.lbl_LLP_PinCode = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_LLP_PinCode)
        Me.txt_LLP_PinCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_LLP_PinCode)
        Me.cmb_LLP_Country = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_LLP_Country)
        Me.lbl_LLP_Country = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_LLP_Country)
        Me.cmb_DesigInOtherCmpny = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_DesigInOtherCmpny)
        Me.cmb_LLP_State = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_LLP_State)
        Me.lbl_LLP_State = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_LLP_State)
        Me.lbl_LLP_City = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_LLP_City)
        Me.txt_LLP_City = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_LLP_City)
        Me.lbl_LLP_LineII = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_LLP_LineII)
        Me.txt_LLP_LineII = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_LLP_LineII)
        Me.lbl_LLP_LineI = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_LLP_LineI)
        Me.txt_LLP_LineI = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_LLP_LineI)
        Me.txt_NameOfLLP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NameOfLLP)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.lbl_NameOfLLP = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NameOfLLP)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.grpBox_PartnrshpInLLP = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_PartnrshpInLLP)
        Me.rdb_PartnrshpInLLP_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_PartnrshpInLLP_Yes)
        Me.rdb_PartnrshpInLLP_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_PartnrshpInLLP_No)
        Me.lbl_PartnrshpInLLP = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PartnrshpInLLP)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.txt_NameOfCmpny = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NameOfCmpny)
        Me.txt_CINOfCmpny = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CINOfCmpny)
        Me.lbl_NameOfCmpny = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NameOfCmpny)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.lbl_DesigInOtherCmpny = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DesigInOtherCmpny)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.lbl_CINOfCmpny = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_CINOfCmpny)
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label45)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.grpBox_DirctrshpOtherCmpny = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_DirctrshpOtherCmpny)
        Me.rdb_DirctrshpOtherCmpny_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_DirctrshpOtherCmpny_Yes)
        Me.rdb_DirctrshpOtherCmpny_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_DirctrshpOtherCmpny_No)
        Me.txt_DIN_PAN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DIN_PAN)
        Me.lbl_DirctrshpOtherCmpny = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DirctrshpOtherCmpny)
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label51)
        Me.lbl_DIN_PAN = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DIN_PAN)
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label49)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbB As System.Windows.Forms.GroupBox
    Friend WithEvents lblB1 As System.Windows.Forms.Label
    Friend WithEvents txtB16 As WebControl.WebTextBox
    Friend WithEvents cmbB1Type As WebControl.WebCombo
    Friend WithEvents lblB1Type As System.Windows.Forms.Label
    Friend WithEvents cmbB5Units As WebControl.WebCombo
    Friend WithEvents lblB1b6 As System.Windows.Forms.Label
    Friend WithEvents lblB1b5 As System.Windows.Forms.Label
    Friend WithEvents txtB15 As WebControl.WebTextBox
    Friend WithEvents lblB1b4 As System.Windows.Forms.Label
    Friend WithEvents txtB14 As WebControl.WebTextBox
    Friend WithEvents lblB1b3 As System.Windows.Forms.Label
    Friend WithEvents txtB13 As WebControl.WebTextBox
    Friend WithEvents txtB12a As WebControl.WebTextBox
    Friend WithEvents lblB1b2 As System.Windows.Forms.Label
    Friend WithEvents lblB1b1 As System.Windows.Forms.Label
    Friend WithEvents lblB1a As System.Windows.Forms.Label
    Friend WithEvents lblB1c As System.Windows.Forms.Label
    Friend WithEvents lblB1d As System.Windows.Forms.Label
    Friend WithEvents gbB2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonB2No As WebControl.WebRadioButton
    Friend WithEvents radioButtonB2Yes As WebControl.WebRadioButton
    Friend WithEvents lblB2b As System.Windows.Forms.Label
    Friend WithEvents lblB2a As System.Windows.Forms.Label
    Friend WithEvents lblB2 As System.Windows.Forms.Label
    Friend WithEvents txtB2b7 As WebControl.WebTextBox
    Friend WithEvents cmbB2Units As WebControl.WebCombo
    Friend WithEvents lblB2b6 As System.Windows.Forms.Label
    Friend WithEvents cmbB2Type As WebControl.WebCombo
    Friend WithEvents lblB2b5 As System.Windows.Forms.Label
    Friend WithEvents lblB2b4 As System.Windows.Forms.Label
    Friend WithEvents txtB3b7 As WebControl.WebTextBox
    Friend WithEvents lblB2b3 As System.Windows.Forms.Label
    Friend WithEvents txtB3b6 As WebControl.WebTextBox
    Friend WithEvents lblB2b2 As System.Windows.Forms.Label
    Friend WithEvents txtB3b5 As WebControl.WebTextBox
    Friend WithEvents txtB3b4a As WebControl.WebTextBox
    Friend WithEvents lblB2b1 As System.Windows.Forms.Label
    Friend WithEvents lblB2a1 As System.Windows.Forms.Label
    Friend WithEvents lblB2c As System.Windows.Forms.Label
    Private WithEvents lblB2b7 As System.Windows.Forms.Label
    Friend WithEvents lblB2b8b As System.Windows.Forms.Label
    Friend WithEvents gbB3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonB3No As WebControl.WebRadioButton
    Friend WithEvents radioButtonB3Yes As WebControl.WebRadioButton
    Friend WithEvents lblB32b As System.Windows.Forms.Label
    Friend WithEvents lblB32a As System.Windows.Forms.Label
    Friend WithEvents lblB31b As System.Windows.Forms.Label
    Friend WithEvents txtB32b7 As WebControl.WebTextBox
    Friend WithEvents cmbB32Units As WebControl.WebCombo
    Friend WithEvents lblB32b6 As System.Windows.Forms.Label
    Friend WithEvents cmbB33Type As WebControl.WebCombo
    Friend WithEvents cmbB32Type As WebControl.WebCombo
    Friend WithEvents lblB32b1 As System.Windows.Forms.Label
    Friend WithEvents lblB32b5 As System.Windows.Forms.Label
    Friend WithEvents txtB33b7 As WebControl.WebTextBox
    Friend WithEvents lblB33b6 As System.Windows.Forms.Label
    Friend WithEvents txtB33b5 As WebControl.WebTextBox
    Friend WithEvents lblB3b3 As System.Windows.Forms.Label
    Friend WithEvents txtB31b5 As WebControl.WebTextBox
    Friend WithEvents txtB33b4a As WebControl.WebTextBox
    Friend WithEvents lblB31b3 As System.Windows.Forms.Label
    Friend WithEvents lblB31b1 As System.Windows.Forms.Label
    Friend WithEvents lblB32b3 As System.Windows.Forms.Label
    Friend WithEvents lblB3 As System.Windows.Forms.Label
    Friend WithEvents lblB31b6 As System.Windows.Forms.Label
    Friend WithEvents gbB34 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonB34No As WebControl.WebRadioButton
    Friend WithEvents radioButtonB34Yes As WebControl.WebRadioButton
    Friend WithEvents lblB34 As System.Windows.Forms.Label
    Friend WithEvents lblB31a As System.Windows.Forms.Label
    Friend WithEvents txtB31b7 As WebControl.WebTextBox
    Friend WithEvents txtB31b4a As WebControl.WebTextBox
    Friend WithEvents lblB34b1 As System.Windows.Forms.Label
    Friend WithEvents lblB34b2 As System.Windows.Forms.Label
    Friend WithEvents lblB34b3 As System.Windows.Forms.Label
    Friend WithEvents lblB34b4 As System.Windows.Forms.Label
    Friend WithEvents lblB34b5 As System.Windows.Forms.Label
    Friend WithEvents lblB34b6 As System.Windows.Forms.Label
    Friend WithEvents lblB34b7 As System.Windows.Forms.Label
    Friend WithEvents gbB4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonB4No As WebControl.WebRadioButton
    Friend WithEvents radioButtonB4Yes As WebControl.WebRadioButton
    Friend WithEvents txtB4b3 As WebControl.WebTextBox
    Friend WithEvents lblB4b2 As System.Windows.Forms.Label
    Friend WithEvents lblB4b1 As System.Windows.Forms.Label
    Friend WithEvents lblB4a As System.Windows.Forms.Label
    Friend WithEvents lblB4 As System.Windows.Forms.Label
    Friend WithEvents lblB4c As System.Windows.Forms.Label
End Class
