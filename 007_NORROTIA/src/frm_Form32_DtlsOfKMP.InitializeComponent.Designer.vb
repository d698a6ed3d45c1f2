Imports WebControl

Partial Class frm_Form32_DtlsOfKMP
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip3 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip4 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip5 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip6 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblSheetNo = New System.Windows.Forms.Label
        Me.lblModuleName = New System.Windows.Forms.Label
        Me.grbType = New System.Windows.Forms.GroupBox
        Me.rdoIndividual = New WebControl.WebRadioButton
        Me.rdoCompany = New WebControl.WebRadioButton
        Me.lblAtleast = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblTitle1 = New System.Windows.Forms.Label
        Me.lblLine1end = New System.Windows.Forms.Label
        Me.lblTitle2 = New System.Windows.Forms.Label
        Me.lblLine2end = New System.Windows.Forms.Label
        Me.lblTitle5 = New System.Windows.Forms.Label
        Me.lblLine3end = New System.Windows.Forms.Label
        Me.lblTitle4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblGstin = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.dteDateofBirth = New System.Windows.Forms.DateTimePicker
        Me.txtTitleKMP_I = New WebControl.WebTextBox
        Me.txtFNameKMPI = New WebControl.WebTextBox
        Me.txtMiddleNameKMPI = New WebControl.WebTextBox
        Me.txtSurNameKMP_I = New WebControl.WebTextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.txtAddressCity_I = New WebControl.WebTextBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.txtAddressLine2_I = New WebControl.WebTextBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.txtAddLocality_I = New WebControl.WebTextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.cmbIndiaState_I = New WebControl.WebCombo
        Me.Label90 = New System.Windows.Forms.Label
        Me.cmbCountry_I = New WebControl.WebCombo
        Me.Label89 = New System.Windows.Forms.Label
        Me.txtPIN_I = New WebControl.WebTextBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.grbResidentAddressKMP = New System.Windows.Forms.GroupBox
        Me.rdoIndianAddressKMP = New WebControl.WebRadioButton
        Me.rdoNoAddressKMP = New WebControl.WebRadioButton
        Me.Label120 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtAddressCity_II = New WebControl.WebTextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtAddressLine2_II = New WebControl.WebTextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtAddLocality_II = New WebControl.WebTextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.cmbIndiaState_II = New WebControl.WebCombo
        Me.Label39 = New System.Windows.Forms.Label
        Me.cmbCountry_II = New WebControl.WebCombo
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtPIN_II = New WebControl.WebTextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtAddressTown_II = New WebControl.WebTextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.grbResidentAddressCompany = New System.Windows.Forms.GroupBox
        Me.rdoIndianAddressCompany = New WebControl.WebRadioButton
        Me.rdoNoAddressCompany = New WebControl.WebRadioButton
        Me.cmbIdentificationTypeKMP_I = New WebControl.WebCombo
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.grbConstitution = New System.Windows.Forms.GroupBox
        Me.rdoNo_I = New WebControl.WebRadioButton
        Me.rdoYes_I = New WebControl.WebRadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtDINKMP_I = New WebControl.WebTextBox
        Me.grbMain = New System.Windows.Forms.GroupBox
        Me.grbAddressOfCorresponence = New System.Windows.Forms.GroupBox
        Me.rdoPrincipalPlaceAddress = New WebControl.WebRadioButton
        Me.rdoAddressODirClaimer = New WebControl.WebRadioButton
        Me.rdoAddressOtherThan = New WebControl.WebRadioButton
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.dteDateofAppointment = New System.Windows.Forms.DateTimePicker
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.cmbDetailsOfCessation = New WebControl.WebCombo
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.dteDateofCessation = New System.Windows.Forms.DateTimePicker
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.grbTypeOfApp = New System.Windows.Forms.GroupBox
        Me.rdoMyNewKMP = New WebControl.WebRadioButton
        Me.rdoCeasureAsKMP = New WebControl.WebRadioButton
        Me.rdoAnualGeneralMeeting_I = New WebControl.WebRadioButton
        Me.rdoBoardOfDirectors_I = New WebControl.WebRadioButton
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.dteDateOfROCReceived_III = New System.Windows.Forms.DateTimePicker
        Me.Label122 = New System.Windows.Forms.Label
        Me.grbType.SuspendLayout()
        Me.grbResidentAddressKMP.SuspendLayout()
        Me.grbResidentAddressCompany.SuspendLayout()
        Me.grbConstitution.SuspendLayout()
        Me.grbMain.SuspendLayout()
        Me.grbAddressOfCorresponence.SuspendLayout()
        Me.grbTypeOfApp.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(180, 483)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(848, 36)
        Me.lblTitle.TabIndex = 111
        Me.lblTitle.Tag = ""
        Me.lblTitle.Text = "SEBI"
        '
        'lblSheetNo
        '
        Me.lblSheetNo.AutoSize = True
        Me.lblSheetNo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSheetNo.Location = New System.Drawing.Point(39, 474)
        Me.lblSheetNo.Name = "lblSheetNo"
        Me.lblSheetNo.Size = New System.Drawing.Size(64, 16)
        Me.lblSheetNo.TabIndex = 110
        Me.lblSheetNo.Text = "SHEET-1"
        '
        'lblModuleName
        '
        Me.lblModuleName.AutoSize = True
        Me.lblModuleName.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModuleName.Location = New System.Drawing.Point(496, 522)
        Me.lblModuleName.Name = "lblModuleName"
        Me.lblModuleName.Size = New System.Drawing.Size(112, 18)
        Me.lblModuleName.TabIndex = 109
        Me.lblModuleName.Tag = ""
        Me.lblModuleName.Text = "Classic Mode"
        '
        'grbType
        '
        Me.grbType.Controls.Add(Me.rdoCompany)
        Me.grbType.Controls.Add(Me.rdoIndividual)
        Me.grbType.Location = New System.Drawing.Point(83, 186)
        Me.grbType.Name = "grbType"
        Me.grbType.Size = New System.Drawing.Size(709, 36)
        Me.grbType.TabIndex = 0
        Me.grbType.TabStop = False
        '
        'rdoIndividual
        '
        Me.rdoIndividual.AutoSize = True
        Me.rdoIndividual.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoIndividual.Location = New System.Drawing.Point(94, 10)
        Me.rdoIndividual.Name = "rdoIndividual"
        Me.rdoIndividual.Size = New System.Drawing.Size(102, 20)
        Me.rdoIndividual.TabIndex = 0
        Me.rdoIndividual.TabStop = True
        Me.rdoIndividual.Tag = ""
        Me.rdoIndividual.Text = "Individual"
        Me.rdoIndividual.UseVisualStyleBackColor = True
        '
        'rdoCompany
        '
        Me.rdoCompany.AutoSize = True
        Me.rdoCompany.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCompany.Location = New System.Drawing.Point(403, 10)
        Me.rdoCompany.Name = "rdoCompany"
        Me.rdoCompany.Size = New System.Drawing.Size(88, 20)
        Me.rdoCompany.TabIndex = 1
        Me.rdoCompany.TabStop = True
        Me.rdoCompany.Tag = ""
        Me.rdoCompany.Text = "Company"
        Me.rdoCompany.UseVisualStyleBackColor = True
        '
        'lblAtleast
        '
        Me.lblAtleast.AutoSize = True
        Me.lblAtleast.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAtleast.Location = New System.Drawing.Point(401, 168)
        Me.lblAtleast.Name = "lblAtleast"
        Me.lblAtleast.Size = New System.Drawing.Size(53, 16)
        Me.lblAtleast.TabIndex = 112
        Me.lblAtleast.Text = "Indiv/Co"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(136, 168)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 16)
        Me.Label8.TabIndex = 112
        Me.Label8.Tag = "(At Least One)"
        Me.Label8.Text = "Applicant"
        '
        'lblTitle1
        '
        Me.lblTitle1.AutoSize = True
        Me.lblTitle1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle1.Location = New System.Drawing.Point(504, 49)
        Me.lblTitle1.Name = "lblTitle1"
        Me.lblTitle1.Size = New System.Drawing.Size(38, 16)
        Me.lblTitle1.TabIndex = 112
        Me.lblTitle1.Text = "Title"
        '
        'lblLine1end
        '
        Me.lblLine1end.AutoSize = True
        Me.lblLine1end.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine1end.Location = New System.Drawing.Point(612, 20)
        Me.lblLine1end.Name = "lblLine1end"
        Me.lblLine1end.Size = New System.Drawing.Size(86, 16)
        Me.lblLine1end.TabIndex = 112
        Me.lblLine1end.Tag = ""
        Me.lblLine1end.Text = ": (End of Line)"
        '
        'lblTitle2
        '
        Me.lblTitle2.AutoSize = True
        Me.lblTitle2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle2.Location = New System.Drawing.Point(504, 77)
        Me.lblTitle2.Name = "lblTitle2"
        Me.lblTitle2.Size = New System.Drawing.Size(91, 16)
        Me.lblTitle2.TabIndex = 112
        Me.lblTitle2.Text = "First Name(s)"
        '
        'lblLine2end
        '
        Me.lblLine2end.AutoSize = True
        Me.lblLine2end.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine2end.Location = New System.Drawing.Point(612, 66)
        Me.lblLine2end.Name = "lblLine2end"
        Me.lblLine2end.Size = New System.Drawing.Size(86, 16)
        Me.lblLine2end.TabIndex = 112
        Me.lblLine2end.Tag = ""
        Me.lblLine2end.Text = ": (End of Line)"
        '
        'lblTitle5
        '
        Me.lblTitle5.AutoSize = True
        Me.lblTitle5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle5.Location = New System.Drawing.Point(504, 77)
        Me.lblTitle5.Name = "lblTitle5"
        Me.lblTitle5.Size = New System.Drawing.Size(96, 16)
        Me.lblTitle5.TabIndex = 112
        Me.lblTitle5.Text = "Middle Name(s)"
        '
        'lblLine3end
        '
        Me.lblLine3end.AutoSize = True
        Me.lblLine3end.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine3end.Location = New System.Drawing.Point(612, 102)
        Me.lblLine3end.Name = "lblLine3end"
        Me.lblLine3end.Size = New System.Drawing.Size(86, 16)
        Me.lblLine3end.TabIndex = 112
        Me.lblLine3end.Tag = ""
        Me.lblLine3end.Text = ": (End of Line)"
        '
        'lblTitle4
        '
        Me.lblTitle4.AutoSize = True
        Me.lblTitle4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle4.Location = New System.Drawing.Point(504, 132)
        Me.lblTitle4.Name = "lblTitle4"
        Me.lblTitle4.Size = New System.Drawing.Size(86, 16)
        Me.lblTitle4.TabIndex = 112
        Me.lblTitle4.Text = "Surname (I)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(505, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 16)
        Me.Label3.TabIndex = 112
        Me.Label3.Tag = ""
        Me.Label3.Text = "To be filled in"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(29, 39)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(58, 16)
        Me.Label58.TabIndex = 112
        Me.Label58.Text = "Date of Birth"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(505, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 16)
        Me.Label1.TabIndex = 112
        Me.Label1.Tag = ""
        Me.Label1.Text = "To be filled in"
        '
        'lblGstin
        '
        Me.lblGstin.AutoSize = True
        Me.lblGstin.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGstin.Location = New System.Drawing.Point(504, 102)
        Me.lblGstin.Name = "lblGstin"
        Me.lblGstin.Size = New System.Drawing.Size(160, 16)
        Me.lblGstin.TabIndex = 112
        Me.lblGstin.Text = "Identification Number (I)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(491, 39)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(81, 16)
        Me.Label16.TabIndex = 112
        Me.Label16.Tag = ""
        Me.Label16.Text = "To be filled in"
        '
        'dteDateofBirth
        '
        Me.dteDateofBirth.Checked = False
        Me.dteDateofBirth.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dteDateofBirth.Location = New System.Drawing.Point(448, 10)
        Me.dteDateofBirth.Name = "dteDateofBirth"
        Me.dteDateofBirth.ShowCheckBox = True
        Me.dteDateofBirth.Size = New System.Drawing.Size(158, 20)
        Me.dteDateofBirth.TabIndex = 0
        '
        'txtTitleKMP_I
        '
        Me.txtTitleKMP_I.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txtTitleKMP_I.BackColor = System.Drawing.Color.White
        Me.txtTitleKMP_I.Backcolor1 = System.Drawing.Color.White
        Me.txtTitleKMP_I.ConnectToListView = False
        Me.txtTitleKMP_I.CustomInputTypeString = Nothing
        Me.txtTitleKMP_I.EnterColor = System.Drawing.Color.White
        Me.txtTitleKMP_I.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtTitleKMP_I.EnterForeColor = System.Drawing.Color.Black
        Me.txtTitleKMP_I.ForeColor = System.Drawing.Color.Black
        Me.txtTitleKMP_I.HelpString = ""
        Me.txtTitleKMP_I.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.txtTitleKMP_I.IsValidated = False
        Me.txtTitleKMP_I.LeaveColor = System.Drawing.Color.White
        Me.txtTitleKMP_I.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTitleKMP_I.LeaveForeColor = System.Drawing.Color.Black
        Me.txtTitleKMP_I.ListView = Nothing
        Me.txtTitleKMP_I.Location = New System.Drawing.Point(447, 43)
        Me.txtTitleKMP_I.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtTitleKMP_I.MandatoryField = False
        Me.txtTitleKMP_I.Max = CType(0, Long)
        Me.txtTitleKMP_I.Min = CType(0, Long)
        Me.txtTitleKMP_I.Name = "txtTitleKMP_I"
        Me.txtTitleKMP_I.OnEnterBackMoveFocus = False
        Me.txtTitleKMP_I.OnLeftRightMoveFocus = False
        Me.txtTitleKMP_I.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txtTitleKMP_I.RegularExpression = Nothing
        Me.txtTitleKMP_I.RegularExpressionErrorMessage = Nothing
        Me.txtTitleKMP_I.SearchColumnIndex = 0
        Me.txtTitleKMP_I.ShowHelp = False
        Me.txtTitleKMP_I.ShowMessage = False
        Me.txtTitleKMP_I.Size = New System.Drawing.Size(159, 20)
        Me.txtTitleKMP_I.TabIndex = 0
        '
        'txtFNameKMPI
        '
        Me.txtFNameKMPI.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txtFNameKMPI.BackColor = System.Drawing.Color.White
        Me.txtFNameKMPI.Backcolor1 = System.Drawing.Color.White
        Me.txtFNameKMPI.ConnectToListView = False
        Me.txtFNameKMPI.CustomInputTypeString = Nothing
        Me.txtFNameKMPI.EnterColor = System.Drawing.Color.White
        Me.txtFNameKMPI.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtFNameKMPI.EnterForeColor = System.Drawing.Color.Black
        Me.txtFNameKMPI.ForeColor = System.Drawing.Color.Black
        Me.txtFNameKMPI.HelpString = ""
        Me.txtFNameKMPI.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.txtFNameKMPI.IsValidated = False
        Me.txtFNameKMPI.LeaveColor = System.Drawing.Color.White
        Me.txtFNameKMPI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtFNameKMPI.LeaveForeColor = System.Drawing.Color.Black
        Me.txtFNameKMPI.ListView = Nothing
        Me.txtFNameKMPI.Location = New System.Drawing.Point(448, 16)
        Me.txtFNameKMPI.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtFNameKMPI.MandatoryField = False
        Me.txtFNameKMPI.Max = CType(0, Long)
        Me.txtFNameKMPI.Min = CType(0, Long)
        Me.txtFNameKMPI.Name = "txtFNameKMPI"
        Me.txtFNameKMPI.OnEnterBackMoveFocus = False
        Me.txtFNameKMPI.OnLeftRightMoveFocus = False
        Me.txtFNameKMPI.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txtFNameKMPI.RegularExpression = Nothing
        Me.txtFNameKMPI.RegularExpressionErrorMessage = Nothing
        Me.txtFNameKMPI.SearchColumnIndex = 0
        Me.txtFNameKMPI.ShowHelp = False
        Me.txtFNameKMPI.ShowMessage = False
        Me.txtFNameKMPI.Size = New System.Drawing.Size(159, 20)
        Me.txtFNameKMPI.TabIndex = 0
        '
        'txtMiddleNameKMPI
        '
        Me.txtMiddleNameKMPI.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txtMiddleNameKMPI.BackColor = System.Drawing.Color.White
        Me.txtMiddleNameKMPI.Backcolor1 = System.Drawing.Color.White
        Me.txtMiddleNameKMPI.ConnectToListView = False
        Me.txtMiddleNameKMPI.CustomInputTypeString = Nothing
        Me.txtMiddleNameKMPI.EnterColor = System.Drawing.Color.White
        Me.txtMiddleNameKMPI.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtMiddleNameKMPI.EnterForeColor = System.Drawing.Color.Black
        Me.txtMiddleNameKMPI.ForeColor = System.Drawing.Color.Black
        Me.txtMiddleNameKMPI.HelpString = ""
        Me.txtMiddleNameKMPI.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.txtMiddleNameKMPI.IsValidated = False
        Me.txtMiddleNameKMPI.LeaveColor = System.Drawing.Color.White
        Me.txtMiddleNameKMPI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtMiddleNameKMPI.LeaveForeColor = System.Drawing.Color.Black
        Me.txtMiddleNameKMPI.ListView = Nothing
        Me.txtMiddleNameKMPI.Location = New System.Drawing.Point(448, 43)
        Me.txtMiddleNameKMPI.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtMiddleNameKMPI.MandatoryField = False
        Me.txtMiddleNameKMPI.Max = CType(0, Long)
        Me.txtMiddleNameKMPI.Min = CType(0, Long)
        Me.txtMiddleNameKMPI.Name = "txtMiddleNameKMPI"
        Me.txtMiddleNameKMPI.OnEnterBackMoveFocus = False
        Me.txtMiddleNameKMPI.OnLeftRightMoveFocus = False
        Me.txtMiddleNameKMPI.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txtMiddleNameKMPI.RegularExpression = Nothing
        Me.txtMiddleNameKMPI.RegularExpressionErrorMessage = Nothing
        Me.txtMiddleNameKMPI.SearchColumnIndex = 0
        Me.txtMiddleNameKMPI.ShowHelp = False
        Me.txtMiddleNameKMPI.ShowMessage = False
        Me.txtMiddleNameKMPI.Size = New System.Drawing.Size(159, 20)
        Me.txtMiddleNameKMPI.TabIndex = 1
        '
        'txtSurNameKMP_I
        '
        Me.txtSurNameKMP_I.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txtSurNameKMP_I.BackColor = System.Drawing.Color.White
        Me.txtSurNameKMP_I.Backcolor1 = System.Drawing.Color.White
        Me.txtSurNameKMP_I.ConnectToListView = False
        Me.txtSurNameKMP_I.CustomInputTypeString = Nothing
        Me.txtSurNameKMP_I.EnterColor = System.Drawing.Color.White
        Me.txtSurNameKMP_I.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtSurNameKMP_I.EnterForeColor = System.Drawing.Color.Black
        Me.txtSurNameKMP_I.ForeColor = System.Drawing.Color.Black
        Me.txtSurNameKMP_I.HelpString = ""
        Me.txtSurNameKMP_I.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.txtSurNameKMP_I.IsValidated = False
        Me.txtSurNameKMP_I.LeaveColor = System.Drawing.Color.White
        Me.txtSurNameKMP_I.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSurNameKMP_I.LeaveForeColor = System.Drawing.Color.Black
        Me.txtSurNameKMP_I.ListView = Nothing
        Me.txtSurNameKMP_I.Location = New System.Drawing.Point(447, 122)
        Me.txtSurNameKMP_I.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtSurNameKMP_I.MandatoryField = False
        Me.txtSurNameKMP_I.Max = CType(0, Long)
        Me.txtSurNameKMP_I.Min = CType(0, Long)
        Me.txtSurNameKMP_I.Name = "txtSurNameKMP_I"
        Me.txtSurNameKMP_I.OnEnterBackMoveFocus = False
        Me.txtSurNameKMP_I.OnLeftRightMoveFocus = False
        Me.txtSurNameKMP_I.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txtSurNameKMP_I.RegularExpression = Nothing
        Me.txtSurNameKMP_I.RegularExpressionErrorMessage = Nothing
        Me.txtSurNameKMP_I.SearchColumnIndex = 0
        Me.txtSurNameKMP_I.ShowHelp = False
        Me.txtSurNameKMP_I.ShowMessage = False
        Me.txtSurNameKMP_I.Size = New System.Drawing.Size(159, 20)
        Me.txtSurNameKMP_I.TabIndex = 2
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(29, 17)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(277, 16)
        Me.Label57.TabIndex = 112
        Me.Label57.Text = "Residential Address (of the KMP/ Director) (I)"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(29, 14)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(179, 16)
        Me.Label60.TabIndex = 112
        Me.Label60.Tag = ""
        Me.Label60.Text = "As a KMP/Director of Company "
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(29, 39)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(75, 16)
        Me.Label96.TabIndex = 112
        Me.Label96.Tag = ""
        Me.Label96.Text = "Address City"
        '
        'txtAddressCity_I
        '
        Me.txtAddressCity_I.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txtAddressCity_I.BackColor = System.Drawing.Color.White
        Me.txtAddressCity_I.Backcolor1 = System.Drawing.Color.White
        Me.txtAddressCity_I.ConnectToListView = False
        Me.txtAddressCity_I.CustomInputTypeString = Nothing
        Me.txtAddressCity_I.EnterColor = System.Drawing.Color.White
        Me.txtAddressCity_I.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtAddressCity_I.EnterForeColor = System.Drawing.Color.Black
        Me.txtAddressCity_I.ForeColor = System.Drawing.Color.Black
        Me.txtAddressCity_I.HelpString = ""
        Me.txtAddressCity_I.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.txtAddressCity_I.IsValidated = False
        Me.txtAddressCity_I.LeaveColor = System.Drawing.Color.White
        Me.txtAddressCity_I.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAddressCity_I.LeaveForeColor = System.Drawing.Color.Black
        Me.txtAddressCity_I.ListView = Nothing
        Me.txtAddressCity_I.Location = New System.Drawing.Point(447, 36)
        Me.txtAddressCity_I.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAddressCity_I.MandatoryField = False
        Me.txtAddressCity_I.Max = CType(0, Long)
        Me.txtAddressCity_I.Min = CType(0, Long)
        Me.txtAddressCity_I.Name = "txtAddressCity_I"
        Me.txtAddressCity_I.OnEnterBackMoveFocus = False
        Me.txtAddressCity_I.OnLeftRightMoveFocus = False
        Me.txtAddressCity_I.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txtAddressCity_I.RegularExpression = Nothing
        Me.txtAddressCity_I.RegularExpressionErrorMessage = Nothing
        Me.txtAddressCity_I.SearchColumnIndex = 0
        Me.txtAddressCity_I.ShowHelp = False
        Me.txtAddressCity_I.ShowMessage = False
        Me.txtAddressCity_I.Size = New System.Drawing.Size(159, 20)
        Me.txtAddressCity_I.TabIndex = 1
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(29, 93)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(98, 16)
        Me.Label93.TabIndex = 112
        Me.Label93.Tag = ""
        Me.Label93.Text = "Address Line 2"
        '
        'txtAddressLine2_I
        '
        Me.txtAddressLine2_I.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txtAddressLine2_I.BackColor = System.Drawing.Color.White
        Me.txtAddressLine2_I.Backcolor1 = System.Drawing.Color.White
        Me.txtAddressLine2_I.ConnectToListView = False
        Me.txtAddressLine2_I.CustomInputTypeString = Nothing
        Me.txtAddressLine2_I.EnterColor = System.Drawing.Color.White
        Me.txtAddressLine2_I.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtAddressLine2_I.EnterForeColor = System.Drawing.Color.Black
        Me.txtAddressLine2_I.ForeColor = System.Drawing.Color.Black
        Me.txtAddressLine2_I.HelpString = ""
        Me.txtAddressLine2_I.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.txtAddressLine2_I.IsValidated = False
        Me.txtAddressLine2_I.LeaveColor = System.Drawing.Color.White
        Me.txtAddressLine2_I.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAddressLine2_I.LeaveForeColor = System.Drawing.Color.Black
        Me.txtAddressLine2_I.ListView = Nothing
        Me.txtAddressLine2_I.Location = New System.Drawing.Point(447, 63)
        Me.txtAddressLine2_I.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAddressLine2_I.MandatoryField = False
        Me.txtAddressLine2_I.Max = CType(0, Long)
        Me.txtAddressLine2_I.Min = CType(0, Long)
        Me.txtAddressLine2_I.Name = "txtAddressLine2_I"
        Me.txtAddressLine2_I.OnEnterBackMoveFocus = False
        Me.txtAddressLine2_I.OnLeftRightMoveFocus = False
        Me.txtAddressLine2_I.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txtAddressLine2_I.RegularExpression = Nothing
        Me.txtAddressLine2_I.RegularExpressionErrorMessage = Nothing
        Me.txtAddressLine2_I.SearchColumnIndex = 0
        Me.txtAddressLine2_I.ShowHelp = False
        Me.txtAddressLine2_I.ShowMessage = False
        Me.txtAddressLine2_I.Size = New System.Drawing.Size(159, 20)
        Me.txtAddressLine2_I.TabIndex = 2
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(29, 120)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(89, 16)
        Me.Label92.TabIndex = 112
        Me.Label92.Tag = ""
        Me.Label92.Text = "Add. Locality"
        '
        'txtAddLocality_I
        '
        Me.txtAddLocality_I.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txtAddLocality_I.BackColor = System.Drawing.Color.White
        Me.txtAddLocality_I.Backcolor1 = System.Drawing.Color.White
        Me.txtAddLocality_I.ConnectToListView = False
        Me.txtAddLocality_I.CustomInputTypeString = Nothing
        Me.txtAddLocality_I.EnterColor = System.Drawing.Color.White
        Me.txtAddLocality_I.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtAddLocality_I.EnterForeColor = System.Drawing.Color.Black
        Me.txtAddLocality_I.ForeColor = System.Drawing.Color.Black
        Me.txtAddLocality_I.HelpString = ""
        Me.txtAddLocality_I.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.txtAddLocality_I.IsValidated = False
        Me.txtAddLocality_I.LeaveColor = System.Drawing.Color.White
        Me.txtAddLocality_I.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAddLocality_I.LeaveForeColor = System.Drawing.Color.Black
        Me.txtAddLocality_I.ListView = Nothing
        Me.txtAddLocality_I.Location = New System.Drawing.Point(447, 117)
        Me.txtAddLocality_I.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAddLocality_I.MandatoryField = False
        Me.txtAddLocality_I.Max = CType(0, Long)
        Me.txtAddLocality_I.Min = CType(0, Long)
        Me.txtAddLocality_I.Name = "txtAddLocality_I"
        Me.txtAddLocality_I.OnEnterBackMoveFocus = False
        Me.txtAddLocality_I.OnLeftRightMoveFocus = False
        Me.txtAddLocality_I.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txtAddLocality_I.RegularExpression = Nothing
        Me.txtAddLocality_I.RegularExpressionErrorMessage = Nothing
        Me.txtAddLocality_I.SearchColumnIndex = 0
        Me.txtAddLocality_I.ShowHelp = False
        Me.txtAddLocality_I.ShowMessage = False
        Me.txtAddLocality_I.Size = New System.Drawing.Size(159, 20)
        Me.txtAddLocality_I.TabIndex = 4
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(29, 147)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(70, 16)
        Me.Label91.TabIndex = 112
        Me.Label91.Tag = ""
        Me.Label91.Text = "India State"
        '
        'cmbIndiaState_I
        '
        Me.cmbIndiaState_I.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = CType(-2147483624, Long)
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 500
        CBalloonToolTip1.ForeColor = CType(-2147483625, Long)
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 2000
        Me.cmbIndiaState_I.BaloonToolTip = CBalloonToolTip1
        Me.cmbIndiaState_I.EnterColor = System.Drawing.Color.Lavender
        Me.cmbIndiaState_I.EnterForeColor = System.Drawing.Color.Black
        Me.cmbIndiaState_I.ForeColor = System.Drawing.Color.Black
        Me.cmbIndiaState_I.FormattingEnabled = True
        Me.cmbIndiaState_I.LeaveColor = System.Drawing.Color.White
        Me.cmbIndiaState_I.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbIndiaState_I.Location = New System.Drawing.Point(447, 144)
        Me.cmbIndiaState_I.Name = "cmbIndiaState_I"
        Me.cmbIndiaState_I.Size = New System.Drawing.Size(160, 21)
        Me.cmbIndiaState_I.TabIndex = 5
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(29, 173)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(54, 16)
        Me.Label90.TabIndex = 112
        Me.Label90.Tag = ""
        Me.Label90.Text = "Country"
        '
        'cmbCountry_I
        '
        Me.cmbCountry_I.BackColor = System.Drawing.Color.White
        CBalloonToolTip2.BackColor = CType(-2147483624, Long)
        CBalloonToolTip2.Centered = False
        CBalloonToolTip2.DelayTime = 500
        CBalloonToolTip2.ForeColor = CType(-2147483625, Long)
        CBalloonToolTip2.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        CBalloonToolTip2.PopupOnDemand = False
        CBalloonToolTip2.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        CBalloonToolTip2.TipFont = Nothing
        CBalloonToolTip2.TipText = Nothing
        CBalloonToolTip2.Title = Nothing
        CBalloonToolTip2.VisibleTime = 2000
        Me.cmbCountry_I.BaloonToolTip = CBalloonToolTip2
        Me.cmbCountry_I.EnterColor = System.Drawing.Color.Lavender
        Me.cmbCountry_I.EnterForeColor = System.Drawing.Color.Black
        Me.cmbCountry_I.ForeColor = System.Drawing.Color.Black
        Me.cmbCountry_I.FormattingEnabled = True
        Me.cmbCountry_I.LeaveColor = System.Drawing.Color.White
        Me.cmbCountry_I.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbCountry_I.Location = New System.Drawing.Point(447, 170)
        Me.cmbCountry_I.Name = "cmbCountry_I"
        Me.cmbCountry_I.Size = New System.Drawing.Size(160, 21)
        Me.cmbCountry_I.TabIndex = 6
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(29, 201)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(28, 16)
        Me.Label89.TabIndex = 112
        Me.Label89.Tag = ""
        Me.Label89.Text = "PIN"
        '
        'txtPIN_I
        '
        Me.txtPIN_I.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txtPIN_I.BackColor = System.Drawing.Color.White
        Me.txtPIN_I.Backcolor1 = System.Drawing.Color.White
        Me.txtPIN_I.ConnectToListView = False
        Me.txtPIN_I.CustomInputTypeString = Nothing
        Me.txtPIN_I.EnterColor = System.Drawing.Color.White
        Me.txtPIN_I.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtPIN_I.EnterForeColor = System.Drawing.Color.Black
        Me.txtPIN_I.ForeColor = System.Drawing.Color.Black
        Me.txtPIN_I.HelpString = ""
        Me.txtPIN_I.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.txtPIN_I.IsValidated = False
        Me.txtPIN_I.LeaveColor = System.Drawing.Color.White
        Me.txtPIN_I.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPIN_I.LeaveForeColor = System.Drawing.Color.Black
        Me.txtPIN_I.ListView = Nothing
        Me.txtPIN_I.Location = New System.Drawing.Point(447, 197)
        Me.txtPIN_I.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtPIN_I.MandatoryField = False
        Me.txtPIN_I.Max = CType(0, Long)
        Me.txtPIN_I.MaxLength = 6
        Me.txtPIN_I.Min = CType(0, Long)
        Me.txtPIN_I.Name = "txtPIN_I"
        Me.txtPIN_I.OnEnterBackMoveFocus = False
        Me.txtPIN_I.OnLeftRightMoveFocus = False
        Me.txtPIN_I.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txtPIN_I.RegularExpression = Nothing
        Me.txtPIN_I.RegularExpressionErrorMessage = Nothing
        Me.txtPIN_I.SearchColumnIndex = 0
        Me.txtPIN_I.ShowHelp = False
        Me.txtPIN_I.ShowMessage = False
        Me.txtPIN_I.Size = New System.Drawing.Size(159, 20)
        Me.txtPIN_I.TabIndex = 7
        Me.txtPIN_I.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Red
        Me.Label88.Location = New System.Drawing.Point(612, 39)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(81, 16)
        Me.Label88.TabIndex = 112
        Me.Label88.Text = "To be filled in"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Red
        Me.Label87.Location = New System.Drawing.Point(612, 65)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(81, 16)
        Me.Label87.TabIndex = 112
        Me.Label87.Text = "To be filled in"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Red
        Me.Label86.Location = New System.Drawing.Point(612, 120)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(81, 16)
        Me.Label86.TabIndex = 112
        Me.Label86.Text = "To be filled in"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Red
        Me.Label85.Location = New System.Drawing.Point(612, 147)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(81, 16)
        Me.Label85.TabIndex = 112
        Me.Label85.Text = "To be filled in"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Red
        Me.Label84.Location = New System.Drawing.Point(612, 173)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(81, 16)
        Me.Label84.TabIndex = 112
        Me.Label84.Text = "To be filled in"
        '
        'grbResidentAddressKMP
        '
        Me.grbResidentAddressKMP.Controls.Add(Me.rdoNoAddressKMP)
        Me.grbResidentAddressKMP.Controls.Add(Me.rdoIndianAddressKMP)
        Me.grbResidentAddressKMP.Location = New System.Drawing.Point(83, 167)
        Me.grbResidentAddressKMP.Name = "grbResidentAddressKMP"
        Me.grbResidentAddressKMP.Size = New System.Drawing.Size(709, 36)
        Me.grbResidentAddressKMP.TabIndex = 0
        Me.grbResidentAddressKMP.TabStop = False
        '
        'rdoIndianAddressKMP
        '
        Me.rdoIndianAddressKMP.AutoSize = True
        Me.rdoIndianAddressKMP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoIndianAddressKMP.Location = New System.Drawing.Point(94, 10)
        Me.rdoIndianAddressKMP.Name = "rdoIndianAddressKMP"
        Me.rdoIndianAddressKMP.Size = New System.Drawing.Size(241, 20)
        Me.rdoIndianAddressKMP.TabIndex = 0
        Me.rdoIndianAddressKMP.TabStop = True
        Me.rdoIndianAddressKMP.Tag = ""
        Me.rdoIndianAddressKMP.Text = "Indian Address( Mentioned Below)"
        Me.rdoIndianAddressKMP.UseVisualStyleBackColor = True
        '
        'rdoNoAddressKMP
        '
        Me.rdoNoAddressKMP.AutoSize = True
        Me.rdoNoAddressKMP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoNoAddressKMP.Location = New System.Drawing.Point(410, 10)
        Me.rdoNoAddressKMP.Name = "rdoNoAddressKMP"
        Me.rdoNoAddressKMP.Size = New System.Drawing.Size(166, 20)
        Me.rdoNoAddressKMP.TabIndex = 1
        Me.rdoNoAddressKMP.TabStop = True
        Me.rdoNoAddressKMP.Tag = ""
        Me.rdoNoAddressKMP.Text = "No Indian Address"
        Me.rdoNoAddressKMP.UseVisualStyleBackColor = True
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.Location = New System.Drawing.Point(29, 121)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(314, 16)
        Me.Label120.TabIndex = 112
        Me.Label120.Text = "Address Details of Resigning Director/Authorised Signatory"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(29, 148)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(393, 16)
        Me.Label126.TabIndex = 112
        Me.Label126.Tag = ""
        Me.Label126.Text = "Whether KMP/Director Approved as Authorised Signatory in Other Company"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(29, 39)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(75, 16)
        Me.Label33.TabIndex = 112
        Me.Label33.Tag = ""
        Me.Label33.Text = "Address City"
        '
        'txtAddressCity_II
        '
        Me.txtAddressCity_II.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txtAddressCity_II.BackColor = System.Drawing.Color.White
        Me.txtAddressCity_II.Backcolor1 = System.Drawing.Color.White
        Me.txtAddressCity_II.ConnectToListView = False
        Me.txtAddressCity_II.CustomInputTypeString = Nothing
        Me.txtAddressCity_II.EnterColor = System.Drawing.Color.White
        Me.txtAddressCity_II.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtAddressCity_II.EnterForeColor = System.Drawing.Color.Black
        Me.txtAddressCity_II.ForeColor = System.Drawing.Color.Black
        Me.txtAddressCity_II.HelpString = ""
        Me.txtAddressCity_II.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.txtAddressCity_II.IsValidated = False
        Me.txtAddressCity_II.LeaveColor = System.Drawing.Color.White
        Me.txtAddressCity_II.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAddressCity_II.LeaveForeColor = System.Drawing.Color.Black
        Me.txtAddressCity_II.ListView = Nothing
        Me.txtAddressCity_II.Location = New System.Drawing.Point(447, 36)
        Me.txtAddressCity_II.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAddressCity_II.MandatoryField = False
        Me.txtAddressCity_II.Max = CType(0, Long)
        Me.txtAddressCity_II.Min = CType(0, Long)
        Me.txtAddressCity_II.Name = "txtAddressCity_II"
        Me.txtAddressCity_II.OnEnterBackMoveFocus = False
        Me.txtAddressCity_II.OnLeftRightMoveFocus = False
        Me.txtAddressCity_II.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txtAddressCity_II.RegularExpression = Nothing
        Me.txtAddressCity_II.RegularExpressionErrorMessage = Nothing
        Me.txtAddressCity_II.SearchColumnIndex = 0
        Me.txtAddressCity_II.ShowHelp = False
        Me.txtAddressCity_II.ShowMessage = False
        Me.txtAddressCity_II.Size = New System.Drawing.Size(159, 20)
        Me.txtAddressCity_II.TabIndex = 1
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(29, 93)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(98, 16)
        Me.Label36.TabIndex = 112
        Me.Label36.Tag = ""
        Me.Label36.Text = "Address Line 2"
        '
        'txtAddressLine2_II
        '
        Me.txtAddressLine2_II.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txtAddressLine2_II.BackColor = System.Drawing.Color.White
        Me.txtAddressLine2_II.Backcolor1 = System.Drawing.Color.White
        Me.txtAddressLine2_II.ConnectToListView = False
        Me.txtAddressLine2_II.CustomInputTypeString = Nothing
        Me.txtAddressLine2_II.EnterColor = System.Drawing.Color.White
        Me.txtAddressLine2_II.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtAddressLine2_II.EnterForeColor = System.Drawing.Color.Black
        Me.txtAddressLine2_II.ForeColor = System.Drawing.Color.Black
        Me.txtAddressLine2_II.HelpString = ""
        Me.txtAddressLine2_II.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.txtAddressLine2_II.IsValidated = False
        Me.txtAddressLine2_II.LeaveColor = System.Drawing.Color.White
        Me.txtAddressLine2_II.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAddressLine2_II.LeaveForeColor = System.Drawing.Color.Black
        Me.txtAddressLine2_II.ListView = Nothing
        Me.txtAddressLine2_II.Location = New System.Drawing.Point(447, 63)
        Me.txtAddressLine2_II.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAddressLine2_II.MandatoryField = False
        Me.txtAddressLine2_II.Max = CType(0, Long)
        Me.txtAddressLine2_II.Min = CType(0, Long)
        Me.txtAddressLine2_II.Name = "txtAddressLine2_II"
        Me.txtAddressLine2_II.OnEnterBackMoveFocus = False
        Me.txtAddressLine2_II.OnLeftRightMoveFocus = False
        Me.txtAddressLine2_II.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txtAddressLine2_II.RegularExpression = Nothing
        Me.txtAddressLine2_II.RegularExpressionErrorMessage = Nothing
        Me.txtAddressLine2_II.SearchColumnIndex = 0
        Me.txtAddressLine2_II.ShowHelp = False
        Me.txtAddressLine2_II.ShowMessage = False
        Me.txtAddressLine2_II.Size = New System.Drawing.Size(159, 20)
        Me.txtAddressLine2_II.TabIndex = 2
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(29, 120)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(89, 16)
        Me.Label37.TabIndex = 112
        Me.Label37.Tag = ""
        Me.Label37.Text = "Add. Locality"
        '
        'txtAddLocality_II
        '
        Me.txtAddLocality_II.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txtAddLocality_II.BackColor = System.Drawing.Color.White
        Me.txtAddLocality_II.Backcolor1 = System.Drawing.Color.White
        Me.txtAddLocality_II.ConnectToListView = False
        Me.txtAddLocality_II.CustomInputTypeString = Nothing
        Me.txtAddLocality_II.EnterColor = System.Drawing.Color.White
        Me.txtAddLocality_II.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtAddLocality_II.EnterForeColor = System.Drawing.Color.Black
        Me.txtAddLocality_II.ForeColor = System.Drawing.Color.Black
        Me.txtAddLocality_II.HelpString = ""
        Me.txtAddLocality_II.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.txtAddLocality_II.IsValidated = False
        Me.txtAddLocality_II.LeaveColor = System.Drawing.Color.White
        Me.txtAddLocality_II.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAddLocality_II.LeaveForeColor = System.Drawing.Color.Black
        Me.txtAddLocality_II.ListView = Nothing
        Me.txtAddLocality_II.Location = New System.Drawing.Point(447, 117)
        Me.txtAddLocality_II.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAddLocality_II.MandatoryField = False
        Me.txtAddLocality_II.Max = CType(0, Long)
        Me.txtAddLocality_II.Min = CType(0, Long)
        Me.txtAddLocality_II.Name = "txtAddLocality_II"
        Me.txtAddLocality_II.OnEnterBackMoveFocus = False
        Me.txtAddLocality_II.OnLeftRightMoveFocus = False
        Me.txtAddLocality_II.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txtAddLocality_II.RegularExpression = Nothing
        Me.txtAddLocality_II.RegularExpressionErrorMessage = Nothing
        Me.txtAddLocality_II.SearchColumnIndex = 0
        Me.txtAddLocality_II.ShowHelp = False
        Me.txtAddLocality_II.ShowMessage = False
        Me.txtAddLocality_II.Size = New System.Drawing.Size(159, 20)
        Me.txtAddLocality_II.TabIndex = 4
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(29, 147)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(70, 16)
        Me.Label38.TabIndex = 112
        Me.Label38.Tag = ""
        Me.Label38.Text = "India State"
        '
        'cmbIndiaState_II
        '
        Me.cmbIndiaState_II.BackColor = System.Drawing.Color.White
        CBalloonToolTip3.BackColor = CType(-2147483624, Long)
        CBalloonToolTip3.Centered = False
        CBalloonToolTip3.DelayTime = 500
        CBalloonToolTip3.ForeColor = CType(-2147483625, Long)
        CBalloonToolTip3.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        CBalloonToolTip3.PopupOnDemand = False
        CBalloonToolTip3.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        CBalloonToolTip3.TipFont = Nothing
        CBalloonToolTip3.TipText = Nothing
        CBalloonToolTip3.Title = Nothing
        CBalloonToolTip3.VisibleTime = 2000
        Me.cmbIndiaState_II.BaloonToolTip = CBalloonToolTip3
        Me.cmbIndiaState_II.EnterColor = System.Drawing.Color.Lavender
        Me.cmbIndiaState_II.EnterForeColor = System.Drawing.Color.Black
        Me.cmbIndiaState_II.ForeColor = System.Drawing.Color.Black
        Me.cmbIndiaState_II.FormattingEnabled = True
        Me.cmbIndiaState_II.LeaveColor = System.Drawing.Color.White
        Me.cmbIndiaState_II.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbIndiaState_II.Location = New System.Drawing.Point(447, 144)
        Me.cmbIndiaState_II.Name = "cmbIndiaState_II"
        Me.cmbIndiaState_II.Size = New System.Drawing.Size(160, 21)
        Me.cmbIndiaState_II.TabIndex = 5
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(29, 173)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(54, 16)
        Me.Label39.TabIndex = 112
        Me.Label39.Tag = ""
        Me.Label39.Text = "Country"
        '
        'cmbCountry_II
        '
        Me.cmbCountry_II.BackColor = System.Drawing.Color.White
        CBalloonToolTip4.BackColor = CType(-2147483624, Long)
        CBalloonToolTip4.Centered = False
        CBalloonToolTip4.DelayTime = 500
        CBalloonToolTip4.ForeColor = CType(-2147483625, Long)
        CBalloonToolTip4.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        CBalloonToolTip4.PopupOnDemand = False
        CBalloonToolTip4.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        CBalloonToolTip4.TipFont = Nothing
        CBalloonToolTip4.TipText = Nothing
        CBalloonToolTip4.Title = Nothing
        CBalloonToolTip4.VisibleTime = 2000
        Me.cmbCountry_II.BaloonToolTip = CBalloonToolTip4
        Me.cmbCountry_II.EnterColor = System.Drawing.Color.Lavender
        Me.cmbCountry_II.EnterForeColor = System.Drawing.Color.Black
        Me.cmbCountry_II.ForeColor = System.Drawing.Color.Black
        Me.cmbCountry_II.FormattingEnabled = True
        Me.cmbCountry_II.LeaveColor = System.Drawing.Color.White
        Me.cmbCountry_II.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbCountry_II.Location = New System.Drawing.Point(447, 170)
        Me.cmbCountry_II.Name = "cmbCountry_II"
        Me.cmbCountry_II.Size = New System.Drawing.Size(160, 21)
        Me.cmbCountry_II.TabIndex = 6
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(29, 201)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(28, 16)
        Me.Label40.TabIndex = 112
        Me.Label40.Tag = ""
        Me.Label40.Text = "PIN"
        '
        'txtPIN_II
        '
        Me.txtPIN_II.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txtPIN_II.BackColor = System.Drawing.Color.White
        Me.txtPIN_II.Backcolor1 = System.Drawing.Color.White
        Me.txtPIN_II.ConnectToListView = False
        Me.txtPIN_II.CustomInputTypeString = Nothing
        Me.txtPIN_II.EnterColor = System.Drawing.Color.White
        Me.txtPIN_II.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtPIN_II.EnterForeColor = System.Drawing.Color.Black
        Me.txtPIN_II.ForeColor = System.Drawing.Color.Black
        Me.txtPIN_II.HelpString = ""
        Me.txtPIN_II.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.txtPIN_II.IsValidated = False
        Me.txtPIN_II.LeaveColor = System.Drawing.Color.White
        Me.txtPIN_II.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPIN_II.LeaveForeColor = System.Drawing.Color.Black
        Me.txtPIN_II.ListView = Nothing
        Me.txtPIN_II.Location = New System.Drawing.Point(447, 197)
        Me.txtPIN_II.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtPIN_II.MandatoryField = False
        Me.txtPIN_II.Max = CType(0, Long)
        Me.txtPIN_II.MaxLength = 6
        Me.txtPIN_II.Min = CType(0, Long)
        Me.txtPIN_II.Name = "txtPIN_II"
        Me.txtPIN_II.OnEnterBackMoveFocus = False
        Me.txtPIN_II.OnLeftRightMoveFocus = False
        Me.txtPIN_II.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txtPIN_II.RegularExpression = Nothing
        Me.txtPIN_II.RegularExpressionErrorMessage = Nothing
        Me.txtPIN_II.SearchColumnIndex = 0
        Me.txtPIN_II.ShowHelp = False
        Me.txtPIN_II.ShowMessage = False
        Me.txtPIN_II.Size = New System.Drawing.Size(159, 20)
        Me.txtPIN_II.TabIndex = 7
        Me.txtPIN_II.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(29, 227)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(89, 16)
        Me.Label24.TabIndex = 112
        Me.Label24.Tag = ""
        Me.Label24.Text = "Address Town"
        '
        'txtAddressTown_II
        '
        Me.txtAddressTown_II.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txtAddressTown_II.BackColor = System.Drawing.Color.White
        Me.txtAddressTown_II.Backcolor1 = System.Drawing.Color.White
        Me.txtAddressTown_II.ConnectToListView = False
        Me.txtAddressTown_II.CustomInputTypeString = Nothing
        Me.txtAddressTown_II.EnterColor = System.Drawing.Color.White
        Me.txtAddressTown_II.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtAddressTown_II.EnterForeColor = System.Drawing.Color.Black
        Me.txtAddressTown_II.ForeColor = System.Drawing.Color.Black
        Me.txtAddressTown_II.HelpString = ""
        Me.txtAddressTown_II.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.txtAddressTown_II.IsValidated = False
        Me.txtAddressTown_II.LeaveColor = System.Drawing.Color.White
        Me.txtAddressTown_II.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAddressTown_II.LeaveForeColor = System.Drawing.Color.Black
        Me.txtAddressTown_II.ListView = Nothing
        Me.txtAddressTown_II.Location = New System.Drawing.Point(447, 224)
        Me.txtAddressTown_II.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAddressTown_II.MandatoryField = False
        Me.txtAddressTown_II.Max = CType(0, Long)
        Me.txtAddressTown_II.Min = CType(0, Long)
        Me.txtAddressTown_II.Name = "txtAddressTown_II"
        Me.txtAddressTown_II.OnEnterBackMoveFocus = False
        Me.txtAddressTown_II.OnLeftRightMoveFocus = False
        Me.txtAddressTown_II.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txtAddressTown_II.RegularExpression = Nothing
        Me.txtAddressTown_II.RegularExpressionErrorMessage = Nothing
        Me.txtAddressTown_II.SearchColumnIndex = 0
        Me.txtAddressTown_II.ShowHelp = False
        Me.txtAddressTown_II.ShowMessage = False
        Me.txtAddressTown_II.Size = New System.Drawing.Size(159, 20)
        Me.txtAddressTown_II.TabIndex = 2
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Red
        Me.Label41.Location = New System.Drawing.Point(612, 39)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(81, 16)
        Me.Label41.TabIndex = 112
        Me.Label41.Text = "To be filled in"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Red
        Me.Label42.Location = New System.Drawing.Point(612, 65)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(81, 16)
        Me.Label42.TabIndex = 112
        Me.Label42.Text = "To be filled in"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Red
        Me.Label43.Location = New System.Drawing.Point(612, 120)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(81, 16)
        Me.Label43.TabIndex = 112
        Me.Label43.Text = "To be filled in"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Red
        Me.Label44.Location = New System.Drawing.Point(612, 147)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(81, 16)
        Me.Label44.TabIndex = 112
        Me.Label44.Text = "To be filled in"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Red
        Me.Label45.Location = New System.Drawing.Point(612, 173)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(81, 16)
        Me.Label45.TabIndex = 112
        Me.Label45.Text = "To be filled in"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Red
        Me.Label46.Location = New System.Drawing.Point(612, 203)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(81, 16)
        Me.Label46.TabIndex = 112
        Me.Label46.Text = "To be filled in"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(29, 16)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(224, 16)
        Me.Label73.TabIndex = 112
        Me.Label73.Text = "Name Of the Company of resigning KMP"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(29, 39)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(347, 13)
        Me.Label121.TabIndex = 112
        Me.Label121.Tag = ""
        Me.Label121.Text = "(Only in case of companies in whom Individual Holds Directorship or Directors inc" & _
            "luded except resigning company)"
        '
        'grbResidentAddressCompany
        '
        Me.grbResidentAddressCompany.Controls.Add(Me.rdoNoAddressCompany)
        Me.grbResidentAddressCompany.Controls.Add(Me.rdoIndianAddressCompany)
        Me.grbResidentAddressCompany.Location = New System.Drawing.Point(83, 240)
        Me.grbResidentAddressCompany.Name = "grbResidentAddressCompany"
        Me.grbResidentAddressCompany.Size = New System.Drawing.Size(709, 36)
        Me.grbResidentAddressCompany.TabIndex = 10
        Me.grbResidentAddressCompany.TabStop = False
        '
        'rdoIndianAddressCompany
        '
        Me.rdoIndianAddressCompany.AutoSize = True
        Me.rdoIndianAddressCompany.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoIndianAddressCompany.Location = New System.Drawing.Point(94, 10)
        Me.rdoIndianAddressCompany.Name = "rdoIndianAddressCompany"
        Me.rdoIndianAddressCompany.Size = New System.Drawing.Size(241, 20)
        Me.rdoIndianAddressCompany.TabIndex = 0
        Me.rdoIndianAddressCompany.TabStop = True
        Me.rdoIndianAddressCompany.Tag = ""
        Me.rdoIndianAddressCompany.Text = "Indian Address( Mentioned Below)"
        Me.rdoIndianAddressCompany.UseVisualStyleBackColor = True
        '
        'rdoNoAddressCompany
        '
        Me.rdoNoAddressCompany.AutoSize = True
        Me.rdoNoAddressCompany.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoNoAddressCompany.Location = New System.Drawing.Point(410, 10)
        Me.rdoNoAddressCompany.Name = "rdoNoAddressCompany"
        Me.rdoNoAddressCompany.Size = New System.Drawing.Size(166, 20)
        Me.rdoNoAddressCompany.TabIndex = 1
        Me.rdoNoAddressCompany.TabStop = True
        Me.rdoNoAddressCompany.Tag = ""
        Me.rdoNoAddressCompany.Text = "No Indian Address"
        Me.rdoNoAddressCompany.UseVisualStyleBackColor = True
        '
        'cmbIdentificationTypeKMP_I
        '
        Me.cmbIdentificationTypeKMP_I.BackColor = System.Drawing.Color.White
        CBalloonToolTip5.BackColor = CType(-2147483624, Long)
        CBalloonToolTip5.Centered = False
        CBalloonToolTip5.DelayTime = 500
        CBalloonToolTip5.ForeColor = CType(-2147483625, Long)
        CBalloonToolTip5.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        CBalloonToolTip5.PopupOnDemand = False
        CBalloonToolTip5.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        CBalloonToolTip5.TipFont = Nothing
        CBalloonToolTip5.TipText = Nothing
        CBalloonToolTip5.Title = Nothing
        CBalloonToolTip5.VisibleTime = 2000
        Me.cmbIdentificationTypeKMP_I.BaloonToolTip = CBalloonToolTip5
        Me.cmbIdentificationTypeKMP_I.EnterColor = System.Drawing.Color.Lavender
        Me.cmbIdentificationTypeKMP_I.EnterForeColor = System.Drawing.Color.Black
        Me.cmbIdentificationTypeKMP_I.ForeColor = System.Drawing.Color.Black
        Me.cmbIdentificationTypeKMP_I.FormattingEnabled = True
        Me.cmbIdentificationTypeKMP_I.LeaveColor = System.Drawing.Color.White
        Me.cmbIdentificationTypeKMP_I.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbIdentificationTypeKMP_I.Location = New System.Drawing.Point(448, 97)
        Me.cmbIdentificationTypeKMP_I.Name = "cmbIdentificationTypeKMP_I"
        Me.cmbIdentificationTypeKMP_I.Size = New System.Drawing.Size(160, 21)
        Me.cmbIdentificationTypeKMP_I.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(29, 93)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(186, 16)
        Me.Label11.TabIndex = 112
        Me.Label11.Text = "Identification Type of KMP/Director"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(29, 40)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(154, 16)
        Me.Label22.TabIndex = 112
        Me.Label22.Tag = ""
        Me.Label22.Text = "Type of Identity of KMP/ "
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(29, 39)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(105, 16)
        Me.Label13.TabIndex = 112
        Me.Label13.Text = "Director Relative"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(29, 94)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(278, 16)
        Me.Label53.TabIndex = 112
        Me.Label53.Tag = ""
        Me.Label53.Text = "KMP/Director wants to offer his DIN Number for cancellation"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(29, 202)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(283, 16)
        Me.Label32.TabIndex = 112
        Me.Label32.Tag = ""
        Me.Label32.Text = "Cessation if the person is holding the DIN Number"
        '
        'grbConstitution
        '
        Me.grbConstitution.Controls.Add(Me.rdoYes_I)
        Me.grbConstitution.Controls.Add(Me.rdoNo_I)
        Me.grbConstitution.Location = New System.Drawing.Point(83, 199)
        Me.grbConstitution.Name = "grbConstitution"
        Me.grbConstitution.Size = New System.Drawing.Size(709, 36)
        Me.grbConstitution.TabIndex = 0
        Me.grbConstitution.TabStop = False
        '
        'rdoNo_I
        '
        Me.rdoNo_I.AutoSize = True
        Me.rdoNo_I.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoNo_I.Location = New System.Drawing.Point(94, 10)
        Me.rdoNo_I.Name = "rdoNo_I"
        Me.rdoNo_I.Size = New System.Drawing.Size(242, 20)
        Me.rdoNo_I.TabIndex = 1
        Me.rdoNo_I.TabStop = True
        Me.rdoNo_I.Tag = ""
        Me.rdoNo_I.Text = "NO (KMP/Director does not hold DIN Number)"
        Me.rdoNo_I.UseVisualStyleBackColor = True
        '
        'rdoYes_I
        '
        Me.rdoYes_I.AutoSize = True
        Me.rdoYes_I.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoYes_I.Location = New System.Drawing.Point(410, 10)
        Me.rdoYes_I.Name = "rdoYes_I"
        Me.rdoYes_I.Size = New System.Drawing.Size(270, 20)
        Me.rdoYes_I.TabIndex = 0
        Me.rdoYes_I.TabStop = True
        Me.rdoYes_I.Tag = ""
        Me.rdoYes_I.Text = "YES (KMP/Director holds the DIN Number)"
        Me.rdoYes_I.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(29, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 16)
        Me.Label4.TabIndex = 112
        Me.Label4.Tag = ""
        Me.Label4.Text = "DIN"
        '
        'txtDINKMP_I
        '
        Me.txtDINKMP_I.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txtDINKMP_I.BackColor = System.Drawing.Color.White
        Me.txtDINKMP_I.Backcolor1 = System.Drawing.Color.White
        Me.txtDINKMP_I.ConnectToListView = False
        Me.txtDINKMP_I.CustomInputTypeString = Nothing
        Me.txtDINKMP_I.EnterColor = System.Drawing.Color.White
        Me.txtDINKMP_I.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtDINKMP_I.EnterForeColor = System.Drawing.Color.Black
        Me.txtDINKMP_I.ForeColor = System.Drawing.Color.Black
        Me.txtDINKMP_I.HelpString = ""
        Me.txtDINKMP_I.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.txtDINKMP_I.IsValidated = False
        Me.txtDINKMP_I.LeaveColor = System.Drawing.Color.White
        Me.txtDINKMP_I.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDINKMP_I.LeaveForeColor = System.Drawing.Color.Black
        Me.txtDINKMP_I.ListView = Nothing
        Me.txtDINKMP_I.Location = New System.Drawing.Point(447, 70)
        Me.txtDINKMP_I.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDINKMP_I.MandatoryField = False
        Me.txtDINKMP_I.Max = CType(0, Long)
        Me.txtDINKMP_I.Min = CType(0, Long)
        Me.txtDINKMP_I.Name = "txtDINKMP_I"
        Me.txtDINKMP_I.OnEnterBackMoveFocus = False
        Me.txtDINKMP_I.OnLeftRightMoveFocus = False
        Me.txtDINKMP_I.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txtDINKMP_I.RegularExpression = Nothing
        Me.txtDINKMP_I.RegularExpressionErrorMessage = Nothing
        Me.txtDINKMP_I.SearchColumnIndex = 0
        Me.txtDINKMP_I.ShowHelp = False
        Me.txtDINKMP_I.ShowMessage = False
        Me.txtDINKMP_I.Size = New System.Drawing.Size(159, 20)
        Me.txtDINKMP_I.TabIndex = 4
        '
        'grbMain
        '
        Me.grbMain.Controls.Add(Me.dteDateOfROCReceived_III)
        Me.grbMain.Controls.Add(Me.Label122)
        Me.grbMain.Controls.Add(Me.dteDateofCessation)
        Me.grbMain.Controls.Add(Me.Label97)
        Me.grbMain.Controls.Add(Me.Label101)
        Me.grbMain.Controls.Add(Me.grbTypeOfApp)
        Me.grbMain.Controls.Add(Me.Label80)
        Me.grbMain.Controls.Add(Me.Label79)
        Me.grbMain.Controls.Add(Me.Label124)
        Me.grbMain.Controls.Add(Me.dteDateofAppointment)
        Me.grbMain.Controls.Add(Me.Label98)
        Me.grbMain.Controls.Add(Me.Label61)
        Me.grbMain.Controls.Add(Me.cmbDetailsOfCessation)
        Me.grbMain.Controls.Add(Me.Label54)
        Me.grbMain.Controls.Add(Me.Label52)
        Me.grbMain.Controls.Add(Me.grbAddressOfCorresponence)
        Me.grbMain.Controls.Add(Me.Label76)
        Me.grbMain.Controls.Add(Me.Label64)
        Me.grbMain.Controls.Add(Me.txtDINKMP_I)
        Me.grbMain.Controls.Add(Me.Label4)
        Me.grbMain.Controls.Add(Me.grbConstitution)
        Me.grbMain.Controls.Add(Me.Label32)
        Me.grbMain.Controls.Add(Me.Label53)
        Me.grbMain.Controls.Add(Me.Label13)
        Me.grbMain.Controls.Add(Me.Label22)
        Me.grbMain.Controls.Add(Me.Label11)
        Me.grbMain.Controls.Add(Me.cmbIdentificationTypeKMP_I)
        Me.grbMain.Controls.Add(Me.grbResidentAddressCompany)
        Me.grbMain.Controls.Add(Me.Label121)
        Me.grbMain.Controls.Add(Me.Label73)
        Me.grbMain.Controls.Add(Me.Label46)
        Me.grbMain.Controls.Add(Me.Label45)
        Me.grbMain.Controls.Add(Me.Label44)
        Me.grbMain.Controls.Add(Me.Label43)
        Me.grbMain.Controls.Add(Me.Label42)
        Me.grbMain.Controls.Add(Me.Label41)
        Me.grbMain.Controls.Add(Me.txtAddressTown_II)
        Me.grbMain.Controls.Add(Me.Label24)
        Me.grbMain.Controls.Add(Me.txtPIN_II)
        Me.grbMain.Controls.Add(Me.Label40)
        Me.grbMain.Controls.Add(Me.cmbCountry_II)
        Me.grbMain.Controls.Add(Me.Label39)
        Me.grbMain.Controls.Add(Me.cmbIndiaState_II)
        Me.grbMain.Controls.Add(Me.Label38)
        Me.grbMain.Controls.Add(Me.txtAddLocality_II)
        Me.grbMain.Controls.Add(Me.Label37)
        Me.grbMain.Controls.Add(Me.txtAddressLine2_II)
        Me.grbMain.Controls.Add(Me.Label36)
        Me.grbMain.Controls.Add(Me.txtAddressCity_II)
        Me.grbMain.Controls.Add(Me.Label33)
        Me.grbMain.Controls.Add(Me.Label126)
        Me.grbMain.Controls.Add(Me.Label120)
        Me.grbMain.Controls.Add(Me.grbResidentAddressKMP)
        Me.grbMain.Controls.Add(Me.Label84)
        Me.grbMain.Controls.Add(Me.Label85)
        Me.grbMain.Controls.Add(Me.Label86)
        Me.grbMain.Controls.Add(Me.Label87)
        Me.grbMain.Controls.Add(Me.Label88)
        Me.grbMain.Controls.Add(Me.txtPIN_I)
        Me.grbMain.Controls.Add(Me.Label89)
        Me.grbMain.Controls.Add(Me.cmbCountry_I)
        Me.grbMain.Controls.Add(Me.Label90)
        Me.grbMain.Controls.Add(Me.cmbIndiaState_I)
        Me.grbMain.Controls.Add(Me.Label91)
        Me.grbMain.Controls.Add(Me.txtAddLocality_I)
        Me.grbMain.Controls.Add(Me.Label92)
        Me.grbMain.Controls.Add(Me.txtAddressLine2_I)
        Me.grbMain.Controls.Add(Me.Label93)
        Me.grbMain.Controls.Add(Me.txtAddressCity_I)
        Me.grbMain.Controls.Add(Me.Label96)
        Me.grbMain.Controls.Add(Me.Label60)
        Me.grbMain.Controls.Add(Me.Label57)
        Me.grbMain.Controls.Add(Me.txtSurNameKMP_I)
        Me.grbMain.Controls.Add(Me.txtMiddleNameKMPI)
        Me.grbMain.Controls.Add(Me.txtFNameKMPI)
        Me.grbMain.Controls.Add(Me.txtTitleKMP_I)
        Me.grbMain.Controls.Add(Me.dteDateofBirth)
        Me.grbMain.Controls.Add(Me.Label16)
        Me.grbMain.Controls.Add(Me.lblGstin)
        Me.grbMain.Controls.Add(Me.Label1)
        Me.grbMain.Controls.Add(Me.Label58)
        Me.grbMain.Controls.Add(Me.Label3)
        Me.grbMain.Controls.Add(Me.lblTitle4)
        Me.grbMain.Controls.Add(Me.lblLine3end)
        Me.grbMain.Controls.Add(Me.lblTitle5)
        Me.grbMain.Controls.Add(Me.lblLine2end)
        Me.grbMain.Controls.Add(Me.lblTitle2)
        Me.grbMain.Controls.Add(Me.lblLine1end)
        Me.grbMain.Controls.Add(Me.lblTitle1)
        Me.grbMain.Controls.Add(Me.Label8)
        Me.grbMain.Controls.Add(Me.lblAtleast)
        Me.grbMain.Controls.Add(Me.grbType)
        Me.grbMain.Controls.Add(Me.lblModuleName)
        Me.grbMain.Controls.Add(Me.lblSheetNo)
        Me.grbMain.Controls.Add(Me.lblTitle)
        Me.grbMain.Location = New System.Drawing.Point(12, 12)
        Me.grbMain.Name = "grbMain"
        Me.grbMain.Size = New System.Drawing.Size(982, 577)
        Me.grbMain.TabIndex = 0
        Me.grbMain.TabStop = False
        '
        'grbAddressOfCorresponence
        '
        Me.grbAddressOfCorresponence.Controls.Add(Me.rdoPrincipalPlaceAddress)
        Me.grbAddressOfCorresponence.Controls.Add(Me.rdoAddressODirClaimer)
        Me.grbAddressOfCorresponence.Controls.Add(Me.rdoAddressOtherThan)
        Me.grbAddressOfCorresponence.Location = New System.Drawing.Point(84, 170)
        Me.grbAddressOfCorresponence.Name = "grbAddressOfCorresponence"
        Me.grbAddressOfCorresponence.Size = New System.Drawing.Size(709, 36)
        Me.grbAddressOfCorresponence.TabIndex = 9
        Me.grbAddressOfCorresponence.TabStop = False
        '
        'rdoPrincipalPlaceAddress
        '
        Me.rdoPrincipalPlaceAddress.AutoSize = True
        Me.rdoPrincipalPlaceAddress.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPrincipalPlaceAddress.Location = New System.Drawing.Point(94, 10)
        Me.rdoPrincipalPlaceAddress.Name = "rdoPrincipalPlaceAddress"
        Me.rdoPrincipalPlaceAddress.Size = New System.Drawing.Size(235, 20)
        Me.rdoPrincipalPlaceAddress.TabIndex = 0
        Me.rdoPrincipalPlaceAddress.TabStop = True
        Me.rdoPrincipalPlaceAddress.Tag = ""
        Me.rdoPrincipalPlaceAddress.Text = "Principal Place of Business of Company"
        Me.rdoPrincipalPlaceAddress.UseVisualStyleBackColor = True
        '
        'rdoAddressODirClaimer
        '
        Me.rdoAddressODirClaimer.AutoSize = True
        Me.rdoAddressODirClaimer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoAddressODirClaimer.Location = New System.Drawing.Point(411, 10)
        Me.rdoAddressODirClaimer.Name = "rdoAddressODirClaimer"
        Me.rdoAddressODirClaimer.Size = New System.Drawing.Size(96, 20)
        Me.rdoAddressODirClaimer.TabIndex = 1
        Me.rdoAddressODirClaimer.TabStop = True
        Me.rdoAddressODirClaimer.Tag = ""
        Me.rdoAddressODirClaimer.Text = "Residential "
        Me.rdoAddressODirClaimer.UseVisualStyleBackColor = True
        '
        'rdoAddressOtherThan
        '
        Me.rdoAddressOtherThan.AutoSize = True
        Me.rdoAddressOtherThan.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoAddressOtherThan.Location = New System.Drawing.Point(510, 10)
        Me.rdoAddressOtherThan.Name = "rdoAddressOtherThan"
        Me.rdoAddressOtherThan.Size = New System.Drawing.Size(187, 20)
        Me.rdoAddressOtherThan.TabIndex = 2
        Me.rdoAddressOtherThan.TabStop = True
        Me.rdoAddressOtherThan.Tag = ""
        Me.rdoAddressOtherThan.Text = "Residential Address any other"
        Me.rdoAddressOtherThan.UseVisualStyleBackColor = True
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(29, 173)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(350, 16)
        Me.Label76.TabIndex = 112
        Me.Label76.Tag = ""
        Me.Label76.Text = "Address for Correspondence with Director/ KMP (tick one)"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(29, 40)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(276, 16)
        Me.Label64.TabIndex = 112
        Me.Label64.Text = "Date of Appointment/Reconstitution on the Board"
        '
        'dteDateofAppointment
        '
        Me.dteDateofAppointment.Checked = False
        Me.dteDateofAppointment.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dteDateofAppointment.Location = New System.Drawing.Point(448, 122)
        Me.dteDateofAppointment.Name = "dteDateofAppointment"
        Me.dteDateofAppointment.ShowCheckBox = True
        Me.dteDateofAppointment.Size = New System.Drawing.Size(158, 20)
        Me.dteDateofAppointment.TabIndex = 3
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(29, 18)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(335, 16)
        Me.Label98.TabIndex = 112
        Me.Label98.Tag = ""
        Me.Label98.Text = "Current Designation /Category of KMP/Director in the Company"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(29, 121)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(329, 16)
        Me.Label61.TabIndex = 112
        Me.Label61.Tag = ""
        Me.Label61.Text = "Details of Cessation of KMP/ Director (tick one or both) (I)"
        '
        'cmbDetailsOfCessation
        '
        Me.cmbDetailsOfCessation.BackColor = System.Drawing.Color.White
        CBalloonToolTip6.BackColor = CType(-2147483624, Long)
        CBalloonToolTip6.Centered = False
        CBalloonToolTip6.DelayTime = 500
        CBalloonToolTip6.ForeColor = CType(-2147483625, Long)
        CBalloonToolTip6.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        CBalloonToolTip6.PopupOnDemand = False
        CBalloonToolTip6.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        CBalloonToolTip6.TipFont = Nothing
        CBalloonToolTip6.TipText = Nothing
        CBalloonToolTip6.Title = Nothing
        CBalloonToolTip6.VisibleTime = 2000
        Me.cmbDetailsOfCessation.BaloonToolTip = CBalloonToolTip6
        Me.cmbDetailsOfCessation.EnterColor = System.Drawing.Color.Lavender
        Me.cmbDetailsOfCessation.EnterForeColor = System.Drawing.Color.Black
        Me.cmbDetailsOfCessation.ForeColor = System.Drawing.Color.Black
        Me.cmbDetailsOfCessation.FormattingEnabled = True
        Me.cmbDetailsOfCessation.LeaveColor = System.Drawing.Color.White
        Me.cmbDetailsOfCessation.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbDetailsOfCessation.Location = New System.Drawing.Point(448, 116)
        Me.cmbDetailsOfCessation.Name = "cmbDetailsOfCessation"
        Me.cmbDetailsOfCessation.Size = New System.Drawing.Size(160, 21)
        Me.cmbDetailsOfCessation.TabIndex = 2
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(29, 147)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(289, 16)
        Me.Label54.TabIndex = 112
        Me.Label54.Tag = ""
        Me.Label54.Text = "Date on which KMP/Director ceased to be a KMP/Director"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(29, 122)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(249, 16)
        Me.Label52.TabIndex = 112
        Me.Label52.Text = "Details of Ceasure as KMP/Director from"
        '
        'dteDateofCessation
        '
        Me.dteDateofCessation.Checked = False
        Me.dteDateofCessation.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dteDateofCessation.Location = New System.Drawing.Point(448, 143)
        Me.dteDateofCessation.Name = "dteDateofCessation"
        Me.dteDateofCessation.ShowCheckBox = True
        Me.dteDateofCessation.Size = New System.Drawing.Size(158, 20)
        Me.dteDateofCessation.TabIndex = 2
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(29, 42)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(309, 16)
        Me.Label97.TabIndex = 112
        Me.Label97.Tag = ""
        Me.Label97.Text = "Manner of Appointment/ Reappointment/Regularization"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(29, 94)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(320, 16)
        Me.Label101.TabIndex = 112
        Me.Label101.Tag = ""
        Me.Label101.Text = "Nature of Change of Status of KMP/Director (tick one) (I)"
        '
        'grbTypeOfApp
        '
        Me.grbTypeOfApp.Controls.Add(Me.rdoMyNewKMP)
        Me.grbTypeOfApp.Controls.Add(Me.rdoCeasureAsKMP)
        Me.grbTypeOfApp.Controls.Add(Me.rdoAnualGeneralMeeting_I)
        Me.grbTypeOfApp.Controls.Add(Me.rdoBoardOfDirectors_I)
        Me.grbTypeOfApp.Location = New System.Drawing.Point(83, 143)
        Me.grbTypeOfApp.Name = "grbTypeOfApp"
        Me.grbTypeOfApp.Size = New System.Drawing.Size(709, 60)
        Me.grbTypeOfApp.TabIndex = 23
        Me.grbTypeOfApp.TabStop = False
        '
        'rdoMyNewKMP
        '
        Me.rdoMyNewKMP.AutoSize = True
        Me.rdoMyNewKMP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoMyNewKMP.Location = New System.Drawing.Point(94, 10)
        Me.rdoMyNewKMP.Name = "rdoMyNewKMP"
        Me.rdoMyNewKMP.Size = New System.Drawing.Size(244, 20)
        Me.rdoMyNewKMP.TabIndex = 0
        Me.rdoMyNewKMP.TabStop = True
        Me.rdoMyNewKMP.Tag = ""
        Me.rdoMyNewKMP.Text = "A New KMP (Appointment/Re-appointment)"
        Me.rdoMyNewKMP.UseVisualStyleBackColor = True
        '
        'rdoCeasureAsKMP
        '
        Me.rdoCeasureAsKMP.AutoSize = True
        Me.rdoCeasureAsKMP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCeasureAsKMP.Location = New System.Drawing.Point(410, 10)
        Me.rdoCeasureAsKMP.Name = "rdoCeasureAsKMP"
        Me.rdoCeasureAsKMP.Size = New System.Drawing.Size(296, 20)
        Me.rdoCeasureAsKMP.TabIndex = 1
        Me.rdoCeasureAsKMP.TabStop = True
        Me.rdoCeasureAsKMP.Tag = ""
        Me.rdoCeasureAsKMP.Text = "Has Ceased as KMP with Ceasure Without Intimation"
        Me.rdoCeasureAsKMP.UseVisualStyleBackColor = True
        '
        'rdoAnualGeneralMeeting_I
        '
        Me.rdoAnualGeneralMeeting_I.AutoSize = True
        Me.rdoAnualGeneralMeeting_I.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoAnualGeneralMeeting_I.Location = New System.Drawing.Point(94, 34)
        Me.rdoAnualGeneralMeeting_I.Name = "rdoAnualGeneralMeeting_I"
        Me.rdoAnualGeneralMeeting_I.Size = New System.Drawing.Size(177, 20)
        Me.rdoAnualGeneralMeeting_I.TabIndex = 2
        Me.rdoAnualGeneralMeeting_I.TabStop = True
        Me.rdoAnualGeneralMeeting_I.Tag = ""
        Me.rdoAnualGeneralMeeting_I.Text = "Annual General Meeting"
        Me.rdoAnualGeneralMeeting_I.UseVisualStyleBackColor = True
        '
        'rdoBoardOfDirectors_I
        '
        Me.rdoBoardOfDirectors_I.AutoSize = True
        Me.rdoBoardOfDirectors_I.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBoardOfDirectors_I.Location = New System.Drawing.Point(410, 34)
        Me.rdoBoardOfDirectors_I.Name = "rdoBoardOfDirectors_I"
        Me.rdoBoardOfDirectors_I.Size = New System.Drawing.Size(168, 20)
        Me.rdoBoardOfDirectors_I.TabIndex = 3
        Me.rdoBoardOfDirectors_I.TabStop = True
        Me.rdoBoardOfDirectors_I.Tag = ""
        Me.rdoBoardOfDirectors_I.Text = "Board of Directors"
        Me.rdoBoardOfDirectors_I.UseVisualStyleBackColor = True
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(28, 64)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(232, 16)
        Me.Label80.TabIndex = 112
        Me.Label80.Tag = ""
        Me.Label80.Text = "Status of SRN and date thereof available"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(29, 90)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(225, 16)
        Me.Label79.TabIndex = 112
        Me.Label79.Tag = ""
        Me.Label79.Text = "Service Request Number No. of original Form"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(29, 42)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(96, 16)
        Me.Label124.TabIndex = 112
        Me.Label124.Text = "Date of Receipt"
        '
        'dteDateOfROCReceived_III
        '
        Me.dteDateOfROCReceived_III.Checked = False
        Me.dteDateOfROCReceived_III.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dteDateOfROCReceived_III.Location = New System.Drawing.Point(449, 16)
        Me.dteDateOfROCReceived_III.Name = "dteDateOfROCReceived_III"
        Me.dteDateOfROCReceived_III.ShowCheckBox = True
        Me.dteDateOfROCReceived_III.Size = New System.Drawing.Size(158, 20)
        Me.dteDateOfROCReceived_III.TabIndex = 20
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(29, 44)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(151, 16)
        Me.Label122.TabIndex = 112
        Me.Label122.Tag = ""
        Me.Label122.Text = "Date of ROC registration"
        '
        'frm_Form32_DtlsOfKMP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1006, 601)
        Me.Controls.Add(Me.grbMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frm_Form32_DtlsOfKMP"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "KMP Identity Details and Address Details"
        Me.grbType.ResumeLayout(False)
        Me.grbType.PerformLayout()
        Me.grbResidentAddressKMP.ResumeLayout(False)
        Me.grbResidentAddressKMP.PerformLayout()
        Me.grbResidentAddressCompany.ResumeLayout(False)
        Me.grbResidentAddressCompany.PerformLayout()
        Me.grbConstitution.ResumeLayout(False)
        Me.grbConstitution.PerformLayout()
        Me.grbMain.ResumeLayout(False)
        Me.grbMain.PerformLayout()
        Me.grbAddressOfCorresponence.ResumeLayout(False)
        Me.grbAddressOfCorresponence.PerformLayout()
        Me.grbTypeOfApp.ResumeLayout(False)
        Me.grbTypeOfApp.PerformLayout()
        Me.lblKmp1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp1)
        Me.lblKmp2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp2)
        Me.lblKmp3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp3)
        Me.grpKmp1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpKmp1)
        Me.rbKmp1 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbKmp1)
        Me.rbKmp2 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbKmp2)
        Me.lblKmp4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp4)
        Me.lblKmp5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp5)
        Me.lblKmp6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp6)
        Me.lblKmp7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp7)
        Me.lblKmp8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp8)
        Me.lblKmp9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp9)
        Me.lblKmp10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp10)
        Me.lblKmp11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp11)
        Me.lblKmp12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp12)
        Me.lblKmp13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp13)
        Me.lblKmp14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp14)
        Me.lblKmp15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp15)
        Me.lblKmp16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp16)
        Me.lblKmp17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp17)
        Me.dtpKmp1 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpKmp1)
        Me.txtKmp1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtKmp1)
        Me.txtKmp2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtKmp2)
        Me.txtKmp3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtKmp3)
        Me.txtKmp4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtKmp4)
        Me.lblKmp18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp18)
        Me.lblKmp19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp19)
        Me.lblKmp20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp20)
        Me.txtKmp5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtKmp5)
        Me.lblKmp21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp21)
        Me.txtKmp6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtKmp6)
        Me.lblKmp22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp22)
        Me.txtKmp7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtKmp7)
        Me.lblKmp23 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp23)
        Me.cboKmp1 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboKmp1)
        Me.lblKmp24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp24)
        Me.cboKmp2 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboKmp2)
        Me.lblKmp25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp25)
        Me.txtKmp8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtKmp8)
        Me.lblKmp26 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp26)
        Me.lblKmp27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp27)
        Me.lblKmp28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp28)
        Me.lblKmp29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp29)
        Me.lblKmp30 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp30)
        Me.grpKmp2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpKmp2)
        Me.rbKmp3 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbKmp3)
        Me.rbKmp4 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbKmp4)
        Me.lblKmp31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp31)
        Me.lblKmp32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp32)
        Me.lblKmp33 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp33)
        Me.txtKmp9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtKmp9)
        Me.lblKmp34 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp34)
        Me.txtKmp10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtKmp10)
        Me.lblKmp35 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp35)
        Me.txtKmp11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtKmp11)
        Me.lblKmp36 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp36)
        Me.cboKmp3 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboKmp3)
        Me.lblKmp37 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp37)
        Me.cboKmp4 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboKmp4)
        Me.lblKmp38 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp38)
        Me.txtKmp12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtKmp12)
        Me.lblKmp39 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp39)
        Me.txtKmp13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtKmp13)
        Me.lblKmp40 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp40)
        Me.lblKmp41 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp41)
        Me.lblKmp42 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp42)
        Me.lblKmp43 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp43)
        Me.lblKmp44 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp44)
        Me.lblKmp45 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp45)
        Me.lblKmp46 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp46)
        Me.lblKmp47 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp47)
        Me.grpKmp3 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpKmp3)
        Me.rbKmp5 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbKmp5)
        Me.rbKmp6 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbKmp6)
        Me.cboKmp5 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboKmp5)
        Me.lblKmp48 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp48)
        Me.lblKmp49 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp49)
        Me.lblKmp50 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp50)
        Me.lblKmp51 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp51)
        Me.lblKmp52 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp52)
        Me.grpKmp4 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpKmp4)
        Me.rbKmp7 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbKmp7)
        Me.rbKmp8 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbKmp8)
        Me.lblKmp53 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp53)
        Me.txtKmp14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtKmp14)
        Me.grpKmp5 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpKmp5)
        Me.grpKmp6 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpKmp6)
        Me.rbKmp9 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbKmp9)
        Me.rbKmp10 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbKmp10)
        Me.rbKmp11 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbKmp11)
        Me.lblKmp54 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp54)
        Me.lblKmp55 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp55)
        Me.dtpKmp2 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpKmp2)
        Me.lblKmp56 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp56)
        Me.lblKmp57 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp57)
        Me.cboKmp6 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboKmp6)
        Me.lblKmp58 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp58)
        Me.lblKmp59 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp59)
        Me.dtpKmp3 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpKmp3)
        Me.lblKmp60 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp60)
        Me.lblKmp61 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblKmp61)
        Me.grpKmp7 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpKmp7)
        Me.rbKmp12 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbKmp12)
        Me.rbKmp13 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbKmp13)
        Me.rbKmp14 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbKmp14)
        Me.rbKmp15 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbKmp15)
        Me.lbl_KMP_Desig = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_KMP_Desig)
        Me.grpBox_Gender = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_Gender)
        Me.rdb_Male = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Male)
        Me.rdb_Female = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Female)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.lbl_SameAddrs = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SameAddrs)
        Me.lbl_PAN = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PAN)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.lbl_KMP_Name = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_KMP_Name)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.lbl_KMP_FName = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_KMP_FName)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label18)
        Me.lbl_Nationality = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Nationality)
        Me.lbl_DOB = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DOB)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.lbl_Gender = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Gender)
        Me.dtp_DOB = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DOB)
        Me.txt_PAN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PAN)
        Me.txt_KMP_Name = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_KMP_Name)
        Me.txt_KMP_FName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_KMP_FName)
        Me.txt_Nationality = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Nationality)
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label20)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label19)
        Me.lbl_PermAddrs_LineI = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PermAddrs_LineI)
        Me.txt_PermAddrs_LineI = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PermAddrs_LineI)
        Me.lbl_PermAddrs_City = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PermAddrs_City)
        Me.txt_PermAddrs_City = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PermAddrs_City)
        Me.lbl_PermAddrs_LineII = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PermAddrs_LineII)
        Me.txt_PermAddrs_LineII = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PermAddrs_LineII)
        Me.lbl_PermAddrs_State = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PermAddrs_State)
        Me.cmb_PermAddrs_State = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_PermAddrs_State)
        Me.lbl_PermAddrs_Country = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PermAddrs_Country)
        Me.cmb_PermAddrs_Country = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_PermAddrs_Country)
        Me.lbl_PermAddrs_PinCode = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PermAddrs_PinCode)
        Me.txt_PermAddrs_PinCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PermAddrs_PinCode)
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label30)
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label29)
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label27)
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label26)
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label25)
        Me.grpBox_SameAddrs = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_SameAddrs)
        Me.rdb_SameAddrs_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_SameAddrs_Yes)
        Me.rdb_SameAddrs_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_SameAddrs_No)
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label47)
        Me.lbl_PrsntAddrs_LineI = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PrsntAddrs_LineI)
        Me.txt_PrsntAddrs_LineI = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PrsntAddrs_LineI)
        Me.lbl_PrsntAddrs_City = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PrsntAddrs_City)
        Me.txt_PrsntAddrs_City = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PrsntAddrs_City)
        Me.lbl_PrsntAddrs_LineII = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PrsntAddrs_LineII)
        Me.txt_PrsntAddrs_LineII = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PrsntAddrs_LineII)
        Me.lbl_PrsntAddrs_State = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PrsntAddrs_State)
        Me.cmb_PrsntAddrs_State = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_PrsntAddrs_State)
        Me.lbl_PrsntAddrs_Country = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PrsntAddrs_Country)
        Me.cmb_PrsntAddrs_Country = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_PrsntAddrs_Country)
        Me.lbl_PrsntAddrs_PinCode = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PrsntAddrs_PinCode)
        Me.txt_PrsntAddrs_PinCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PrsntAddrs_PinCode)
        Me.WebTextBox5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox5)
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label35)
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label34)
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label48)
        Me.lbl_MembOfICSI = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_MembOfICSI)
        Me.grpBox_MembOfICSI = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_MembOfICSI)
        Me.rdb_MembOfICSI_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_MembOfICSI_Yes)
        Me.rdb_MembOfICSI_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_MembOfICSI_No)
        Me.cmb_KMP_Desig = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_KMP_Desig)
        Me.lbl_Assoc_Fellow = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Assoc_Fellow)
        Me.grpBox_Assoc_Fellow = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_Assoc_Fellow)
        Me.rdb_Associate = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Associate)
        Me.rdb_Fellow = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Fellow)
        Me.lbl_MembrshpNum = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_MembrshpNum)
        Me.txt_MembrshpNum = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_MembrshpNum)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.grpBox_KMP_App_Cess_ChngInDesig = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_KMP_App_Cess_ChngInDesig)
        Me.rdb_KMP_ChngInDesig = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_KMP_ChngInDesig)
        Me.rdb_KMP_Appointment = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_KMP_Appointment)
        Me.rdb_KMP_Cessation = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_KMP_Cessation)
        Me.lbl_KMP_App_Cess_ChngInDesig = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_KMP_App_Cess_ChngInDesig)
        Me.dtp_KMP_DateOfApp = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_KMP_DateOfApp)
        Me.lbl_KMP_App_Desig = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_KMP_App_Desig)
        Me.lbl_KMP_DateOfApp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_KMP_DateOfApp)
        Me.cmb_KMP_App_Desig = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_KMP_App_Desig)
        Me.dtp_KMP_Cess_From = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_KMP_Cess_From)
        Me.lbl_KMP_Cess_From = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_KMP_Cess_From)
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label77)
        Me.grpBox_KMP_Confirmed = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_KMP_Confirmed)
        Me.rdb_CFO = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_CFO)
        Me.rdb_CEO = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_CEO)
        Me.rdb_Manager = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Manager)
        Me.rdb_CS = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_CS)
        Me.lbl_KMP_Confirmed = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_KMP_Confirmed)
        Me.dtp_KMP_Cess_To = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_KMP_Cess_To)
        Me.lbl_KMP_Cess_To = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_KMP_Cess_To)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtAddLocality_II As WebControl.WebTextBox
    Friend WithEvents txtDINKMP_I As WebControl.WebTextBox
    Friend WithEvents grbMain As System.Windows.Forms.GroupBox
    Friend WithEvents grbAddressOfCorresponence As System.Windows.Forms.GroupBox
    Friend WithEvents rdoPrincipalPlaceAddress As WebControl.WebRadioButton
    Friend WithEvents cmbIndiaState_II As WebControl.WebCombo
    Friend WithEvents rdoAddressODirClaimer As WebControl.WebRadioButton
    Friend WithEvents rdoAddressOtherThan As WebControl.WebRadioButton
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents cmbCountry_II As WebControl.WebCombo
    Friend WithEvents dteDateofAppointment As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents cmbDetailsOfCessation As WebControl.WebCombo
    Friend WithEvents txtPIN_II As WebControl.WebTextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents dteDateofCessation As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents txtAddressTown_II As WebControl.WebTextBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents grbTypeOfApp As System.Windows.Forms.GroupBox
    Friend WithEvents rdoMyNewKMP As WebControl.WebRadioButton
    Friend WithEvents rdoCeasureAsKMP As WebControl.WebRadioButton
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents rdoAnualGeneralMeeting_I As WebControl.WebRadioButton
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents rdoBoardOfDirectors_I As WebControl.WebRadioButton
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents dteDateOfROCReceived_III As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents grbType As System.Windows.Forms.GroupBox
    Friend WithEvents grbResidentAddressKMP As System.Windows.Forms.GroupBox
    Friend WithEvents rdoNoAddressCompany As WebControl.WebRadioButton
    Friend WithEvents grbResidentAddressCompany As System.Windows.Forms.GroupBox
    Friend WithEvents rdoIndianAddressCompany As WebControl.WebRadioButton
    Friend WithEvents grbConstitution As System.Windows.Forms.GroupBox
    Friend WithEvents cmbIdentificationTypeKMP_I As WebControl.WebCombo
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents rdoYes_I As WebControl.WebRadioButton
    Friend WithEvents rdoNo_I As WebControl.WebRadioButton
    Friend WithEvents lblSheetNo As System.Windows.Forms.Label
    Friend WithEvents txtAddressLine2_II As WebControl.WebTextBox
    Friend WithEvents txtAddressCity_II As WebControl.WebTextBox
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents txtPIN_I As WebControl.WebTextBox
    Friend WithEvents cmbCountry_I As WebControl.WebCombo
    Friend WithEvents cmbIndiaState_I As WebControl.WebCombo
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents txtAddLocality_I As WebControl.WebTextBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents txtAddressLine2_I As WebControl.WebTextBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents txtAddressCity_I As WebControl.WebTextBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txtSurNameKMP_I As WebControl.WebTextBox
    Friend WithEvents txtMiddleNameKMPI As WebControl.WebTextBox
    Friend WithEvents txtFNameKMPI As WebControl.WebTextBox
    Friend WithEvents txtTitleKMP_I As WebControl.WebTextBox
    Friend WithEvents dteDateofBirth As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblGstin As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents lblTitle4 As System.Windows.Forms.Label
    Friend WithEvents lblLine3end As System.Windows.Forms.Label
    Friend WithEvents lblTitle5 As System.Windows.Forms.Label
    Friend WithEvents lblLine2end As System.Windows.Forms.Label
    Friend WithEvents lblTitle2 As System.Windows.Forms.Label
    Friend WithEvents lblLine1end As System.Windows.Forms.Label
    Friend WithEvents lblTitle1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblAtleast As System.Windows.Forms.Label
    Friend WithEvents lblModuleName As System.Windows.Forms.Label
    Friend WithEvents rdoCompany As WebControl.WebRadioButton
    Friend WithEvents rdoIndividual As WebControl.WebRadioButton
    Friend WithEvents rdoIndianAddressKMP As WebControl.WebRadioButton
    Friend WithEvents rdoNoAddressKMP As WebControl.WebRadioButton
End Class
