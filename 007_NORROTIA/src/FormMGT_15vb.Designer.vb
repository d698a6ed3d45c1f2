<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMGT_15vb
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMGT_15vb))
        Me.Label70 = New System.Windows.Forms.Label()
        Me.lbl_frm_no = New System.Windows.Forms.Label()
        Me.lbl_sectioc_pursuant = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Txt_Day = New WebControl.WebTextBox()
        Me.LblDay = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cmb_verifyd = New WebControl.WebCombo()
        Me.lbl_Sign = New System.Windows.Forms.Label()
        Me.Txt_Com = New WebControl.WebTextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lblcom = New System.Windows.Forms.Label()
        Me.Txt_Summary = New WebControl.WebTextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lbl_summary = New System.Windows.Forms.Label()
        Me.Txt_other = New WebControl.WebTextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lbother = New System.Windows.Forms.Label()
        Me.Txt_Respect = New WebControl.WebTextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblrespect = New System.Windows.Forms.Label()
        Me.Txt_Particular = New WebControl.WebTextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lbl_participation = New System.Windows.Forms.Label()
        Me.Txt_Busseness = New WebControl.WebTextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblBuss = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rgb_Wether = New System.Windows.Forms.RadioButton()
        Me.rubqoioum = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblwetherquo = New System.Windows.Forms.Label()
        Me.Txt_Member = New WebControl.WebTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblMemberatt = New System.Windows.Forms.Label()
        Me.Txt_Name = New WebControl.WebTextBox()
        Me.lblsrr = New System.Windows.Forms.Label()
        Me.lblchName = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Reb_AGM_No = New System.Windows.Forms.RadioButton()
        Me.rub_AGM = New System.Windows.Forms.RadioButton()
        Me.lblSr = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txt_VenueCompany = New WebControl.WebTextBox()
        Me.lblAnnualMe = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dtp_EndDate = New System.Windows.Forms.DateTimePicker()
        Me.lblEnddate = New System.Windows.Forms.Label()
        Me.dtp_StrartDate = New System.Windows.Forms.DateTimePicker()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.bl_DateAnuMeeting = New System.Windows.Forms.Label()
        Me.Txt_Dateofissue = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbl_Dateofissue = New System.Windows.Forms.Label()
        Me.btn_GeneratePDF = New System.Windows.Forms.Button()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.btn_UplTemp = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Green
        Me.Label70.Location = New System.Drawing.Point(12, 9)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(120, 16)
        Me.Label70.TabIndex = 0
        Me.Label70.Text = ""
        '
        'lbl_frm_no
        '
        Me.lbl_frm_no.AutoSize = True
        Me.lbl_frm_no.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_frm_no.ForeColor = System.Drawing.Color.Green
        Me.lbl_frm_no.Location = New System.Drawing.Point(400, 9)
        Me.lbl_frm_no.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_frm_no.Name = "lbl_frm_no"
        Me.lbl_frm_no.Size = New System.Drawing.Size(120, 16)
        Me.lbl_frm_no.TabIndex = 1
        Me.lbl_frm_no.Text = ""
        '
        'lbl_sectioc_pursuant
        '
        Me.lbl_sectioc_pursuant.AutoSize = True
        Me.lbl_sectioc_pursuant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_sectioc_pursuant.ForeColor = System.Drawing.Color.Green
        Me.lbl_sectioc_pursuant.Location = New System.Drawing.Point(300, 35)
        Me.lbl_sectioc_pursuant.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sectioc_pursuant.Name = "lbl_sectioc_pursuant"
        Me.lbl_sectioc_pursuant.Size = New System.Drawing.Size(300, 13)
        Me.lbl_sectioc_pursuant.TabIndex = 2
        Me.lbl_sectioc_pursuant.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Txt_Day)
        Me.GroupBox1.Controls.Add(Me.LblDay)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.cmb_verifyd)
        Me.GroupBox1.Controls.Add(Me.lbl_Sign)
        Me.GroupBox1.Controls.Add(Me.Txt_Com)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.lblcom)
        Me.GroupBox1.Controls.Add(Me.Txt_Summary)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.lbl_summary)
        Me.GroupBox1.Controls.Add(Me.Txt_other)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.lbother)
        Me.GroupBox1.Controls.Add(Me.Txt_Respect)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.lblrespect)
        Me.GroupBox1.Controls.Add(Me.Txt_Particular)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.lbl_participation)
        Me.GroupBox1.Controls.Add(Me.Txt_Busseness)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.lblBuss)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.lblwetherquo)
        Me.GroupBox1.Controls.Add(Me.Txt_Member)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.lblMemberatt)
        Me.GroupBox1.Controls.Add(Me.Txt_Name)
        Me.GroupBox1.Controls.Add(Me.lblsrr)
        Me.GroupBox1.Controls.Add(Me.lblchName)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.lblSr)
        Me.GroupBox1.Controls.Add(Me.lblName)
        Me.GroupBox1.Controls.Add(Me.txt_VenueCompany)
        Me.GroupBox1.Controls.Add(Me.lblAnnualMe)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.dtp_EndDate)
        Me.GroupBox1.Controls.Add(Me.lblEnddate)
        Me.GroupBox1.Controls.Add(Me.dtp_StrartDate)
        Me.GroupBox1.Controls.Add(Me.lblStartDate)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.bl_DateAnuMeeting)
        Me.GroupBox1.Controls.Add(Me.Txt_Dateofissue)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.lbl_Dateofissue)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 60)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(940, 630)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Txt_Day
        '
        Me.Txt_Day.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.Txt_Day.BackColor = System.Drawing.Color.White
        Me.Txt_Day.Backcolor1 = System.Drawing.Color.White
        Me.Txt_Day.ConnectToListView = False
        Me.Txt_Day.CustomInputTypeString = Nothing
        Me.Txt_Day.EnterColor = System.Drawing.Color.White
        Me.Txt_Day.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_Day.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_Day.ForeColor = System.Drawing.Color.Black
        Me.Txt_Day.HelpString = ""
        Me.Txt_Day.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Any_Character
        Me.Txt_Day.IsValidated = False
        Me.Txt_Day.LeaveColor = System.Drawing.Color.White
        Me.Txt_Day.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_Day.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_Day.ListView = Nothing
        Me.Txt_Day.Location = New System.Drawing.Point(640, 85)
        Me.Txt_Day.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_Day.MandatoryField = False
        Me.Txt_Day.Max = 0.0R
        Me.Txt_Day.MaxLength = 32767
        Me.Txt_Day.Min = 0.0R
        Me.Txt_Day.Name = "Txt_Day"
        Me.Txt_Day.OnEnterBackMoveFocus = False
        Me.Txt_Day.OnLeftRightMoveFocus = False
        Me.Txt_Day.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Zero
        Me.Txt_Day.ReadOnly = True
        Me.Txt_Day.RegularExpression = Nothing
        Me.Txt_Day.RegularExpressionErrorMessage = Nothing
        Me.Txt_Day.SearchColumnIndex = 0
        Me.Txt_Day.ShowHelp = False
        Me.Txt_Day.ShowMessage = False
        Me.Txt_Day.Size = New System.Drawing.Size(120, 20)
        Me.Txt_Day.TabIndex = 4
        '
        'LblDay
        '
        Me.LblDay.AutoSize = True
        Me.LblDay.Location = New System.Drawing.Point(600, 88)
        Me.LblDay.Name = "LblDay"
        Me.LblDay.Size = New System.Drawing.Size(30, 13)
        Me.LblDay.TabIndex = 5
        Me.LblDay.Tag = "LblDay"
        Me.LblDay.Text = ""
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(405, 28)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(11, 13)
        Me.Label20.TabIndex = 6
        Me.Label20.Tag = ""
        Me.Label20.Text = ""
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(405, 58)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(11, 13)
        Me.Label17.TabIndex = 7
        Me.Label17.Tag = ""
        Me.Label17.Text = ""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(405, 88)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(11, 13)
        Me.Label14.TabIndex = 8
        Me.Label14.Tag = ""
        Me.Label14.Text = ""
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(405, 118)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(11, 13)
        Me.Label12.TabIndex = 9
        Me.Label12.Tag = ""
        Me.Label12.Text = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(405, 175)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(11, 13)
        Me.Label11.TabIndex = 10
        Me.Label11.Tag = ""
        Me.Label11.Text = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(405, 243)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(11, 13)
        Me.Label10.TabIndex = 11
        Me.Label10.Tag = ""
        Me.Label10.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(405, 283)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(11, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Tag = ""
        Me.Label8.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(405, 318)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Tag = ""
        Me.Label6.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(405, 363)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(11, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Tag = ""
        Me.Label5.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(405, 408)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(11, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Tag = ""
        Me.Label4.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(405, 453)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(11, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Tag = ""
        Me.Label1.Text = ""
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Red
        Me.Label35.Location = New System.Drawing.Point(405, 498)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(11, 13)
        Me.Label35.TabIndex = 17
        Me.Label35.Tag = ""
        Me.Label35.Text = ""
        '
        'cmb_verifyd
        '
        Me.cmb_verifyd.BackColor = System.Drawing.Color.White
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
        Me.cmb_verifyd.BaloonToolTip = CBalloonToolTip1
        Me.cmb_verifyd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_verifyd.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_verifyd.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_verifyd.ForeColor = System.Drawing.Color.Black
        Me.cmb_verifyd.FormattingEnabled = True
        Me.cmb_verifyd.LeaveColor = System.Drawing.Color.White
        Me.cmb_verifyd.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_verifyd.Location = New System.Drawing.Point(420, 590)
        Me.cmb_verifyd.Name = "cmb_verifyd"
        Me.cmb_verifyd.OnLeftRightMoveFocus = False
        Me.cmb_verifyd.Size = New System.Drawing.Size(500, 21)
        Me.cmb_verifyd.TabIndex = 18
        '
        'lbl_Sign
        '
        Me.lbl_Sign.AutoSize = True
        Me.lbl_Sign.Location = New System.Drawing.Point(40, 593)
        Me.lbl_Sign.Name = "lbl_Sign"
        Me.lbl_Sign.Size = New System.Drawing.Size(200, 13)
        Me.lbl_Sign.TabIndex = 19
        Me.lbl_Sign.Tag = "lbl_Sign"
        Me.lbl_Sign.Text = ""
        '
        'Txt_Com
        '
        Me.Txt_Com.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.Txt_Com.BackColor = System.Drawing.Color.White
        Me.Txt_Com.Backcolor1 = System.Drawing.Color.White
        Me.Txt_Com.ConnectToListView = False
        Me.Txt_Com.CustomInputTypeString = Nothing
        Me.Txt_Com.EnterColor = System.Drawing.Color.White
        Me.Txt_Com.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_Com.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_Com.ForeColor = System.Drawing.Color.Black
        Me.Txt_Com.HelpString = ""
        Me.Txt_Com.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Any_Character
        Me.Txt_Com.IsValidated = False
        Me.Txt_Com.LeaveColor = System.Drawing.Color.White
        Me.Txt_Com.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_Com.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_Com.ListView = Nothing
        Me.Txt_Com.Location = New System.Drawing.Point(420, 540)
        Me.Txt_Com.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_Com.MandatoryField = False
        Me.Txt_Com.Max = 0.0R
        Me.Txt_Com.MaxLength = 32767
        Me.Txt_Com.Min = 0.0R
        Me.Txt_Com.Multiline = True
        Me.Txt_Com.Name = "Txt_Com"
        Me.Txt_Com.OnEnterBackMoveFocus = False
        Me.Txt_Com.OnLeftRightMoveFocus = False
        Me.Txt_Com.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Zero
        Me.Txt_Com.RegularExpression = Nothing
        Me.Txt_Com.RegularExpressionErrorMessage = Nothing
        Me.Txt_Com.SearchColumnIndex = 0
        Me.Txt_Com.ShowHelp = False
        Me.Txt_Com.ShowMessage = False
        Me.Txt_Com.Size = New System.Drawing.Size(500, 40)
        Me.Txt_Com.TabIndex = 20
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(12, 543)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(19, 13)
        Me.Label27.TabIndex = 21
        Me.Label27.Tag = ""
        Me.Label27.Text = ""
        '
        'lblcom
        '
        Me.lblcom.AutoSize = True
        Me.lblcom.Location = New System.Drawing.Point(40, 543)
        Me.lblcom.Name = "lblcom"
        Me.lblcom.Size = New System.Drawing.Size(200, 13)
        Me.lblcom.TabIndex = 22
        Me.lblcom.Tag = "lblcom"
        Me.lblcom.Text = ""
        '
        'Txt_Summary
        '
        Me.Txt_Summary.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.Txt_Summary.BackColor = System.Drawing.Color.White
        Me.Txt_Summary.Backcolor1 = System.Drawing.Color.White
        Me.Txt_Summary.ConnectToListView = False
        Me.Txt_Summary.CustomInputTypeString = Nothing
        Me.Txt_Summary.EnterColor = System.Drawing.Color.White
        Me.Txt_Summary.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_Summary.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_Summary.ForeColor = System.Drawing.Color.Black
        Me.Txt_Summary.HelpString = ""
        Me.Txt_Summary.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Any_Character
        Me.Txt_Summary.IsValidated = False
        Me.Txt_Summary.LeaveColor = System.Drawing.Color.White
        Me.Txt_Summary.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_Summary.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_Summary.ListView = Nothing
        Me.Txt_Summary.Location = New System.Drawing.Point(420, 495)
        Me.Txt_Summary.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_Summary.MandatoryField = False
        Me.Txt_Summary.Max = 0.0R
        Me.Txt_Summary.MaxLength = 32767
        Me.Txt_Summary.Min = 0.0R
        Me.Txt_Summary.Multiline = True
        Me.Txt_Summary.Name = "Txt_Summary"
        Me.Txt_Summary.OnEnterBackMoveFocus = False
        Me.Txt_Summary.OnLeftRightMoveFocus = False
        Me.Txt_Summary.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Zero
        Me.Txt_Summary.RegularExpression = Nothing
        Me.Txt_Summary.RegularExpressionErrorMessage = Nothing
        Me.Txt_Summary.SearchColumnIndex = 0
        Me.Txt_Summary.ShowHelp = False
        Me.Txt_Summary.ShowMessage = False
        Me.Txt_Summary.Size = New System.Drawing.Size(500, 40)
        Me.Txt_Summary.TabIndex = 23
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 498)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(19, 13)
        Me.Label25.TabIndex = 24
        Me.Label25.Tag = ""
        Me.Label25.Text = ""
        '
        'lbl_summary
        '
        Me.lbl_summary.AutoSize = True
        Me.lbl_summary.Location = New System.Drawing.Point(40, 498)
        Me.lbl_summary.Name = "lbl_summary"
        Me.lbl_summary.Size = New System.Drawing.Size(200, 13)
        Me.lbl_summary.TabIndex = 25
        Me.lbl_summary.Tag = "lbl_summary"
        Me.lbl_summary.Text = ""
        '
        'Txt_other
        '
        Me.Txt_other.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.Txt_other.BackColor = System.Drawing.Color.White
        Me.Txt_other.Backcolor1 = System.Drawing.Color.White
        Me.Txt_other.ConnectToListView = False
        Me.Txt_other.CustomInputTypeString = Nothing
        Me.Txt_other.EnterColor = System.Drawing.Color.White
        Me.Txt_other.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_other.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_other.ForeColor = System.Drawing.Color.Black
        Me.Txt_other.HelpString = ""
        Me.Txt_other.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Any_Character
        Me.Txt_other.IsValidated = False
        Me.Txt_other.LeaveColor = System.Drawing.Color.White
        Me.Txt_other.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_other.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_other.ListView = Nothing
        Me.Txt_other.Location = New System.Drawing.Point(420, 450)
        Me.Txt_other.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_other.MandatoryField = False
        Me.Txt_other.Max = 0.0R
        Me.Txt_other.MaxLength = 32767
        Me.Txt_other.Min = 0.0R
        Me.Txt_other.Multiline = True
        Me.Txt_other.Name = "Txt_other"
        Me.Txt_other.OnEnterBackMoveFocus = False
        Me.Txt_other.OnLeftRightMoveFocus = False
        Me.Txt_other.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Zero
        Me.Txt_other.RegularExpression = Nothing
        Me.Txt_other.RegularExpressionErrorMessage = Nothing
        Me.Txt_other.SearchColumnIndex = 0
        Me.Txt_other.ShowHelp = False
        Me.Txt_other.ShowMessage = False
        Me.Txt_other.Size = New System.Drawing.Size(500, 40)
        Me.Txt_other.TabIndex = 26
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(12, 453)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(19, 13)
        Me.Label23.TabIndex = 27
        Me.Label23.Tag = ""
        Me.Label23.Text = ""
        '
        'lbother
        '
        Me.lbother.AutoSize = True
        Me.lbother.Location = New System.Drawing.Point(40, 453)
        Me.lbother.Name = "lbother"
        Me.lbother.Size = New System.Drawing.Size(200, 13)
        Me.lbother.TabIndex = 28
        Me.lbother.Tag = "lbother"
        Me.lbother.Text = ""
        '
        'Txt_Respect
        '
        Me.Txt_Respect.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.Txt_Respect.BackColor = System.Drawing.Color.White
        Me.Txt_Respect.Backcolor1 = System.Drawing.Color.White
        Me.Txt_Respect.ConnectToListView = False
        Me.Txt_Respect.CustomInputTypeString = Nothing
        Me.Txt_Respect.EnterColor = System.Drawing.Color.White
        Me.Txt_Respect.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_Respect.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_Respect.ForeColor = System.Drawing.Color.Black
        Me.Txt_Respect.HelpString = ""
        Me.Txt_Respect.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Any_Character
        Me.Txt_Respect.IsValidated = False
        Me.Txt_Respect.LeaveColor = System.Drawing.Color.White
        Me.Txt_Respect.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_Respect.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_Respect.ListView = Nothing
        Me.Txt_Respect.Location = New System.Drawing.Point(420, 405)
        Me.Txt_Respect.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_Respect.MandatoryField = False
        Me.Txt_Respect.Max = 0.0R
        Me.Txt_Respect.MaxLength = 32767
        Me.Txt_Respect.Min = 0.0R
        Me.Txt_Respect.Multiline = True
        Me.Txt_Respect.Name = "Txt_Respect"
        Me.Txt_Respect.OnEnterBackMoveFocus = False
        Me.Txt_Respect.OnLeftRightMoveFocus = False
        Me.Txt_Respect.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Zero
        Me.Txt_Respect.RegularExpression = Nothing
        Me.Txt_Respect.RegularExpressionErrorMessage = Nothing
        Me.Txt_Respect.SearchColumnIndex = 0
        Me.Txt_Respect.ShowHelp = False
        Me.Txt_Respect.ShowMessage = False
        Me.Txt_Respect.Size = New System.Drawing.Size(500, 40)
        Me.Txt_Respect.TabIndex = 29
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 408)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(19, 13)
        Me.Label21.TabIndex = 30
        Me.Label21.Tag = ""
        Me.Label21.Text = ""
        '
        'lblrespect
        '
        Me.lblrespect.AutoSize = True
        Me.lblrespect.Location = New System.Drawing.Point(40, 408)
        Me.lblrespect.Name = "lblrespect"
        Me.lblrespect.Size = New System.Drawing.Size(200, 13)
        Me.lblrespect.TabIndex = 31
        Me.lblrespect.Tag = "lblrespect"
        Me.lblrespect.Text = ""
        '
        'Txt_Particular
        '
        Me.Txt_Particular.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.Txt_Particular.BackColor = System.Drawing.Color.White
        Me.Txt_Particular.Backcolor1 = System.Drawing.Color.White
        Me.Txt_Particular.ConnectToListView = False
        Me.Txt_Particular.CustomInputTypeString = Nothing
        Me.Txt_Particular.EnterColor = System.Drawing.Color.White
        Me.Txt_Particular.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_Particular.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_Particular.ForeColor = System.Drawing.Color.Black
        Me.Txt_Particular.HelpString = ""
        Me.Txt_Particular.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Any_Character
        Me.Txt_Particular.IsValidated = False
        Me.Txt_Particular.LeaveColor = System.Drawing.Color.White
        Me.Txt_Particular.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_Particular.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_Particular.ListView = Nothing
        Me.Txt_Particular.Location = New System.Drawing.Point(420, 360)
        Me.Txt_Particular.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_Particular.MandatoryField = False
        Me.Txt_Particular.Max = 0.0R
        Me.Txt_Particular.MaxLength = 32767
        Me.Txt_Particular.Min = 0.0R
        Me.Txt_Particular.Multiline = True
        Me.Txt_Particular.Name = "Txt_Particular"
        Me.Txt_Particular.OnEnterBackMoveFocus = False
        Me.Txt_Particular.OnLeftRightMoveFocus = False
        Me.Txt_Particular.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Zero
        Me.Txt_Particular.RegularExpression = Nothing
        Me.Txt_Particular.RegularExpressionErrorMessage = Nothing
        Me.Txt_Particular.SearchColumnIndex = 0
        Me.Txt_Particular.ShowHelp = False
        Me.Txt_Particular.ShowMessage = False
        Me.Txt_Particular.Size = New System.Drawing.Size(500, 40)
        Me.Txt_Particular.TabIndex = 32
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 363)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(19, 13)
        Me.Label19.TabIndex = 33
        Me.Label19.Tag = ""
        Me.Label19.Text = ""
        '
        'lbl_participation
        '
        Me.lbl_participation.AutoSize = True
        Me.lbl_participation.Location = New System.Drawing.Point(40, 363)
        Me.lbl_participation.Name = "lbl_participation"
        Me.lbl_participation.Size = New System.Drawing.Size(200, 13)
        Me.lbl_participation.TabIndex = 34
        Me.lbl_participation.Tag = "lbl_participation"
        Me.lbl_participation.Text = ""
        '
        'Txt_Busseness
        '
        Me.Txt_Busseness.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.Txt_Busseness.BackColor = System.Drawing.Color.White
        Me.Txt_Busseness.Backcolor1 = System.Drawing.Color.White
        Me.Txt_Busseness.ConnectToListView = False
        Me.Txt_Busseness.CustomInputTypeString = Nothing
        Me.Txt_Busseness.EnterColor = System.Drawing.Color.White
        Me.Txt_Busseness.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_Busseness.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_Busseness.ForeColor = System.Drawing.Color.Black
        Me.Txt_Busseness.HelpString = ""
        Me.Txt_Busseness.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Any_Character
        Me.Txt_Busseness.IsValidated = False
        Me.Txt_Busseness.LeaveColor = System.Drawing.Color.White
        Me.Txt_Busseness.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_Busseness.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_Busseness.ListView = Nothing
        Me.Txt_Busseness.Location = New System.Drawing.Point(420, 315)
        Me.Txt_Busseness.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_Busseness.MandatoryField = False
        Me.Txt_Busseness.Max = 0.0R
        Me.Txt_Busseness.MaxLength = 32767
        Me.Txt_Busseness.Min = 0.0R
        Me.Txt_Busseness.Multiline = True
        Me.Txt_Busseness.Name = "Txt_Busseness"
        Me.Txt_Busseness.OnEnterBackMoveFocus = False
        Me.Txt_Busseness.OnLeftRightMoveFocus = False
        Me.Txt_Busseness.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Zero
        Me.Txt_Busseness.RegularExpression = Nothing
        Me.Txt_Busseness.RegularExpressionErrorMessage = Nothing
        Me.Txt_Busseness.SearchColumnIndex = 0
        Me.Txt_Busseness.ShowHelp = False
        Me.Txt_Busseness.ShowMessage = False
        Me.Txt_Busseness.Size = New System.Drawing.Size(500, 40)
        Me.Txt_Busseness.TabIndex = 35
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 318)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(19, 13)
        Me.Label18.TabIndex = 36
        Me.Label18.Tag = ""
        Me.Label18.Text = ""
        '
        'lblBuss
        '
        Me.lblBuss.AutoSize = True
        Me.lblBuss.Location = New System.Drawing.Point(40, 318)
        Me.lblBuss.Name = "lblBuss"
        Me.lblBuss.Size = New System.Drawing.Size(200, 13)
        Me.lblBuss.TabIndex = 37
        Me.lblBuss.Tag = "lblBuss"
        Me.lblBuss.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rgb_Wether)
        Me.GroupBox2.Controls.Add(Me.rubqoioum)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(420, 268)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 40)
        Me.GroupBox2.TabIndex = 38
        Me.GroupBox2.TabStop = False
        '
        'rgb_Wether
        '
        Me.rgb_Wether.AutoSize = True
        Me.rgb_Wether.Location = New System.Drawing.Point(110, 14)
        Me.rgb_Wether.Name = "rgb_Wether"
        Me.rgb_Wether.Size = New System.Drawing.Size(40, 17)
        Me.rgb_Wether.TabIndex = 1
        Me.rgb_Wether.Text = ""
        Me.rgb_Wether.UseVisualStyleBackColor = True
        '
        'rubqoioum
        '
        Me.rubqoioum.AutoSize = True
        Me.rubqoioum.Checked = True
        Me.rubqoioum.Location = New System.Drawing.Point(20, 14)
        Me.rubqoioum.Name = "rubqoioum"
        Me.rubqoioum.Size = New System.Drawing.Size(44, 17)
        Me.rubqoioum.TabIndex = 0
        Me.rubqoioum.TabStop = True
        Me.rubqoioum.Text = ""
        Me.rubqoioum.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 283)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(13, 13)
        Me.Label15.TabIndex = 39
        Me.Label15.Tag = ""
        Me.Label15.Text = ""
        '
        'lblwetherquo
        '
        Me.lblwetherquo.AutoSize = True
        Me.lblwetherquo.Location = New System.Drawing.Point(40, 283)
        Me.lblwetherquo.Name = "lblwetherquo"
        Me.lblwetherquo.Size = New System.Drawing.Size(200, 13)
        Me.lblwetherquo.TabIndex = 40
        Me.lblwetherquo.Tag = "lblwetherquo"
        Me.lblwetherquo.Text = ""
        '
        'Txt_Member
        '
        Me.Txt_Member.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.Txt_Member.BackColor = System.Drawing.Color.White
        Me.Txt_Member.Backcolor1 = System.Drawing.Color.White
        Me.Txt_Member.ConnectToListView = False
        Me.Txt_Member.CustomInputTypeString = Nothing
        Me.Txt_Member.EnterColor = System.Drawing.Color.White
        Me.Txt_Member.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_Member.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_Member.ForeColor = System.Drawing.Color.Black
        Me.Txt_Member.HelpString = ""
        Me.Txt_Member.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Numeric
        Me.Txt_Member.IsValidated = False
        Me.Txt_Member.LeaveColor = System.Drawing.Color.White
        Me.Txt_Member.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_Member.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_Member.ListView = Nothing
        Me.Txt_Member.Location = New System.Drawing.Point(420, 240)
        Me.Txt_Member.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_Member.MandatoryField = False
        Me.Txt_Member.Max = 0.0R
        Me.Txt_Member.MaxLength = 10
        Me.Txt_Member.Min = 0.0R
        Me.Txt_Member.Name = "Txt_Member"
        Me.Txt_Member.OnEnterBackMoveFocus = False
        Me.Txt_Member.OnLeftRightMoveFocus = False
        Me.Txt_Member.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Zero
        Me.Txt_Member.RegularExpression = Nothing
        Me.Txt_Member.RegularExpressionErrorMessage = Nothing
        Me.Txt_Member.SearchColumnIndex = 0
        Me.Txt_Member.ShowHelp = False
        Me.Txt_Member.ShowMessage = False
        Me.Txt_Member.Size = New System.Drawing.Size(100, 20)
        Me.Txt_Member.TabIndex = 41
        Me.Txt_Member.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 243)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(13, 13)
        Me.Label13.TabIndex = 42
        Me.Label13.Tag = ""
        Me.Label13.Text = ""
        '
        'lblMemberatt
        '
        Me.lblMemberatt.AutoSize = True
        Me.lblMemberatt.Location = New System.Drawing.Point(40, 243)
        Me.lblMemberatt.Name = "lblMemberatt"
        Me.lblMemberatt.Size = New System.Drawing.Size(200, 13)
        Me.lblMemberatt.TabIndex = 43
        Me.lblMemberatt.Tag = "lblMemberatt"
        Me.lblMemberatt.Text = ""
        '
        'Txt_Name
        '
        Me.Txt_Name.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.Txt_Name.BackColor = System.Drawing.Color.White
        Me.Txt_Name.Backcolor1 = System.Drawing.Color.White
        Me.Txt_Name.ConnectToListView = False
        Me.Txt_Name.CustomInputTypeString = Nothing
        Me.Txt_Name.EnterColor = System.Drawing.Color.White
        Me.Txt_Name.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_Name.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_Name.ForeColor = System.Drawing.Color.Black
        Me.Txt_Name.HelpString = ""
        Me.Txt_Name.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Any_Character
        Me.Txt_Name.IsValidated = False
        Me.Txt_Name.LeaveColor = System.Drawing.Color.White
        Me.Txt_Name.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_Name.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_Name.ListView = Nothing
        Me.Txt_Name.Location = New System.Drawing.Point(420, 210)
        Me.Txt_Name.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_Name.MandatoryField = False
        Me.Txt_Name.Max = 0.0R
        Me.Txt_Name.MaxLength = 32767
        Me.Txt_Name.Min = 0.0R
        Me.Txt_Name.Name = "Txt_Name"
        Me.Txt_Name.OnEnterBackMoveFocus = False
        Me.Txt_Name.OnLeftRightMoveFocus = False
        Me.Txt_Name.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Zero
        Me.Txt_Name.RegularExpression = Nothing
        Me.Txt_Name.RegularExpressionErrorMessage = Nothing
        Me.Txt_Name.SearchColumnIndex = 0
        Me.Txt_Name.ShowHelp = False
        Me.Txt_Name.ShowMessage = False
        Me.Txt_Name.Size = New System.Drawing.Size(500, 20)
        Me.Txt_Name.TabIndex = 44
        '
        'lblsrr
        '
        Me.lblsrr.AutoSize = True
        Me.lblsrr.Location = New System.Drawing.Point(12, 213)
        Me.lblsrr.Name = "lblsrr"
        Me.lblsrr.Size = New System.Drawing.Size(13, 13)
        Me.lblsrr.TabIndex = 45
        Me.lblsrr.Tag = ""
        Me.lblsrr.Text = ""
        '
        'lblchName
        '
        Me.lblchName.AutoSize = True
        Me.lblchName.Location = New System.Drawing.Point(40, 213)
        Me.lblchName.Name = "lblchName"
        Me.lblchName.Size = New System.Drawing.Size(200, 13)
        Me.lblchName.TabIndex = 46
        Me.lblchName.Tag = "lblchName"
        Me.lblchName.Text = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Reb_AGM_No)
        Me.GroupBox4.Controls.Add(Me.rub_AGM)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(420, 160)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(200, 40)
        Me.GroupBox4.TabIndex = 47
        Me.GroupBox4.TabStop = False
        '
        'Reb_AGM_No
        '
        Me.Reb_AGM_No.AutoSize = True
        Me.Reb_AGM_No.Location = New System.Drawing.Point(110, 14)
        Me.Reb_AGM_No.Name = "Reb_AGM_No"
        Me.Reb_AGM_No.Size = New System.Drawing.Size(40, 17)
        Me.Reb_AGM_No.TabIndex = 1
        Me.Reb_AGM_No.Text = ""
        Me.Reb_AGM_No.UseVisualStyleBackColor = True
        '
        'rub_AGM
        '
        Me.rub_AGM.AutoSize = True
        Me.rub_AGM.Checked = True
        Me.rub_AGM.Location = New System.Drawing.Point(20, 14)
        Me.rub_AGM.Name = "rub_AGM"
        Me.rub_AGM.Size = New System.Drawing.Size(44, 17)
        Me.rub_AGM.TabIndex = 0
        Me.rub_AGM.TabStop = True
        Me.rub_AGM.Text = ""
        Me.rub_AGM.UseVisualStyleBackColor = True
        '
        'lblSr
        '
        Me.lblSr.AutoSize = True
        Me.lblSr.Location = New System.Drawing.Point(12, 175)
        Me.lblSr.Name = "lblSr"
        Me.lblSr.Size = New System.Drawing.Size(13, 13)
        Me.lblSr.TabIndex = 48
        Me.lblSr.Tag = ""
        Me.lblSr.Text = ""
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(40, 175)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(200, 13)
        Me.lblName.TabIndex = 49
        Me.lblName.Tag = "lblName"
        Me.lblName.Text = ""
        '
        'txt_VenueCompany
        '
        Me.txt_VenueCompany.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_VenueCompany.BackColor = System.Drawing.Color.White
        Me.txt_VenueCompany.Backcolor1 = System.Drawing.Color.White
        Me.txt_VenueCompany.ConnectToListView = False
        Me.txt_VenueCompany.CustomInputTypeString = Nothing
        Me.txt_VenueCompany.EnterColor = System.Drawing.Color.White
        Me.txt_VenueCompany.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_VenueCompany.EnterForeColor = System.Drawing.Color.Black
        Me.txt_VenueCompany.ForeColor = System.Drawing.Color.Black
        Me.txt_VenueCompany.HelpString = ""
        Me.txt_VenueCompany.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Any_Character
        Me.txt_VenueCompany.IsValidated = False
        Me.txt_VenueCompany.LeaveColor = System.Drawing.Color.White
        Me.txt_VenueCompany.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_VenueCompany.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_VenueCompany.ListView = Nothing
        Me.txt_VenueCompany.Location = New System.Drawing.Point(420, 115)
        Me.txt_VenueCompany.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_VenueCompany.MandatoryField = False
        Me.txt_VenueCompany.Max = 0.0R
        Me.txt_VenueCompany.MaxLength = 32767
        Me.txt_VenueCompany.Min = 0.0R
        Me.txt_VenueCompany.Multiline = True
        Me.txt_VenueCompany.Name = "txt_VenueCompany"
        Me.txt_VenueCompany.OnEnterBackMoveFocus = False
        Me.txt_VenueCompany.OnLeftRightMoveFocus = False
        Me.txt_VenueCompany.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Zero
        Me.txt_VenueCompany.RegularExpression = Nothing
        Me.txt_VenueCompany.RegularExpressionErrorMessage = Nothing
        Me.txt_VenueCompany.SearchColumnIndex = 0
        Me.txt_VenueCompany.ShowHelp = False
        Me.txt_VenueCompany.ShowMessage = False
        Me.txt_VenueCompany.Size = New System.Drawing.Size(500, 40)
        Me.txt_VenueCompany.TabIndex = 50
        '
        'lblAnnualMe
        '
        Me.lblAnnualMe.AutoSize = True
        Me.lblAnnualMe.Location = New System.Drawing.Point(40, 118)
        Me.lblAnnualMe.Name = "lblAnnualMe"
        Me.lblAnnualMe.Size = New System.Drawing.Size(200, 13)
        Me.lblAnnualMe.TabIndex = 51
        Me.lblAnnualMe.Tag = "lblAnnualMe"
        Me.lblAnnualMe.Text = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 118)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 52
        Me.Label7.Tag = ""
        Me.Label7.Text = ""
        '
        'dtp_EndDate
        '
        Me.dtp_EndDate.Checked = False
        Me.dtp_EndDate.CustomFormat = ""
        Me.dtp_EndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_EndDate.Location = New System.Drawing.Point(420, 54)
        Me.dtp_EndDate.Name = "dtp_EndDate"
        Me.dtp_EndDate.ShowCheckBox = True
        Me.dtp_EndDate.ShowUpDown = True
        Me.dtp_EndDate.Size = New System.Drawing.Size(150, 20)
        Me.dtp_EndDate.TabIndex = 53
        '
        'lblEnddate
        '
        Me.lblEnddate.AutoSize = True
        Me.lblEnddate.Location = New System.Drawing.Point(40, 58)
        Me.lblEnddate.Name = "lblEnddate"
        Me.lblEnddate.Size = New System.Drawing.Size(200, 13)
        Me.lblEnddate.TabIndex = 54
        Me.lblEnddate.Tag = "lblEnddate"
        Me.lblEnddate.Text = ""
        '
        'dtp_StrartDate
        '
        Me.dtp_StrartDate.Checked = False
        Me.dtp_StrartDate.CustomFormat = ""
        Me.dtp_StrartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_StrartDate.Location = New System.Drawing.Point(420, 24)
        Me.dtp_StrartDate.Name = "dtp_StrartDate"
        Me.dtp_StrartDate.ShowCheckBox = True
        Me.dtp_StrartDate.ShowUpDown = True
        Me.dtp_StrartDate.Size = New System.Drawing.Size(150, 20)
        Me.dtp_StrartDate.TabIndex = 55
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Location = New System.Drawing.Point(40, 28)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(200, 13)
        Me.lblStartDate.TabIndex = 56
        Me.lblStartDate.Tag = "lblStartDate"
        Me.lblStartDate.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 57
        Me.Label3.Tag = ""
        Me.Label3.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 58
        Me.Label2.Tag = ""
        Me.Label2.Text = ""
        '
        'bl_DateAnuMeeting
        '
        Me.bl_DateAnuMeeting.AutoSize = True
        Me.bl_DateAnuMeeting.Location = New System.Drawing.Point(40, 88)
        Me.bl_DateAnuMeeting.Name = "bl_DateAnuMeeting"
        Me.bl_DateAnuMeeting.Size = New System.Drawing.Size(200, 13)
        Me.bl_DateAnuMeeting.TabIndex = 59
        Me.bl_DateAnuMeeting.Tag = "bl_DateAnuMeeting"
        Me.bl_DateAnuMeeting.Text = ""
        '
        'Txt_Dateofissue
        '
        Me.Txt_Dateofissue.Checked = False
        Me.Txt_Dateofissue.CustomFormat = ""
        Me.Txt_Dateofissue.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Txt_Dateofissue.Location = New System.Drawing.Point(420, 84)
        Me.Txt_Dateofissue.Name = "Txt_Dateofissue"
        Me.Txt_Dateofissue.ShowCheckBox = True
        Me.Txt_Dateofissue.Size = New System.Drawing.Size(150, 20)
        Me.Txt_Dateofissue.TabIndex = 60
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 61
        Me.Label9.Tag = ""
        Me.Label9.Text = ""
        '
        'lbl_Dateofissue
        '
        Me.lbl_Dateofissue.AutoSize = True
        Me.lbl_Dateofissue.Location = New System.Drawing.Point(780, 88)
        Me.lbl_Dateofissue.Name = "lbl_Dateofissue"
        Me.lbl_Dateofissue.Size = New System.Drawing.Size(100, 13)
        Me.lbl_Dateofissue.TabIndex = 62
        Me.lbl_Dateofissue.Tag = ""
        Me.lbl_Dateofissue.Text = ""
        '
        'btn_GeneratePDF
        '
        Me.btn_GeneratePDF.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_GeneratePDF.Image = My.Resources.Report
        Me.btn_GeneratePDF.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_GeneratePDF.Location = New System.Drawing.Point(560, 700)
        Me.btn_GeneratePDF.Name = "btn_GeneratePDF"
        Me.btn_GeneratePDF.Size = New System.Drawing.Size(130, 30)
        Me.btn_GeneratePDF.TabIndex = 5
        Me.btn_GeneratePDF.Text = ""
        Me.btn_GeneratePDF.UseVisualStyleBackColor = True
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = My.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(700, 700)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(120, 30)
        Me.btn_save.TabIndex = 6
        Me.btn_save.Text = ""
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = My.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(830, 700)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(120, 30)
        Me.btn_Close.TabIndex = 7
        Me.btn_Close.Text = ""
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'btn_UplTemp
        '
        Me.btn_UplTemp.BackColor = System.Drawing.Color.Transparent
        Me.btn_UplTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_UplTemp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_UplTemp.Location = New System.Drawing.Point(12, 700)
        Me.btn_UplTemp.Name = "btn_UplTemp"
        Me.btn_UplTemp.Size = New System.Drawing.Size(140, 30)
        Me.btn_UplTemp.TabIndex = 4
        Me.btn_UplTemp.Text = ""
        Me.btn_UplTemp.UseVisualStyleBackColor = False
        '
        'FormMGT_15vb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(964, 742)
        Me.Controls.Add(Me.btn_UplTemp)
        Me.Controls.Add(Me.btn_GeneratePDF)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.lbl_frm_no)
        Me.Controls.Add(Me.lbl_sectioc_pursuant)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "FormMGT_15vb"
        Me.Text = ""
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents lbl_frm_no As System.Windows.Forms.Label
    Friend WithEvents lbl_sectioc_pursuant As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblStartDate As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents bl_DateAnuMeeting As System.Windows.Forms.Label
    Friend WithEvents Txt_Dateofissue As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_Dateofissue As System.Windows.Forms.Label
    Friend WithEvents dtp_EndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblEnddate As System.Windows.Forms.Label
    Friend WithEvents lblAnnualMe As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_VenueCompany As WebControl.WebTextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Reb_AGM_No As System.Windows.Forms.RadioButton
    Friend WithEvents rub_AGM As System.Windows.Forms.RadioButton
    Friend WithEvents lblSr As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblsrr As System.Windows.Forms.Label
    Friend WithEvents lblchName As System.Windows.Forms.Label
    Friend WithEvents Txt_Name As WebControl.WebTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblMemberatt As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblBuss As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rgb_Wether As System.Windows.Forms.RadioButton
    Friend WithEvents rubqoioum As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblwetherquo As System.Windows.Forms.Label
    Friend WithEvents Txt_Member As WebControl.WebTextBox
    Friend WithEvents Txt_Respect As WebControl.WebTextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblrespect As System.Windows.Forms.Label
    Friend WithEvents Txt_Particular As WebControl.WebTextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lbl_participation As System.Windows.Forms.Label
    Friend WithEvents Txt_Busseness As WebControl.WebTextBox
    Friend WithEvents Txt_other As WebControl.WebTextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lbother As System.Windows.Forms.Label
    Friend WithEvents Txt_Com As WebControl.WebTextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lblcom As System.Windows.Forms.Label
    Friend WithEvents Txt_Summary As WebControl.WebTextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lbl_summary As System.Windows.Forms.Label
    Friend WithEvents btn_GeneratePDF As System.Windows.Forms.Button
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents dtp_StrartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents cmb_verifyd As WebControl.WebCombo
    Friend WithEvents lbl_Sign As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Txt_Day As WebControl.WebTextBox
    Friend WithEvents LblDay As System.Windows.Forms.Label
    Friend WithEvents btn_UplTemp As System.Windows.Forms.Button

End Class
