<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormINC29ParposedName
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Txt_Finish = New WebControl.WebTextBox()
        Me.lbl_finish = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Txt_Spacify = New WebControl.WebTextBox()
        Me.lbl_specify = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.rub_basedN = New System.Windows.Forms.RadioButton()
        Me.rub_basedY = New System.Windows.Forms.RadioButton()
        Me.lbl_baseed = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.lbl_namecom = New System.Windows.Forms.Label()
        Me.lbl_Cin = New System.Windows.Forms.Label()
        Me.Txt_company = New WebControl.WebTextBox()
        Me.btn_prefill = New System.Windows.Forms.Button()
        Me.txt_CIN = New WebControl.WebTextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.rub_parNamN = New System.Windows.Forms.RadioButton()
        Me.rub_parposedNam = New System.Windows.Forms.RadioButton()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.lbl_parposedName = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.rub_IncN = New System.Windows.Forms.RadioButton()
        Me.rub_incY = New System.Windows.Forms.RadioButton()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.lbl_parNamInc = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.rub_apporbalNo = New System.Windows.Forms.RadioButton()
        Me.rub_approbalY = New System.Windows.Forms.RadioButton()
        Me.lbl_apporabal = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.rub_forgin = New System.Windows.Forms.RadioButton()
        Me.rub_Indian = New System.Windows.Forms.RadioButton()
        Me.lbl_wethNamesim = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.rub_yesN = New System.Windows.Forms.RadioButton()
        Me.rub_yesY = New System.Windows.Forms.RadioButton()
        Me.lbl_yesw = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.rub_parmotorN = New System.Windows.Forms.RadioButton()
        Me.rub_parmotorY = New System.Windows.Forms.RadioButton()
        Me.lbl_parmotor = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Txt_staterr = New WebControl.WebTextBox()
        Me.lbl_statelanguge = New System.Windows.Forms.Label()
        Me.Txt_signifince = New WebControl.WebTextBox()
        Me.lbl_siginfince = New System.Windows.Forms.Label()
        Me.Txt_prposed = New WebControl.WebTextBox()
        Me.lbl_parpose = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.lbl_particulars = New System.Windows.Forms.Label()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label74)
        Me.GroupBox1.Controls.Add(Me.Label77)
        Me.GroupBox1.Controls.Add(Me.Txt_Finish)
        Me.GroupBox1.Controls.Add(Me.lbl_finish)
        Me.GroupBox1.Controls.Add(Me.Label75)
        Me.GroupBox1.Controls.Add(Me.Label76)
        Me.GroupBox1.Controls.Add(Me.Txt_Spacify)
        Me.GroupBox1.Controls.Add(Me.lbl_specify)
        Me.GroupBox1.Controls.Add(Me.GroupBox15)
        Me.GroupBox1.Controls.Add(Me.lbl_baseed)
        Me.GroupBox1.Controls.Add(Me.Label72)
        Me.GroupBox1.Controls.Add(Me.lbl_namecom)
        Me.GroupBox1.Controls.Add(Me.lbl_Cin)
        Me.GroupBox1.Controls.Add(Me.Txt_company)
        Me.GroupBox1.Controls.Add(Me.btn_prefill)
        Me.GroupBox1.Controls.Add(Me.txt_CIN)
        Me.GroupBox1.Controls.Add(Me.Label58)
        Me.GroupBox1.Controls.Add(Me.Label61)
        Me.GroupBox1.Controls.Add(Me.Label56)
        Me.GroupBox1.Controls.Add(Me.Label59)
        Me.GroupBox1.Controls.Add(Me.GroupBox11)
        Me.GroupBox1.Controls.Add(Me.Label62)
        Me.GroupBox1.Controls.Add(Me.lbl_parposedName)
        Me.GroupBox1.Controls.Add(Me.GroupBox12)
        Me.GroupBox1.Controls.Add(Me.Label65)
        Me.GroupBox1.Controls.Add(Me.lbl_parNamInc)
        Me.GroupBox1.Controls.Add(Me.GroupBox13)
        Me.GroupBox1.Controls.Add(Me.lbl_apporabal)
        Me.GroupBox1.Controls.Add(Me.GroupBox14)
        Me.GroupBox1.Controls.Add(Me.lbl_wethNamesim)
        Me.GroupBox1.Controls.Add(Me.GroupBox10)
        Me.GroupBox1.Controls.Add(Me.lbl_yesw)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.Label53)
        Me.GroupBox1.Controls.Add(Me.GroupBox9)
        Me.GroupBox1.Controls.Add(Me.lbl_parmotor)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.Txt_staterr)
        Me.GroupBox1.Controls.Add(Me.lbl_statelanguge)
        Me.GroupBox1.Controls.Add(Me.Txt_signifince)
        Me.GroupBox1.Controls.Add(Me.lbl_siginfince)
        Me.GroupBox1.Controls.Add(Me.Txt_prposed)
        Me.GroupBox1.Controls.Add(Me.lbl_parpose)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.lbl_particulars)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1010, 380)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(330, 178)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 14)
        Me.Label5.TabIndex = 184
        Me.Label5.Text = "*"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(94, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 14)
        Me.Label3.TabIndex = 185
        Me.Label3.Text = "*"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(328, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 14)
        Me.Label2.TabIndex = 186
        Me.Label2.Text = "*"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 8.17!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(569, 79)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 14)
        Me.Label1.TabIndex = 249
        Me.Label1.Text = "(Optional for other)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Black", 8.17!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(569, 54)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 14)
        Me.Label4.TabIndex = 250
        Me.Label4.Text = "(Max 200 digit)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Red
        Me.Label74.Location = New System.Drawing.Point(388, 129)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(13, 14)
        Me.Label74.TabIndex = 292
        Me.Label74.Text = "*"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(412, 129)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(99, 14)
        Me.Label77.TabIndex = 270
        Me.Label77.Tag = ""
        Me.Label77.Text = "Specify Other"
        '
        'Txt_Finish
        '
        Me.Txt_Finish.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.No_Format
        Me.Txt_Finish.BackColor = System.Drawing.Color.White
        Me.Txt_Finish.Backcolor1 = System.Drawing.Color.White
        Me.Txt_Finish.ConnectToListView = False
        Me.Txt_Finish.CustomInputTypeString = Nothing
        Me.Txt_Finish.EnterColor = System.Drawing.Color.White
        Me.Txt_Finish.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_Finish.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_Finish.ForeColor = System.Drawing.Color.Black
        Me.Txt_Finish.HelpString = ""
        Me.Txt_Finish.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Alphanum
        Me.Txt_Finish.IsValidated = False
        Me.Txt_Finish.LeaveColor = System.Drawing.Color.White
        Me.Txt_Finish.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_Finish.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_Finish.ListView = Nothing
        Me.Txt_Finish.Location = New System.Drawing.Point(415, 145)
        Me.Txt_Finish.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_Finish.MandatoryField = False
        Me.Txt_Finish.Max = CType(989464, Long)
        Me.Txt_Finish.MaxLength = 80
        Me.Txt_Finish.Min = CType(-450479, Long)
        Me.Txt_Finish.Multiline = True
        Me.Txt_Finish.Name = "Txt_Finish"
        Me.Txt_Finish.OnEnterBackMoveFocus = False
        Me.Txt_Finish.OnLeftRightMoveFocus = False
        Me.Txt_Finish.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.No_Precision
        Me.Txt_Finish.RegularExpression = Nothing
        Me.Txt_Finish.RegularExpressionErrorMessage = Nothing
        Me.Txt_Finish.SearchColumnIndex = 0
        Me.Txt_Finish.ShowHelp = False
        Me.Txt_Finish.ShowMessage = False
        Me.Txt_Finish.Size = New System.Drawing.Size(255, 101)
        Me.Txt_Finish.TabIndex = 271
        '
        'lbl_finish
        '
        Me.lbl_finish.AutoSize = True
        Me.lbl_finish.Font = New System.Drawing.Font("Arial Black", 8.17!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_finish.Location = New System.Drawing.Point(16, 152)
        Me.lbl_finish.Name = "lbl_finish"
        Me.lbl_finish.Size = New System.Drawing.Size(67, 14)
        Me.lbl_finish.TabIndex = 289
        Me.lbl_finish.Tag = "Designation of Authorised Person"
        Me.lbl_finish.Text = "Designation"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Red
        Me.Label75.Location = New System.Drawing.Point(696, 56)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(13, 14)
        Me.Label75.TabIndex = 294
        Me.Label75.Text = "*"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(707, 56)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(99, 14)
        Me.Label76.TabIndex = 251
        Me.Label76.Tag = ""
        Me.Label76.Text = "Specify Other"
        '
        'Txt_Spacify
        '
        Me.Txt_Spacify.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.No_Format
        Me.Txt_Spacify.BackColor = System.Drawing.Color.White
        Me.Txt_Spacify.Backcolor1 = System.Drawing.Color.White
        Me.Txt_Spacify.ConnectToListView = False
        Me.Txt_Spacify.CustomInputTypeString = Nothing
        Me.Txt_Spacify.EnterColor = System.Drawing.Color.White
        Me.Txt_Spacify.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_Spacify.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_Spacify.ForeColor = System.Drawing.Color.Black
        Me.Txt_Spacify.HelpString = ""
        Me.Txt_Spacify.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Alphanum
        Me.Txt_Spacify.IsValidated = False
        Me.Txt_Spacify.LeaveColor = System.Drawing.Color.White
        Me.Txt_Spacify.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_Spacify.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_Spacify.ListView = Nothing
        Me.Txt_Spacify.Location = New System.Drawing.Point(710, 73)
        Me.Txt_Spacify.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_Spacify.MandatoryField = False
        Me.Txt_Spacify.Max = CType(989464, Long)
        Me.Txt_Spacify.MaxLength = 80
        Me.Txt_Spacify.Min = CType(-450479, Long)
        Me.Txt_Spacify.Multiline = True
        Me.Txt_Spacify.Name = "Txt_Spacify"
        Me.Txt_Spacify.OnEnterBackMoveFocus = False
        Me.Txt_Spacify.OnLeftRightMoveFocus = False
        Me.Txt_Spacify.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.No_Precision
        Me.Txt_Spacify.RegularExpression = Nothing
        Me.Txt_Spacify.RegularExpressionErrorMessage = Nothing
        Me.Txt_Spacify.SearchColumnIndex = 0
        Me.Txt_Spacify.ShowHelp = False
        Me.Txt_Spacify.ShowMessage = False
        Me.Txt_Spacify.Size = New System.Drawing.Size(291, 101)
        Me.Txt_Spacify.TabIndex = 252
        '
        'lbl_specify
        '
        Me.lbl_specify.AutoSize = True
        Me.lbl_specify.Font = New System.Drawing.Font("Arial Black", 8.17!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_specify.Location = New System.Drawing.Point(656, 56)
        Me.lbl_specify.Name = "lbl_specify"
        Me.lbl_specify.Size = New System.Drawing.Size(39, 14)
        Me.lbl_specify.TabIndex = 287
        Me.lbl_specify.Tag = "Residency of Authorised Person"
        Me.lbl_specify.Text = "State"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.rub_basedN)
        Me.GroupBox15.Controls.Add(Me.rub_basedY)
        Me.GroupBox15.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15.ForeColor = System.Drawing.Color.Black
        Me.GroupBox15.Location = New System.Drawing.Point(110, 75)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(183, 26)
        Me.GroupBox15.TabIndex = 269
        Me.GroupBox15.TabStop = False
        '
        'rub_basedN
        '
        Me.rub_basedN.AutoSize = True
        Me.rub_basedN.Location = New System.Drawing.Point(15, 7)
        Me.rub_basedN.Name = "rub_basedN"
        Me.rub_basedN.Size = New System.Drawing.Size(39, 17)
        Me.rub_basedN.TabIndex = 0
        Me.rub_basedN.Tag = "No"
        Me.rub_basedN.Text = "No"
        Me.rub_basedN.UseVisualStyleBackColor = True
        '
        'rub_basedY
        '
        Me.rub_basedY.AutoSize = True
        Me.rub_basedY.Location = New System.Drawing.Point(79, 7)
        Me.rub_basedY.Name = "rub_basedY"
        Me.rub_basedY.Size = New System.Drawing.Size(44, 17)
        Me.rub_basedY.TabIndex = 0
        Me.rub_basedY.Tag = "Yes"
        Me.rub_basedY.Text = "Yes"
        Me.rub_basedY.UseVisualStyleBackColor = True
        '
        'lbl_baseed
        '
        Me.lbl_baseed.AutoSize = True
        Me.lbl_baseed.Font = New System.Drawing.Font("Arial Black", 8.17!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_baseed.Location = New System.Drawing.Point(8, 80)
        Me.lbl_baseed.Name = "lbl_baseed"
        Me.lbl_baseed.Size = New System.Drawing.Size(93, 14)
        Me.lbl_baseed.TabIndex = 283
        Me.lbl_baseed.Tag = "Authorised Person propose a Name on Form INC-29"
        Me.lbl_baseed.Text = "Include a Name"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(297, 34)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(13, 14)
        Me.Label72.TabIndex = 229
        Me.Label72.Tag = ""
        Me.Label72.Text = "*"
        '
        'lbl_namecom
        '
        Me.lbl_namecom.AutoSize = True
        Me.lbl_namecom.Font = New System.Drawing.Font("Arial Black", 8.17!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_namecom.Location = New System.Drawing.Point(24, 175)
        Me.lbl_namecom.Name = "lbl_namecom"
        Me.lbl_namecom.Size = New System.Drawing.Size(79, 14)
        Me.lbl_namecom.TabIndex = 288
        Me.lbl_namecom.Tag = "If already registered"
        Me.lbl_namecom.Text = "New Name"
        '
        'lbl_Cin
        '
        Me.lbl_Cin.AutoSize = True
        Me.lbl_Cin.Font = New System.Drawing.Font("Arial Black", 8.17!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cin.Location = New System.Drawing.Point(13, 107)
        Me.lbl_Cin.Name = "lbl_Cin"
        Me.lbl_Cin.Size = New System.Drawing.Size(74, 14)
        Me.lbl_Cin.TabIndex = 286
        Me.lbl_Cin.Tag = "If already registered"
        Me.lbl_Cin.Text = "Enter CIN No"
        '
        'Txt_company
        '
        Me.Txt_company.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.No_Format
        Me.Txt_company.BackColor = System.Drawing.Color.White
        Me.Txt_company.Backcolor1 = System.Drawing.Color.White
        Me.Txt_company.ConnectToListView = False
        Me.Txt_company.CustomInputTypeString = Nothing
        Me.Txt_company.EnterColor = System.Drawing.Color.White
        Me.Txt_company.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_company.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_company.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_company.ForeColor = System.Drawing.Color.Black
        Me.Txt_company.HelpString = ""
        Me.Txt_company.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Alphanum
        Me.Txt_company.IsValidated = False
        Me.Txt_company.LeaveColor = System.Drawing.Color.White
        Me.Txt_company.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_company.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_company.ListView = Nothing
        Me.Txt_company.Location = New System.Drawing.Point(108, 171)
        Me.Txt_company.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_company.MandatoryField = False
        Me.Txt_company.Max = CType(989464, Long)
        Me.Txt_company.Min = CType(-450479, Long)
        Me.Txt_company.Name = "Txt_company"
        Me.Txt_company.OnEnterBackMoveFocus = False
        Me.Txt_company.OnLeftRightMoveFocus = False
        Me.Txt_company.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.No_Precision
        Me.Txt_company.RegularExpression = Nothing
        Me.Txt_company.RegularExpressionErrorMessage = Nothing
        Me.Txt_company.SearchColumnIndex = 0
        Me.Txt_company.ShowHelp = False
        Me.Txt_company.ShowMessage = False
        Me.Txt_company.Size = New System.Drawing.Size(583, 19)
        Me.Txt_company.TabIndex = 251
        '
        'btn_prefill
        '
        Me.btn_prefill.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_prefill.Location = New System.Drawing.Point(110, 191)
        Me.btn_prefill.Name = "btn_prefill"
        Me.btn_prefill.Size = New System.Drawing.Size(103, 18)
        Me.btn_prefill.TabIndex = 285
        Me.btn_prefill.Text = "Prefill"
        Me.btn_prefill.UseVisualStyleBackColor = True
        '
        'txt_CIN
        '
        Me.txt_CIN.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.No_Format
        Me.txt_CIN.BackColor = System.Drawing.Color.White
        Me.txt_CIN.Backcolor1 = System.Drawing.Color.White
        Me.txt_CIN.ConnectToListView = False
        Me.txt_CIN.CustomInputTypeString = Nothing
        Me.txt_CIN.EnterColor = System.Drawing.Color.White
        Me.txt_CIN.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_CIN.EnterForeColor = System.Drawing.Color.Black
        Me.txt_CIN.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_CIN.ForeColor = System.Drawing.Color.Black
        Me.txt_CIN.HelpString = ""
        Me.txt_CIN.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Alphanum
        Me.txt_CIN.IsValidated = False
        Me.txt_CIN.LeaveColor = System.Drawing.Color.White
        Me.txt_CIN.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_CIN.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_CIN.ListView = Nothing
        Me.txt_CIN.Location = New System.Drawing.Point(110, 122)
        Me.txt_CIN.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_CIN.MandatoryField = False
        Me.txt_CIN.Max = CType(989464, Long)
        Me.txt_CIN.MaxLength = 100
        Me.txt_CIN.Min = CType(-450479, Long)
        Me.txt_CIN.Name = "txt_CIN"
        Me.txt_CIN.OnEnterBackMoveFocus = False
        Me.txt_CIN.OnLeftRightMoveFocus = False
        Me.txt_CIN.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.No_Precision
        Me.txt_CIN.RegularExpression = Nothing
        Me.txt_CIN.RegularExpressionErrorMessage = Nothing
        Me.txt_CIN.SearchColumnIndex = 0
        Me.txt_CIN.ShowHelp = False
        Me.txt_CIN.ShowMessage = False
        Me.txt_CIN.Size = New System.Drawing.Size(250, 19)
        Me.txt_CIN.TabIndex = 283
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Red
        Me.Label58.Location = New System.Drawing.Point(95, 80)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(13, 14)
        Me.Label58.TabIndex = 264
        Me.Label58.Text = "*"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Red
        Me.Label61.Location = New System.Drawing.Point(127, 241)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(13, 14)
        Me.Label61.TabIndex = 265
        Me.Label61.Text = "*"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(141, 241)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(99, 14)
        Me.Label56.TabIndex = 273
        Me.Label56.Tag = ""
        Me.Label56.Text = "Specify Other"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(8, 241)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(117, 14)
        Me.Label59.TabIndex = 274
        Me.Label59.Tag = ""
        Me.Label59.Text = "Other Particulars"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.rub_parNamN)
        Me.GroupBox11.Controls.Add(Me.rub_parposedNam)
        Me.GroupBox11.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.ForeColor = System.Drawing.Color.Black
        Me.GroupBox11.Location = New System.Drawing.Point(111, 198)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(182, 28)
        Me.GroupBox11.TabIndex = 275
        Me.GroupBox11.TabStop = False
        '
        'rub_parNamN
        '
        Me.rub_parNamN.AutoSize = True
        Me.rub_parNamN.Location = New System.Drawing.Point(19, 8)
        Me.rub_parNamN.Name = "rub_parNamN"
        Me.rub_parNamN.Size = New System.Drawing.Size(39, 17)
        Me.rub_parNamN.TabIndex = 0
        Me.rub_parNamN.Tag = "No"
        Me.rub_parNamN.Text = "No"
        Me.rub_parNamN.UseVisualStyleBackColor = True
        '
        'rub_parposedNam
        '
        Me.rub_parposedNam.AutoSize = True
        Me.rub_parposedNam.Location = New System.Drawing.Point(85, 8)
        Me.rub_parposedNam.Name = "rub_parposedNam"
        Me.rub_parposedNam.Size = New System.Drawing.Size(44, 17)
        Me.rub_parposedNam.TabIndex = 0
        Me.rub_parposedNam.Tag = "Yes"
        Me.rub_parposedNam.Text = "Yes"
        Me.rub_parposedNam.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(18, 199)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(88, 14)
        Me.Label62.TabIndex = 280
        Me.Label62.Tag = ""
        Me.Label62.Text = "Indian National"
        '
        'lbl_parposedName
        '
        Me.lbl_parposedName.AutoSize = True
        Me.lbl_parposedName.Font = New System.Drawing.Font("Arial Black", 8.17!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_parposedName.Location = New System.Drawing.Point(122, 173)
        Me.lbl_parposedName.Name = "lbl_parposedName"
        Me.lbl_parposedName.Size = New System.Drawing.Size(135, 14)
        Me.lbl_parposedName.TabIndex = 278
        Me.lbl_parposedName.Tag = "If already registered then exact name of company"
        Me.lbl_parposedName.Text = "Name of Company"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.rub_IncN)
        Me.GroupBox12.Controls.Add(Me.rub_incY)
        Me.GroupBox12.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.ForeColor = System.Drawing.Color.Black
        Me.GroupBox12.Location = New System.Drawing.Point(111, 151)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(182, 25)
        Me.GroupBox12.TabIndex = 279
        Me.GroupBox12.TabStop = False
        '
        'rub_IncN
        '
        Me.rub_IncN.AutoSize = True
        Me.rub_IncN.Location = New System.Drawing.Point(21, 7)
        Me.rub_IncN.Name = "rub_IncN"
        Me.rub_IncN.Size = New System.Drawing.Size(39, 17)
        Me.rub_IncN.TabIndex = 0
        Me.rub_IncN.Tag = "No"
        Me.rub_IncN.Text = "No"
        Me.rub_IncN.UseVisualStyleBackColor = True
        '
        'rub_incY
        '
        Me.rub_incY.AutoSize = True
        Me.rub_incY.Location = New System.Drawing.Point(85, 7)
        Me.rub_incY.Name = "rub_incY"
        Me.rub_incY.Size = New System.Drawing.Size(44, 17)
        Me.rub_incY.TabIndex = 0
        Me.rub_incY.Tag = "Yes"
        Me.rub_incY.Text = "Yes"
        Me.rub_incY.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(18, 154)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(60, 14)
        Me.Label65.TabIndex = 276
        Me.Label65.Tag = ""
        Me.Label65.Text = "Of Motor"
        '
        'lbl_parNamInc
        '
        Me.lbl_parNamInc.AutoSize = True
        Me.lbl_parNamInc.Font = New System.Drawing.Font("Arial Black", 8.17!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_parNamInc.Location = New System.Drawing.Point(16, 128)
        Me.lbl_parNamInc.Name = "lbl_parNamInc"
        Me.lbl_parNamInc.Size = New System.Drawing.Size(138, 14)
        Me.lbl_parNamInc.TabIndex = 281
        Me.lbl_parNamInc.Tag = "Residency of Authorised Person in initials"
        Me.lbl_parNamInc.Text = "Particulars of Motor"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.rub_apporbalNo)
        Me.GroupBox13.Controls.Add(Me.rub_approbalY)
        Me.GroupBox13.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox13.ForeColor = System.Drawing.Color.Black
        Me.GroupBox13.Location = New System.Drawing.Point(110, 125)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(183, 27)
        Me.GroupBox13.TabIndex = 282
        Me.GroupBox13.TabStop = False
        '
        'rub_apporbalNo
        '
        Me.rub_apporbalNo.AutoSize = True
        Me.rub_apporbalNo.Location = New System.Drawing.Point(20, 8)
        Me.rub_apporbalNo.Name = "rub_apporbalNo"
        Me.rub_apporbalNo.Size = New System.Drawing.Size(39, 17)
        Me.rub_apporbalNo.TabIndex = 0
        Me.rub_apporbalNo.Tag = "No"
        Me.rub_apporbalNo.Text = "No"
        Me.rub_apporbalNo.UseVisualStyleBackColor = True
        '
        'rub_approbalY
        '
        Me.rub_approbalY.AutoSize = True
        Me.rub_approbalY.Location = New System.Drawing.Point(78, 8)
        Me.rub_approbalY.Name = "rub_approbalY"
        Me.rub_approbalY.Size = New System.Drawing.Size(44, 17)
        Me.rub_approbalY.TabIndex = 0
        Me.rub_approbalY.Tag = "Yes"
        Me.rub_approbalY.Text = "Yes"
        Me.rub_approbalY.UseVisualStyleBackColor = True
        '
        'lbl_apporabal
        '
        Me.lbl_apporabal.AutoSize = True
        Me.lbl_apporabal.Font = New System.Drawing.Font("Arial Black", 8.17!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_apporabal.Location = New System.Drawing.Point(19, 129)
        Me.lbl_apporabal.Name = "lbl_apporabal"
        Me.lbl_apporabal.Size = New System.Drawing.Size(90, 14)
        Me.lbl_apporabal.TabIndex = 286
        Me.lbl_apporabal.Tag = "LLP Based on Skill"
        Me.lbl_apporabal.Text = "LLP Based on"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.rub_forgin)
        Me.GroupBox14.Controls.Add(Me.rub_Indian)
        Me.GroupBox14.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox14.ForeColor = System.Drawing.Color.Black
        Me.GroupBox14.Location = New System.Drawing.Point(110, 100)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(185, 25)
        Me.GroupBox14.TabIndex = 284
        Me.GroupBox14.TabStop = False
        '
        'rub_forgin
        '
        Me.rub_forgin.AutoSize = True
        Me.rub_forgin.Location = New System.Drawing.Point(28, 8)
        Me.rub_forgin.Name = "rub_forgin"
        Me.rub_forgin.Size = New System.Drawing.Size(39, 17)
        Me.rub_forgin.TabIndex = 0
        Me.rub_forgin.Tag = "No"
        Me.rub_forgin.Text = "No"
        Me.rub_forgin.UseVisualStyleBackColor = True
        '
        'rub_Indian
        '
        Me.rub_Indian.AutoSize = True
        Me.rub_Indian.Location = New System.Drawing.Point(94, 8)
        Me.rub_Indian.Name = "rub_Indian"
        Me.rub_Indian.Size = New System.Drawing.Size(44, 17)
        Me.rub_Indian.TabIndex = 0
        Me.rub_Indian.Tag = "Yes"
        Me.rub_Indian.Text = "Yes"
        Me.rub_Indian.UseVisualStyleBackColor = True
        '
        'lbl_wethNamesim
        '
        Me.lbl_wethNamesim.AutoSize = True
        Me.lbl_wethNamesim.Font = New System.Drawing.Font("Arial Black", 8.17!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_wethNamesim.Location = New System.Drawing.Point(14, 104)
        Me.lbl_wethNamesim.Name = "lbl_wethNamesim"
        Me.lbl_wethNamesim.Size = New System.Drawing.Size(92, 14)
        Me.lbl_wethNamesim.TabIndex = 288
        Me.lbl_wethNamesim.Tag = "Approval of Tribunal Required for Reservation of Name"
        Me.lbl_wethNamesim.Text = "Approval of NCLT"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.rub_yesN)
        Me.GroupBox10.Controls.Add(Me.rub_yesY)
        Me.GroupBox10.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.Color.Black
        Me.GroupBox10.Location = New System.Drawing.Point(820, 194)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(184, 34)
        Me.GroupBox10.TabIndex = 271
        Me.GroupBox10.TabStop = False
        '
        'rub_yesN
        '
        Me.rub_yesN.AutoSize = True
        Me.rub_yesN.Location = New System.Drawing.Point(18, 12)
        Me.rub_yesN.Name = "rub_yesN"
        Me.rub_yesN.Size = New System.Drawing.Size(39, 17)
        Me.rub_yesN.TabIndex = 1
        Me.rub_yesN.Tag = "No"
        Me.rub_yesN.Text = "No"
        Me.rub_yesN.UseVisualStyleBackColor = True
        '
        'rub_yesY
        '
        Me.rub_yesY.AutoSize = True
        Me.rub_yesY.Location = New System.Drawing.Point(85, 12)
        Me.rub_yesY.Name = "rub_yesY"
        Me.rub_yesY.Size = New System.Drawing.Size(44, 17)
        Me.rub_yesY.TabIndex = 2
        Me.rub_yesY.Tag = "Yes"
        Me.rub_yesY.Text = "Yes"
        Me.rub_yesY.UseVisualStyleBackColor = True
        '
        'lbl_yesw
        '
        Me.lbl_yesw.AutoSize = True
        Me.lbl_yesw.Font = New System.Drawing.Font("Arial Black", 8.17!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_yesw.Location = New System.Drawing.Point(690, 204)
        Me.lbl_yesw.Name = "lbl_yesw"
        Me.lbl_yesw.Size = New System.Drawing.Size(126, 14)
        Me.lbl_yesw.TabIndex = 287
        Me.lbl_yesw.Tag = "Name Include LLP"
        Me.lbl_yesw.Text = "Name Include LLP"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Red
        Me.Label52.Location = New System.Drawing.Point(116, 36)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(13, 14)
        Me.Label52.TabIndex = 289
        Me.Label52.Text = "*"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(131, 36)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(99, 14)
        Me.Label53.TabIndex = 274
        Me.Label53.Tag = ""
        Me.Label53.Text = "Specify Other"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.rub_parmotorN)
        Me.GroupBox9.Controls.Add(Me.rub_parmotorY)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.Black
        Me.GroupBox9.Location = New System.Drawing.Point(110, 22)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(183, 24)
        Me.GroupBox9.TabIndex = 285
        Me.GroupBox9.TabStop = False
        '
        'rub_parmotorN
        '
        Me.rub_parmotorN.AutoSize = True
        Me.rub_parmotorN.Location = New System.Drawing.Point(22, 7)
        Me.rub_parmotorN.Name = "rub_parmotorN"
        Me.rub_parmotorN.Size = New System.Drawing.Size(39, 17)
        Me.rub_parmotorN.TabIndex = 1
        Me.rub_parmotorN.Tag = "No"
        Me.rub_parmotorN.Text = "No"
        Me.rub_parmotorN.UseVisualStyleBackColor = True
        '
        'rub_parmotorY
        '
        Me.rub_parmotorY.AutoSize = True
        Me.rub_parmotorY.Location = New System.Drawing.Point(88, 7)
        Me.rub_parmotorY.Name = "rub_parmotorY"
        Me.rub_parmotorY.Size = New System.Drawing.Size(44, 17)
        Me.rub_parmotorY.TabIndex = 2
        Me.rub_parmotorY.Tag = "Yes"
        Me.rub_parmotorY.Text = "Yes"
        Me.rub_parmotorY.UseVisualStyleBackColor = True
        '
        'lbl_parmotor
        '
        Me.lbl_parmotor.AutoSize = True
        Me.lbl_parmotor.Font = New System.Drawing.Font("Arial Black", 8.17!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_parmotor.Location = New System.Drawing.Point(14, 28)
        Me.lbl_parmotor.Name = "lbl_parmotor"
        Me.lbl_parmotor.Size = New System.Drawing.Size(92, 14)
        Me.lbl_parmotor.TabIndex = 272
        Me.lbl_parmotor.Tag = "Reservation of Indain or Foreign Entity/without 'Limited' or 'Private Limited'"
        Me.lbl_parmotor.Text = "Foreign/Indian"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(125, 242)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(101, 14)
        Me.Label50.TabIndex = 251
        Me.Label50.Tag = ""
        Me.Label50.Text = "Specify Other"
        '
        'Txt_staterr
        '
        Me.Txt_staterr.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.No_Format
        Me.Txt_staterr.BackColor = System.Drawing.Color.White
        Me.Txt_staterr.Backcolor1 = System.Drawing.Color.White
        Me.Txt_staterr.ConnectToListView = False
        Me.Txt_staterr.CustomInputTypeString = Nothing
        Me.Txt_staterr.EnterColor = System.Drawing.Color.White
        Me.Txt_staterr.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_staterr.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_staterr.ForeColor = System.Drawing.Color.Black
        Me.Txt_staterr.HelpString = ""
        Me.Txt_staterr.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Alphanum
        Me.Txt_staterr.IsValidated = False
        Me.Txt_staterr.LeaveColor = System.Drawing.Color.White
        Me.Txt_staterr.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_staterr.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_staterr.ListView = Nothing
        Me.Txt_staterr.Location = New System.Drawing.Point(127, 258)
        Me.Txt_staterr.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_staterr.MandatoryField = False
        Me.Txt_staterr.Max = CType(989464, Long)
        Me.Txt_staterr.MaxLength = 75
        Me.Txt_staterr.Min = CType(-450479, Long)
        Me.Txt_staterr.Multiline = True
        Me.Txt_staterr.Name = "Txt_staterr"
        Me.Txt_staterr.OnEnterBackMoveFocus = False
        Me.Txt_staterr.OnLeftRightMoveFocus = False
        Me.Txt_staterr.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.No_Precision
        Me.Txt_staterr.RegularExpression = Nothing
        Me.Txt_staterr.RegularExpressionErrorMessage = Nothing
        Me.Txt_staterr.SearchColumnIndex = 0
        Me.Txt_staterr.ShowHelp = False
        Me.Txt_staterr.ShowMessage = False
        Me.Txt_staterr.Size = New System.Drawing.Size(429, 35)
        Me.Txt_staterr.TabIndex = 255
        '
        'lbl_statelanguge
        '
        Me.lbl_statelanguge.AutoSize = True
        Me.lbl_statelanguge.Font = New System.Drawing.Font("Arial Black", 8.17!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_statelanguge.Location = New System.Drawing.Point(10, 261)
        Me.lbl_statelanguge.Name = "lbl_statelanguge"
        Me.lbl_statelanguge.Size = New System.Drawing.Size(111, 14)
        Me.lbl_statelanguge.TabIndex = 290
        Me.lbl_statelanguge.Tag = "Details of Representation on Minority Opinion"
        Me.lbl_statelanguge.Text = "Rep on Minority"
        '
        'Txt_signifince
        '
        Me.Txt_signifince.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.No_Format
        Me.Txt_signifince.BackColor = System.Drawing.Color.White
        Me.Txt_signifince.Backcolor1 = System.Drawing.Color.White
        Me.Txt_signifince.ConnectToListView = False
        Me.Txt_signifince.CustomInputTypeString = Nothing
        Me.Txt_signifince.EnterColor = System.Drawing.Color.White
        Me.Txt_signifince.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_signifince.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_signifince.ForeColor = System.Drawing.Color.Black
        Me.Txt_signifince.HelpString = ""
        Me.Txt_signifince.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Alphanum
        Me.Txt_signifince.IsValidated = False
        Me.Txt_signifince.LeaveColor = System.Drawing.Color.White
        Me.Txt_signifince.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_signifince.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_signifince.ListView = Nothing
        Me.Txt_signifince.Location = New System.Drawing.Point(135, 299)
        Me.Txt_signifince.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_signifince.MandatoryField = False
        Me.Txt_signifince.Max = CType(989464, Long)
        Me.Txt_signifince.MaxLength = 75
        Me.Txt_signifince.Min = CType(-450479, Long)
        Me.Txt_signifince.Multiline = True
        Me.Txt_signifince.Name = "Txt_signifince"
        Me.Txt_signifince.OnEnterBackMoveFocus = False
        Me.Txt_signifince.OnLeftRightMoveFocus = False
        Me.Txt_signifince.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.No_Precision
        Me.Txt_signifince.RegularExpression = Nothing
        Me.Txt_signifince.RegularExpressionErrorMessage = Nothing
        Me.Txt_signifince.SearchColumnIndex = 0
        Me.Txt_signifince.ShowHelp = False
        Me.Txt_signifince.ShowMessage = False
        Me.Txt_signifince.Size = New System.Drawing.Size(404, 35)
        Me.Txt_signifince.TabIndex = 257
        '
        'lbl_siginfince
        '
        Me.lbl_siginfince.AutoSize = True
        Me.lbl_siginfince.Font = New System.Drawing.Font("Arial Black", 8.17!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_siginfince.Location = New System.Drawing.Point(14, 302)
        Me.lbl_siginfince.Name = "lbl_siginfince"
        Me.lbl_siginfince.Size = New System.Drawing.Size(113, 14)
        Me.lbl_siginfince.TabIndex = 291
        Me.lbl_siginfince.Tag = "Representation of Authorised Person on Minority Opinion"
        Me.lbl_siginfince.Text = "Approval Of ROMO"
        '
        'Txt_prposed
        '
        Me.Txt_prposed.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.No_Format
        Me.Txt_prposed.BackColor = System.Drawing.Color.White
        Me.Txt_prposed.Backcolor1 = System.Drawing.Color.White
        Me.Txt_prposed.ConnectToListView = False
        Me.Txt_prposed.CustomInputTypeString = Nothing
        Me.Txt_prposed.EnterColor = System.Drawing.Color.White
        Me.Txt_prposed.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_prposed.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_prposed.ForeColor = System.Drawing.Color.Black
        Me.Txt_prposed.HelpString = ""
        Me.Txt_prposed.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Alphanum
        Me.Txt_prposed.IsValidated = False
        Me.Txt_prposed.LeaveColor = System.Drawing.Color.White
        Me.Txt_prposed.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_prposed.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_prposed.ListView = Nothing
        Me.Txt_prposed.Location = New System.Drawing.Point(148, 337)
        Me.Txt_prposed.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_prposed.MandatoryField = False
        Me.Txt_prposed.Max = CType(989464, Long)
        Me.Txt_prposed.MaxLength = 100
        Me.Txt_prposed.Min = CType(-450479, Long)
        Me.Txt_prposed.Multiline = True
        Me.Txt_prposed.Name = "Txt_prposed"
        Me.Txt_prposed.OnEnterBackMoveFocus = False
        Me.Txt_prposed.OnLeftRightMoveFocus = False
        Me.Txt_prposed.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.No_Precision
        Me.Txt_prposed.RegularExpression = Nothing
        Me.Txt_prposed.RegularExpressionErrorMessage = Nothing
        Me.Txt_prposed.SearchColumnIndex = 0
        Me.Txt_prposed.ShowHelp = False
        Me.Txt_prposed.ShowMessage = False
        Me.Txt_prposed.Size = New System.Drawing.Size(391, 35)
        Me.Txt_prposed.TabIndex = 259
        '
        'lbl_parpose
        '
        Me.lbl_parpose.AutoSize = True
        Me.lbl_parpose.Font = New System.Drawing.Font("Arial Black", 8.17!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_parpose.Location = New System.Drawing.Point(12, 340)
        Me.lbl_parpose.Name = "lbl_parpose"
        Me.lbl_parpose.Size = New System.Drawing.Size(136, 14)
        Me.lbl_parpose.TabIndex = 292
        Me.lbl_parpose.Tag = "Translation of main object of entity in other Language than in English"
        Me.lbl_parpose.Text = "State other Language"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(25, 159)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(87, 14)
        Me.Label46.TabIndex = 253
        Me.Label46.Tag = ""
        Me.Label46.Text = "Name of LLP"
        '
        'lbl_particulars
        '
        Me.lbl_particulars.AutoSize = True
        Me.lbl_particulars.Font = New System.Drawing.Font("Arial Black", 8.17!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_particulars.Location = New System.Drawing.Point(557, 32)
        Me.lbl_particulars.Name = "lbl_particulars"
        Me.lbl_particulars.Size = New System.Drawing.Size(139, 14)
        Me.lbl_particulars.TabIndex = 293
        Me.lbl_particulars.Tag = "Name of Authorised Person to be typed in block letters"
        Me.lbl_particulars.Text = "(IN BLOCK LETTERS)"
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Arial Black", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(582, 397)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(71, 26)
        Me.btn_save.TabIndex = 284
        Me.btn_save.Text = "Save"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Arial Black", 8.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(662, 397)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(67, 26)
        Me.btn_Close.TabIndex = 293
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'FormINC29ParposedName
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 429)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "FormINC29ParposedName"
        Me.Text = "Proposed Name for Foreign LLP "
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents rub_yesN As System.Windows.Forms.RadioButton
    Friend WithEvents rub_yesY As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_yesw As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents rub_parmotorN As System.Windows.Forms.RadioButton
    Friend WithEvents rub_parmotorY As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_parmotor As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Txt_staterr As WebControl.WebTextBox
    Friend WithEvents lbl_statelanguge As System.Windows.Forms.Label
    Friend WithEvents Txt_signifince As WebControl.WebTextBox
    Friend WithEvents lbl_siginfince As System.Windows.Forms.Label
    Friend WithEvents Txt_prposed As WebControl.WebTextBox
    Friend WithEvents lbl_parpose As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents lbl_particulars As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents rub_parNamN As System.Windows.Forms.RadioButton
    Friend WithEvents rub_parposedNam As System.Windows.Forms.RadioButton
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents lbl_parposedName As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents rub_IncN As System.Windows.Forms.RadioButton
    Friend WithEvents rub_incY As System.Windows.Forms.RadioButton
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents lbl_parNamInc As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents rub_apporbalNo As System.Windows.Forms.RadioButton
    Friend WithEvents rub_approbalY As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_apporabal As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents rub_forgin As System.Windows.Forms.RadioButton
    Friend WithEvents rub_Indian As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_wethNamesim As System.Windows.Forms.Label
    Friend WithEvents lbl_namecom As System.Windows.Forms.Label
    Friend WithEvents lbl_Cin As System.Windows.Forms.Label
    Friend WithEvents Txt_company As WebControl.WebTextBox
    Friend WithEvents btn_prefill As System.Windows.Forms.Button
    Friend WithEvents txt_CIN As WebControl.WebTextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Txt_Spacify As WebControl.WebTextBox
    Friend WithEvents lbl_specify As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents rub_basedN As System.Windows.Forms.RadioButton
    Friend WithEvents rub_basedY As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_baseed As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Txt_Finish As WebControl.WebTextBox
    Friend WithEvents lbl_finish As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
