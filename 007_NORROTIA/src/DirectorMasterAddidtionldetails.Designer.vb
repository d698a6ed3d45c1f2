Partial Class DirectorMasterAddidtionldetails
    Inherits System.Windows.Forms.Form

    Friend WithEvents tabDirectorDetailsgeneral As System.Windows.Forms.TabControl
    Friend WithEvents TabPage25 As System.Windows.Forms.TabPage
    Friend WithEvents gpDirector As System.Windows.Forms.GroupBox
    Friend WithEvents cmbDirperKey As WebControl.WebCombo
    Friend WithEvents lblDirectorkey As System.Windows.Forms.Label
    Friend WithEvents txtDirecbusnme As WebControl.WebTextBox
    Friend WithEvents txtDirecPreviousname As WebControl.WebTextBox
    Friend WithEvents txtDirectorName As WebControl.WebTextBox
    Friend WithEvents lblDirectorName As System.Windows.Forms.Label
    Friend WithEvents lblDirecPreviousname As System.Windows.Forms.Label
    Friend WithEvents LblDirecbusnme As System.Windows.Forms.Label
    Friend WithEvents lblSrNo As System.Windows.Forms.Label
    Friend WithEvents btnIndividual As System.Windows.Forms.Button
    Friend WithEvents btnDirector As System.Windows.Forms.Button
    Friend WithEvents lblSrNodisplay As System.Windows.Forms.Label
    Friend WithEvents grpStatus As System.Windows.Forms.GroupBox
    Friend WithEvents Rbtactive As System.Windows.Forms.RadioButton
    Friend WithEvents rbtinactive As System.Windows.Forms.RadioButton
    Friend WithEvents lblStatusDffcnt As System.Windows.Forms.Label
    Friend WithEvents btndeleteOTHRIDS As System.Windows.Forms.Button
    Friend WithEvents GrpChkStatusIND As System.Windows.Forms.GroupBox
    Friend WithEvents RbtINDCheckActive As System.Windows.Forms.RadioButton
    Friend WithEvents RbtINDCheckInActive As System.Windows.Forms.RadioButton
    Friend WithEvents btnDirCancel As System.Windows.Forms.Button
    Friend WithEvents btnDirReset As System.Windows.Forms.Button
    Friend WithEvents BtnDirclearform As System.Windows.Forms.Button
    Friend WithEvents Grpothrids As System.Windows.Forms.GroupBox
    Friend WithEvents lblnothridnotavailble As System.Windows.Forms.Label
    Friend WithEvents txtIDNumber As WebControl.WebTextBox
    Friend WithEvents lsvIDdetails As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btndeleteOTHID As System.Windows.Forms.Button
    Friend WithEvents lblnotAvailableidentity As System.Windows.Forms.Label
    Friend WithEvents GrpOfficalcontact As System.Windows.Forms.GroupBox
    Friend WithEvents txtselectednationality As WebControl.WebTextBox
    Friend WithEvents cmbDirnation As WebControl.WebCombo
    Friend WithEvents txtDirEmail As WebControl.WebTextBox
    Friend WithEvents lblphilIDTYPE As System.Windows.Forms.Label
    Friend WithEvents txtDirSecoundaryEmail As WebControl.WebTextBox
    Friend WithEvents txtDirCity As WebControl.WebTextBox
    Friend WithEvents txtDireGctnnumber As WebControl.WebTextBox
    Friend WithEvents lblctnorffinvalid As System.Windows.Forms.Label
    Friend WithEvents txtDirOfficeAddressLine3 As WebControl.WebTextBox
    Friend WithEvents lblphilID As System.Windows.Forms.Label
    Friend WithEvents txtDirOfficeAddressLine2 As WebControl.WebTextBox
    Friend WithEvents lblstrnmeoffad As System.Windows.Forms.Label
    Friend WithEvents cmbDirectorLinkedBussinessEntiti As WebControl.WebCombo
    Friend WithEvents lblcntryofffad As System.Windows.Forms.Label
    Friend WithEvents txtDirZipCode As WebControl.WebTextBox
    Friend WithEvents txtDirCountry As WebControl.WebTextBox
    Friend WithEvents lblpostalocdeoffad As System.Windows.Forms.Label
    Friend WithEvents lblemailIDD As System.Windows.Forms.Label
    Friend WithEvents lbllinkedbuss As System.Windows.Forms.Label
    Friend WithEvents lblsecondarybusin As System.Windows.Forms.Label
    Friend WithEvents lblstreetname As System.Windows.Forms.Label
    Friend WithEvents gpbOFficialcontct As System.Windows.Forms.GroupBox
    Friend WithEvents cmbDirective As WebControl.WebCombo
    Friend WithEvents lblnodatarecrdssvilbe As System.Windows.Forms.Label
    Friend WithEvents grpDirectorCategory As System.Windows.Forms.GroupBox
    Friend WithEvents chkCategory1 As WebControl.WebCheckBox
    Friend WithEvents chkCategory2 As WebControl.WebCheckBox
    Friend WithEvents chkCategory3 As WebControl.WebCheckBox
    Friend WithEvents lblDirCategory As System.Windows.Forms.Label
    Friend WithEvents txtDirRemarks As WebControl.WebTextBox
    Friend WithEvents lblDirRemarks As System.Windows.Forms.Label
    Friend WithEvents lblDirRemarksNote As System.Windows.Forms.Label
    Friend WithEvents GrpChkStatusMailID As System.Windows.Forms.GroupBox
    Friend WithEvents RbtMAILINGCheckActive As System.Windows.Forms.RadioButton
    Friend WithEvents RbtMAILINGCheckInActive As System.Windows.Forms.RadioButton
    Friend WithEvents lblStatusMessage As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim CBalloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim CBalloonToolTip3 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim CBalloonToolTip4 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Me.tabDirectorDetailsgeneral = New System.Windows.Forms.TabControl()
        Me.TabPage25 = New System.Windows.Forms.TabPage()
        Me.gpDirector = New System.Windows.Forms.GroupBox()
        Me.cmbDirperKey = New WebControl.WebCombo()
        Me.lblDirectorkey = New System.Windows.Forms.Label()
        Me.txtDirecbusnme = New WebControl.WebTextBox()
        Me.txtDirecPreviousname = New WebControl.WebTextBox()
        Me.txtDirectorName = New WebControl.WebTextBox()
        Me.lblDirectorName = New System.Windows.Forms.Label()
        Me.lblDirecPreviousname = New System.Windows.Forms.Label()
        Me.LblDirecbusnme = New System.Windows.Forms.Label()
        Me.lblSrNo = New System.Windows.Forms.Label()
        Me.btnIndividual = New System.Windows.Forms.Button()
        Me.btnDirector = New System.Windows.Forms.Button()
        Me.lblSrNodisplay = New System.Windows.Forms.Label()
        Me.grpStatus = New System.Windows.Forms.GroupBox()
        Me.Rbtactive = New System.Windows.Forms.RadioButton()
        Me.rbtinactive = New System.Windows.Forms.RadioButton()
        Me.lblStatusDffcnt = New System.Windows.Forms.Label()
        Me.btndeleteOTHRIDS = New System.Windows.Forms.Button()
        Me.GrpChkStatusIND = New System.Windows.Forms.GroupBox()
        Me.RbtINDCheckActive = New System.Windows.Forms.RadioButton()
        Me.RbtINDCheckInActive = New System.Windows.Forms.RadioButton()
        Me.btnDirCancel = New System.Windows.Forms.Button()
        Me.btnDirReset = New System.Windows.Forms.Button()
        Me.BtnDirclearform = New System.Windows.Forms.Button()
        Me.Grpothrids = New System.Windows.Forms.GroupBox()
        Me.lblnothridnotavailble = New System.Windows.Forms.Label()
        Me.txtIDNumber = New WebControl.WebTextBox()
        Me.lsvIDdetails = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.btndeleteOTHID = New System.Windows.Forms.Button()
        Me.lblnotAvailableidentity = New System.Windows.Forms.Label()
        Me.GrpOfficalcontact = New System.Windows.Forms.GroupBox()
        Me.txtselectednationality = New WebControl.WebTextBox()
        Me.cmbDirnation = New WebControl.WebCombo()
        Me.txtDirEmail = New WebControl.WebTextBox()
        Me.lblphilIDTYPE = New System.Windows.Forms.Label()
        Me.txtDirSecoundaryEmail = New WebControl.WebTextBox()
        Me.txtDirCity = New WebControl.WebTextBox()
        Me.txtDireGctnnumber = New WebControl.WebTextBox()
        Me.lblctnorffinvalid = New System.Windows.Forms.Label()
        Me.txtDirOfficeAddressLine3 = New WebControl.WebTextBox()
        Me.lblphilID = New System.Windows.Forms.Label()
        Me.txtDirOfficeAddressLine2 = New WebControl.WebTextBox()
        Me.lblstrnmeoffad = New System.Windows.Forms.Label()
        Me.cmbDirectorLinkedBussinessEntiti = New WebControl.WebCombo()
        Me.lblcntryofffad = New System.Windows.Forms.Label()
        Me.txtDirZipCode = New WebControl.WebTextBox()
        Me.txtDirCountry = New WebControl.WebTextBox()
        Me.lblpostalocdeoffad = New System.Windows.Forms.Label()
        Me.lblemailIDD = New System.Windows.Forms.Label()
        Me.lbllinkedbuss = New System.Windows.Forms.Label()
        Me.lblsecondarybusin = New System.Windows.Forms.Label()
        Me.lblstreetname = New System.Windows.Forms.Label()
        Me.gpbOFficialcontct = New System.Windows.Forms.GroupBox()
        Me.cmbDirective = New WebControl.WebCombo()
        Me.lblnodatarecrdssvilbe = New System.Windows.Forms.Label()
        Me.grpDirectorCategory = New System.Windows.Forms.GroupBox()
        Me.chkCategory1 = New WebControl.WebCheckBox()
        Me.chkCategory2 = New WebControl.WebCheckBox()
        Me.chkCategory3 = New WebControl.WebCheckBox()
        Me.lblDirCategory = New System.Windows.Forms.Label()
        Me.txtDirRemarks = New WebControl.WebTextBox()
        Me.lblDirRemarks = New System.Windows.Forms.Label()
        Me.lblDirRemarksNote = New System.Windows.Forms.Label()
        Me.GrpChkStatusMailID = New System.Windows.Forms.GroupBox()
        Me.RbtMAILINGCheckActive = New System.Windows.Forms.RadioButton()
        Me.RbtMAILINGCheckInActive = New System.Windows.Forms.RadioButton()
        Me.lblStatusMessage = New System.Windows.Forms.Label()
        Me.tabDirectorDetailsgeneral.SuspendLayout()
        Me.TabPage25.SuspendLayout()
        Me.gpDirector.SuspendLayout()
        Me.grpStatus.SuspendLayout()
        Me.GrpChkStatusIND.SuspendLayout()
        Me.Grpothrids.SuspendLayout()
        Me.GrpOfficalcontact.SuspendLayout()
        Me.gpbOFficialcontct.SuspendLayout()
        Me.grpDirectorCategory.SuspendLayout()
        Me.GrpChkStatusMailID.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabDirectorDetailsgeneral
        '
        Me.tabDirectorDetailsgeneral.Controls.Add(Me.TabPage25)
        Me.tabDirectorDetailsgeneral.Location = New System.Drawing.Point(LayoutValues.IntAt(459104), LayoutValues.IntAt(459108))
        Me.tabDirectorDetailsgeneral.Name = LayoutTexts.TextAt(222711)
        Me.tabDirectorDetailsgeneral.SelectedIndex = LayoutValues.IntAt(459112)
        Me.tabDirectorDetailsgeneral.Size = New System.Drawing.Size(LayoutValues.IntAt(459116), LayoutValues.IntAt(459120))
        Me.tabDirectorDetailsgeneral.TabIndex = LayoutValues.IntAt(459124)
        '
        'TabPage25
        '
        Me.TabPage25.Controls.Add(Me.gpDirector)
        Me.TabPage25.Controls.Add(Me.txtDirecbusnme)
        Me.TabPage25.Controls.Add(Me.txtDirecPreviousname)
        Me.TabPage25.Controls.Add(Me.txtDirectorName)
        Me.TabPage25.Controls.Add(Me.lblDirectorName)
        Me.TabPage25.Controls.Add(Me.lblDirecPreviousname)
        Me.TabPage25.Controls.Add(Me.LblDirecbusnme)
        Me.TabPage25.Controls.Add(Me.lblSrNo)
        Me.TabPage25.Controls.Add(Me.btnIndividual)
        Me.TabPage25.Controls.Add(Me.btnDirector)
        Me.TabPage25.Controls.Add(Me.lblSrNodisplay)
        Me.TabPage25.Controls.Add(Me.grpStatus)
        Me.TabPage25.Controls.Add(Me.lblStatusDffcnt)
        Me.TabPage25.Controls.Add(Me.btndeleteOTHRIDS)
        Me.TabPage25.Controls.Add(Me.GrpChkStatusIND)
        Me.TabPage25.Controls.Add(Me.btnDirCancel)
        Me.TabPage25.Controls.Add(Me.btnDirReset)
        Me.TabPage25.Controls.Add(Me.BtnDirclearform)
        Me.TabPage25.Controls.Add(Me.Grpothrids)
        Me.TabPage25.Controls.Add(Me.GrpOfficalcontact)
        Me.TabPage25.Controls.Add(Me.gpbOFficialcontct)
        Me.TabPage25.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(459128), CType(LayoutValues.IntAt(459132), System.Drawing.FontStyle), CType(LayoutValues.IntAt(459136), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(459140)))
        Me.TabPage25.Location = New System.Drawing.Point(LayoutValues.IntAt(459144), LayoutValues.IntAt(459148))
        Me.TabPage25.Name = LayoutTexts.TextAt(222734)
        Me.TabPage25.Padding = New System.Windows.Forms.Padding(LayoutValues.IntAt(459152))
        Me.TabPage25.Size = New System.Drawing.Size(LayoutValues.IntAt(459156), LayoutValues.IntAt(459160))
        Me.TabPage25.TabIndex = LayoutValues.IntAt(459164)
        Me.TabPage25.Text = LayoutTexts.TextAt(258167)
        Me.TabPage25.UseVisualStyleBackColor = LayoutValues.IntAt(459168) <> 0
        '
        'gpDirector
        '
        Me.gpDirector.Controls.Add(Me.cmbDirperKey)
        Me.gpDirector.Controls.Add(Me.lblDirectorkey)
        Me.gpDirector.Location = New System.Drawing.Point(LayoutValues.IntAt(459172), LayoutValues.IntAt(459176))
        Me.gpDirector.Name = LayoutTexts.TextAt(349697)
        Me.gpDirector.Size = New System.Drawing.Size(LayoutValues.IntAt(459180), LayoutValues.IntAt(459184))
        Me.gpDirector.TabIndex = LayoutValues.IntAt(459188)
        Me.gpDirector.TabStop = LayoutValues.IntAt(459192) <> 0
        '
        'cmbDirperKey
        '
        Me.cmbDirperKey.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = CLng(LayoutValues.IntAt(459196))
        CBalloonToolTip1.Centered = LayoutValues.IntAt(459200) <> 0
        CBalloonToolTip1.DelayTime = LayoutValues.IntAt(459204)
        CBalloonToolTip1.ForeColor = CLng(LayoutValues.IntAt(459208))
        CBalloonToolTip1.Icon = CType(LayoutValues.IntAt(459212), WebControl.CBalloonToolTip.ttIconType)
        CBalloonToolTip1.PopupOnDemand = LayoutValues.IntAt(459216) <> 0
        CBalloonToolTip1.Style = CType(LayoutValues.IntAt(459220), WebControl.CBalloonToolTip.ttStyleEnum)
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = LayoutValues.IntAt(459224)
        Me.cmbDirperKey.BaloonToolTip = CBalloonToolTip1
        Me.cmbDirperKey.DropDownStyle = CType(LayoutValues.IntAt(459228), System.Windows.Forms.ComboBoxStyle)
        Me.cmbDirperKey.EnterColor = System.Drawing.Color.Lavender
        Me.cmbDirperKey.EnterForeColor = System.Drawing.Color.Black
        Me.cmbDirperKey.ForeColor = System.Drawing.Color.Black
        Me.cmbDirperKey.FormattingEnabled = LayoutValues.IntAt(459232) <> 0
        Me.cmbDirperKey.LeaveColor = System.Drawing.Color.White
        Me.cmbDirperKey.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbDirperKey.Location = New System.Drawing.Point(LayoutValues.IntAt(459236), LayoutValues.IntAt(459240))
        Me.cmbDirperKey.Name = LayoutTexts.TextAt(420902)
        Me.cmbDirperKey.OnLeftRightMoveFocus = LayoutValues.IntAt(459244) <> 0
        Me.cmbDirperKey.Size = New System.Drawing.Size(LayoutValues.IntAt(459248), LayoutValues.IntAt(459252))
        Me.cmbDirperKey.TabIndex = LayoutValues.IntAt(459256)
        '
        'lblDirectorkey
        '
        Me.lblDirectorkey.AutoSize = LayoutValues.IntAt(459260) <> 0
        Me.lblDirectorkey.Font = HiddenFont(LayoutTexts.TextAt(214836), LayoutValues.SingleAt(459264), CType(LayoutValues.IntAt(459268), System.Drawing.FontStyle), CType(LayoutValues.IntAt(459272), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(459276)))
        Me.lblDirectorkey.Location = New System.Drawing.Point(LayoutValues.IntAt(459280), LayoutValues.IntAt(459284))
        Me.lblDirectorkey.Name = LayoutTexts.TextAt(420933)
        Me.lblDirectorkey.Size = New System.Drawing.Size(LayoutValues.IntAt(459288), LayoutValues.IntAt(459292))
        Me.lblDirectorkey.TabIndex = LayoutValues.IntAt(459296)
        Me.lblDirectorkey.Tag = LayoutTexts.TextAt(420964)
        Me.lblDirectorkey.Text = LayoutTexts.TextAt(421003)
        '
        'txtDirecbusnme
        '
        Me.txtDirecbusnme.AutoFormat = CType(LayoutValues.IntAt(459300), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtDirecbusnme.BackColor = System.Drawing.Color.White
        Me.txtDirecbusnme.Backcolor1 = System.Drawing.Color.White
        Me.txtDirecbusnme.ConnectToListView = LayoutValues.IntAt(459304) <> 0
        Me.txtDirecbusnme.CustomInputTypeString = Nothing
        Me.txtDirecbusnme.EnterColor = System.Drawing.Color.White
        Me.txtDirecbusnme.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtDirecbusnme.EnterForeColor = System.Drawing.Color.Black
        Me.txtDirecbusnme.ForeColor = System.Drawing.Color.Black
        Me.txtDirecbusnme.HelpString = ""
        Me.txtDirecbusnme.InputType = CType(LayoutValues.IntAt(459308), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtDirecbusnme.IsValidated = LayoutValues.IntAt(459312) <> 0
        Me.txtDirecbusnme.LeaveColor = System.Drawing.Color.White
        Me.txtDirecbusnme.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDirecbusnme.LeaveForeColor = System.Drawing.Color.Black
        Me.txtDirecbusnme.ListView = Nothing
        Me.txtDirecbusnme.Location = New System.Drawing.Point(LayoutValues.IntAt(459316), LayoutValues.IntAt(459320))
        Me.txtDirecbusnme.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDirecbusnme.MandatoryField = LayoutValues.IntAt(459324) <> 0
        Me.txtDirecbusnme.Max = LayoutValues.DoubleAt(459328)
        Me.txtDirecbusnme.Min = LayoutValues.DoubleAt(459336)
        Me.txtDirecbusnme.Name = LayoutTexts.TextAt(687986)
        Me.txtDirecbusnme.OnEnterBackMoveFocus = LayoutValues.IntAt(459344) <> 0
        Me.txtDirecbusnme.OnLeftRightMoveFocus = LayoutValues.IntAt(459348) <> 0
        Me.txtDirecbusnme.Precision = CType(LayoutValues.IntAt(459352), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtDirecbusnme.RegularExpression = Nothing
        Me.txtDirecbusnme.RegularExpressionErrorMessage = Nothing
        Me.txtDirecbusnme.SearchColumnIndex = LayoutValues.IntAt(459356)
        Me.txtDirecbusnme.ShowHelp = LayoutValues.IntAt(459360) <> 0
        Me.txtDirecbusnme.ShowMessage = LayoutValues.IntAt(459364) <> 0
        Me.txtDirecbusnme.Size = New System.Drawing.Size(LayoutValues.IntAt(459368), LayoutValues.IntAt(459372))
        Me.txtDirecbusnme.TabIndex = LayoutValues.IntAt(459376)
        '
        'txtDirecPreviousname
        '
        Me.txtDirecPreviousname.AutoFormat = CType(LayoutValues.IntAt(459380), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtDirecPreviousname.BackColor = System.Drawing.Color.White
        Me.txtDirecPreviousname.Backcolor1 = System.Drawing.Color.White
        Me.txtDirecPreviousname.ConnectToListView = LayoutValues.IntAt(459384) <> 0
        Me.txtDirecPreviousname.CustomInputTypeString = Nothing
        Me.txtDirecPreviousname.EnterColor = System.Drawing.Color.White
        Me.txtDirecPreviousname.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtDirecPreviousname.EnterForeColor = System.Drawing.Color.Black
        Me.txtDirecPreviousname.ForeColor = System.Drawing.Color.Black
        Me.txtDirecPreviousname.HelpString = ""
        Me.txtDirecPreviousname.InputType = CType(LayoutValues.IntAt(459388), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtDirecPreviousname.IsValidated = LayoutValues.IntAt(459392) <> 0
        Me.txtDirecPreviousname.LeaveColor = System.Drawing.Color.White
        Me.txtDirecPreviousname.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDirecPreviousname.LeaveForeColor = System.Drawing.Color.Black
        Me.txtDirecPreviousname.ListView = Nothing
        Me.txtDirecPreviousname.Location = New System.Drawing.Point(LayoutValues.IntAt(459396), LayoutValues.IntAt(459400))
        Me.txtDirecPreviousname.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDirecPreviousname.MandatoryField = LayoutValues.IntAt(459404) <> 0
        Me.txtDirecPreviousname.Max = LayoutValues.DoubleAt(459408)
        Me.txtDirecPreviousname.Min = LayoutValues.DoubleAt(459416)
        Me.txtDirecPreviousname.Name = LayoutTexts.TextAt(688023)
        Me.txtDirecPreviousname.OnEnterBackMoveFocus = LayoutValues.IntAt(459424) <> 0
        Me.txtDirecPreviousname.OnLeftRightMoveFocus = LayoutValues.IntAt(459428) <> 0
        Me.txtDirecPreviousname.Precision = CType(LayoutValues.IntAt(459432), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtDirecPreviousname.RegularExpression = Nothing
        Me.txtDirecPreviousname.RegularExpressionErrorMessage = Nothing
        Me.txtDirecPreviousname.SearchColumnIndex = LayoutValues.IntAt(459436)
        Me.txtDirecPreviousname.ShowHelp = LayoutValues.IntAt(459440) <> 0
        Me.txtDirecPreviousname.ShowMessage = LayoutValues.IntAt(459444) <> 0
        Me.txtDirecPreviousname.Size = New System.Drawing.Size(LayoutValues.IntAt(459448), LayoutValues.IntAt(459452))
        Me.txtDirecPreviousname.TabIndex = LayoutValues.IntAt(459456)
        '
        'txtDirectorName
        '
        Me.txtDirectorName.AutoFormat = CType(LayoutValues.IntAt(459460), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtDirectorName.BackColor = System.Drawing.Color.White
        Me.txtDirectorName.Backcolor1 = System.Drawing.Color.White
        Me.txtDirectorName.ConnectToListView = LayoutValues.IntAt(459464) <> 0
        Me.txtDirectorName.CustomInputTypeString = Nothing
        Me.txtDirectorName.EnterColor = System.Drawing.Color.White
        Me.txtDirectorName.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtDirectorName.EnterForeColor = System.Drawing.Color.Black
        Me.txtDirectorName.ForeColor = System.Drawing.Color.Black
        Me.txtDirectorName.HelpString = ""
        Me.txtDirectorName.InputType = CType(LayoutValues.IntAt(459468), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtDirectorName.IsValidated = LayoutValues.IntAt(459472) <> 0
        Me.txtDirectorName.LeaveColor = System.Drawing.Color.White
        Me.txtDirectorName.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDirectorName.LeaveForeColor = System.Drawing.Color.Black
        Me.txtDirectorName.ListView = Nothing
        Me.txtDirectorName.Location = New System.Drawing.Point(LayoutValues.IntAt(459476), LayoutValues.IntAt(459480))
        Me.txtDirectorName.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDirectorName.MandatoryField = LayoutValues.IntAt(459484) <> 0
        Me.txtDirectorName.Max = LayoutValues.DoubleAt(459488)
        Me.txtDirectorName.Min = LayoutValues.DoubleAt(459496)
        Me.txtDirectorName.Name = LayoutTexts.TextAt(688056)
        Me.txtDirectorName.OnEnterBackMoveFocus = LayoutValues.IntAt(459504) <> 0
        Me.txtDirectorName.OnLeftRightMoveFocus = LayoutValues.IntAt(459508) <> 0
        Me.txtDirectorName.Precision = CType(LayoutValues.IntAt(459512), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtDirectorName.RegularExpression = Nothing
        Me.txtDirectorName.RegularExpressionErrorMessage = Nothing
        Me.txtDirectorName.SearchColumnIndex = LayoutValues.IntAt(459516)
        Me.txtDirectorName.ShowHelp = LayoutValues.IntAt(459520) <> 0
        Me.txtDirectorName.ShowMessage = LayoutValues.IntAt(459524) <> 0
        Me.txtDirectorName.Size = New System.Drawing.Size(LayoutValues.IntAt(459528), LayoutValues.IntAt(459532))
        Me.txtDirectorName.TabIndex = LayoutValues.IntAt(459536)
        '
        'lblDirectorName
        '
        Me.lblDirectorName.AutoSize = LayoutValues.IntAt(459540) <> 0
        Me.lblDirectorName.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(459544), CType(LayoutValues.IntAt(459548), System.Drawing.FontStyle), CType(LayoutValues.IntAt(459552), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(459556)))
        Me.lblDirectorName.Location = New System.Drawing.Point(LayoutValues.IntAt(459560), LayoutValues.IntAt(459564))
        Me.lblDirectorName.Name = LayoutTexts.TextAt(225188)
        Me.lblDirectorName.Size = New System.Drawing.Size(LayoutValues.IntAt(459568), LayoutValues.IntAt(459572))
        Me.lblDirectorName.TabIndex = LayoutValues.IntAt(459576)
        Me.lblDirectorName.Tag = ""
        Me.lblDirectorName.Text = LayoutTexts.TextAt(688089)
        '
        'lblDirecPreviousname
        '
        Me.lblDirecPreviousname.AutoSize = LayoutValues.IntAt(459580) <> 0
        Me.lblDirecPreviousname.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(459584), CType(LayoutValues.IntAt(459588), System.Drawing.FontStyle), CType(LayoutValues.IntAt(459592), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(459596)))
        Me.lblDirecPreviousname.Location = New System.Drawing.Point(LayoutValues.IntAt(459600), LayoutValues.IntAt(459604))
        Me.lblDirecPreviousname.Name = LayoutTexts.TextAt(240651)
        Me.lblDirecPreviousname.Size = New System.Drawing.Size(LayoutValues.IntAt(459608), LayoutValues.IntAt(459612))
        Me.lblDirecPreviousname.TabIndex = LayoutValues.IntAt(459616)
        Me.lblDirecPreviousname.Tag = ""
        Me.lblDirecPreviousname.Text = LayoutTexts.TextAt(639062)
        '
        'LblDirecbusnme
        '
        Me.LblDirecbusnme.AutoSize = LayoutValues.IntAt(459620) <> 0
        Me.LblDirecbusnme.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(459624), CType(LayoutValues.IntAt(459628), System.Drawing.FontStyle), CType(LayoutValues.IntAt(459632), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(459636)))
        Me.LblDirecbusnme.Location = New System.Drawing.Point(LayoutValues.IntAt(459640), LayoutValues.IntAt(459644))
        Me.LblDirecbusnme.Name = LayoutTexts.TextAt(225230)
        Me.LblDirecbusnme.Size = New System.Drawing.Size(LayoutValues.IntAt(459648), LayoutValues.IntAt(459652))
        Me.LblDirecbusnme.TabIndex = LayoutValues.IntAt(459656)
        Me.LblDirecbusnme.Tag = ""
        Me.LblDirecbusnme.Text = LayoutTexts.TextAt(688098)
        '
        'lblSrNo
        '
        Me.lblSrNo.AutoSize = LayoutValues.IntAt(459660) <> 0
        Me.lblSrNo.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(459664), CType(LayoutValues.IntAt(459668), System.Drawing.FontStyle), CType(LayoutValues.IntAt(459672), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(459676)))
        Me.lblSrNo.Location = New System.Drawing.Point(LayoutValues.IntAt(459680), LayoutValues.IntAt(459684))
        Me.lblSrNo.Name = LayoutTexts.TextAt(225574)
        Me.lblSrNo.Size = New System.Drawing.Size(LayoutValues.IntAt(459688), LayoutValues.IntAt(459692))
        Me.lblSrNo.TabIndex = LayoutValues.IntAt(459696)
        Me.lblSrNo.Tag = ""
        Me.lblSrNo.Text = LayoutTexts.TextAt(688111)
        '
        'btnIndividual
        '
        Me.btnIndividual.BackColor = System.Drawing.Color.Transparent
        Me.btnIndividual.Font = HiddenFont(LayoutTexts.TextAt(214836), LayoutValues.SingleAt(459700), CType(LayoutValues.IntAt(459704), System.Drawing.FontStyle), CType(LayoutValues.IntAt(459708), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(459712)))
        Me.btnIndividual.Image = My.Resources.Report
        Me.btnIndividual.ImageAlign = CType(LayoutValues.IntAt(459716), System.Drawing.ContentAlignment)
        Me.btnIndividual.Location = New System.Drawing.Point(LayoutValues.IntAt(459720), LayoutValues.IntAt(459724))
        Me.btnIndividual.Name = LayoutTexts.TextAt(688138)
        Me.btnIndividual.Size = New System.Drawing.Size(LayoutValues.IntAt(459728), LayoutValues.IntAt(459732))
        Me.btnIndividual.TabIndex = LayoutValues.IntAt(459736)
        Me.btnIndividual.Text = LayoutTexts.TextAt(688159)
        Me.btnIndividual.UseVisualStyleBackColor = LayoutValues.IntAt(459740) <> 0
        '
        'btnDirector
        '
        Me.btnDirector.BackColor = System.Drawing.Color.Transparent
        Me.btnDirector.Font = HiddenFont(LayoutTexts.TextAt(214836), LayoutValues.SingleAt(459744), CType(LayoutValues.IntAt(459748), System.Drawing.FontStyle), CType(LayoutValues.IntAt(459752), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(459756)))
        Me.btnDirector.ImageAlign = CType(LayoutValues.IntAt(459760), System.Drawing.ContentAlignment)
        Me.btnDirector.Location = New System.Drawing.Point(LayoutValues.IntAt(459764), LayoutValues.IntAt(459768))
        Me.btnDirector.Name = LayoutTexts.TextAt(222272)
        Me.btnDirector.Size = New System.Drawing.Size(LayoutValues.IntAt(459772), LayoutValues.IntAt(459776))
        Me.btnDirector.TabIndex = LayoutValues.IntAt(459780)
        Me.btnDirector.Text = LayoutTexts.TextAt(222295)
        Me.btnDirector.UseVisualStyleBackColor = LayoutValues.IntAt(459784) <> 0
        '
        'lblSrNodisplay
        '
        Me.lblSrNodisplay.AutoSize = LayoutValues.IntAt(459788) <> 0
        Me.lblSrNodisplay.Location = New System.Drawing.Point(LayoutValues.IntAt(459792), LayoutValues.IntAt(459796))
        Me.lblSrNodisplay.Name = LayoutTexts.TextAt(688198)
        Me.lblSrNodisplay.Size = New System.Drawing.Size(LayoutValues.IntAt(459800), LayoutValues.IntAt(459804))
        Me.lblSrNodisplay.TabIndex = LayoutValues.IntAt(459808)
        Me.lblSrNodisplay.Tag = LayoutTexts.TextAt(688223)
        Me.lblSrNodisplay.Text = LayoutTexts.TextAt(688244)
        '
        'grpStatus
        '
        Me.grpStatus.Controls.Add(Me.Rbtactive)
        Me.grpStatus.Controls.Add(Me.rbtinactive)
        Me.grpStatus.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(459812), CType(LayoutValues.IntAt(459816), System.Drawing.FontStyle), CType(LayoutValues.IntAt(459820), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(459824)))
        Me.grpStatus.ForeColor = System.Drawing.Color.Black
        Me.grpStatus.Location = New System.Drawing.Point(LayoutValues.IntAt(459828), LayoutValues.IntAt(459832))
        Me.grpStatus.Name = LayoutTexts.TextAt(358965)
        Me.grpStatus.Size = New System.Drawing.Size(LayoutValues.IntAt(459836), LayoutValues.IntAt(459840))
        Me.grpStatus.TabIndex = LayoutValues.IntAt(459844)
        Me.grpStatus.TabStop = LayoutValues.IntAt(459848) <> 0
        '
        'Rbtactive
        '
        Me.Rbtactive.AutoSize = LayoutValues.IntAt(459852) <> 0
        Me.Rbtactive.Location = New System.Drawing.Point(LayoutValues.IntAt(459856), LayoutValues.IntAt(459860))
        Me.Rbtactive.Name = LayoutTexts.TextAt(688295)
        Me.Rbtactive.Size = New System.Drawing.Size(LayoutValues.IntAt(459864), LayoutValues.IntAt(459868))
        Me.Rbtactive.TabIndex = LayoutValues.IntAt(459872)
        Me.Rbtactive.Text = LayoutTexts.TextAt(688322)
        Me.Rbtactive.UseVisualStyleBackColor = LayoutValues.IntAt(459876) <> 0
        '
        'rbtinactive
        '
        Me.rbtinactive.AutoSize = LayoutValues.IntAt(459880) <> 0
        Me.rbtinactive.Checked = LayoutValues.IntAt(459884) <> 0
        Me.rbtinactive.Location = New System.Drawing.Point(LayoutValues.IntAt(459888), LayoutValues.IntAt(459892))
        Me.rbtinactive.Name = LayoutTexts.TextAt(688331)
        Me.rbtinactive.Size = New System.Drawing.Size(LayoutValues.IntAt(459896), LayoutValues.IntAt(459900))
        Me.rbtinactive.TabIndex = LayoutValues.IntAt(459904)
        Me.rbtinactive.TabStop = LayoutValues.IntAt(459908) <> 0
        Me.rbtinactive.Text = LayoutTexts.TextAt(228672)
        Me.rbtinactive.UseVisualStyleBackColor = LayoutValues.IntAt(459912) <> 0
        '
        'lblStatusDffcnt
        '
        Me.lblStatusDffcnt.AutoSize = LayoutValues.IntAt(459916) <> 0
        Me.lblStatusDffcnt.Location = New System.Drawing.Point(LayoutValues.IntAt(459920), LayoutValues.IntAt(459924))
        Me.lblStatusDffcnt.Name = LayoutTexts.TextAt(219122)
        Me.lblStatusDffcnt.Size = New System.Drawing.Size(LayoutValues.IntAt(459928), LayoutValues.IntAt(459932))
        Me.lblStatusDffcnt.TabIndex = LayoutValues.IntAt(459936)
        Me.lblStatusDffcnt.Tag = LayoutTexts.TextAt(688358)
        Me.lblStatusDffcnt.Text = LayoutTexts.TextAt(688373)
        '
        'btndeleteOTHRIDS
        '
        Me.btndeleteOTHRIDS.BackColor = System.Drawing.Color.Transparent
        Me.btndeleteOTHRIDS.Font = HiddenFont(LayoutTexts.TextAt(214836), LayoutValues.SingleAt(459940), CType(LayoutValues.IntAt(459944), System.Drawing.FontStyle), CType(LayoutValues.IntAt(459948), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(459952)))
        Me.btndeleteOTHRIDS.Image = My.Resources.Report
        Me.btndeleteOTHRIDS.ImageAlign = CType(LayoutValues.IntAt(459956), System.Drawing.ContentAlignment)
        Me.btndeleteOTHRIDS.Location = New System.Drawing.Point(LayoutValues.IntAt(459960), LayoutValues.IntAt(459964))
        Me.btndeleteOTHRIDS.Name = LayoutTexts.TextAt(421490)
        Me.btndeleteOTHRIDS.Size = New System.Drawing.Size(LayoutValues.IntAt(459968), LayoutValues.IntAt(459972))
        Me.btndeleteOTHRIDS.TabIndex = LayoutValues.IntAt(459976)
        Me.btndeleteOTHRIDS.Text = LayoutTexts.TextAt(421519)
        Me.btndeleteOTHRIDS.UseVisualStyleBackColor = LayoutValues.IntAt(459980) <> 0
        '
        'GrpChkStatusIND
        '
        Me.GrpChkStatusIND.Controls.Add(Me.RbtINDCheckActive)
        Me.GrpChkStatusIND.Controls.Add(Me.RbtINDCheckInActive)
        Me.GrpChkStatusIND.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(459984), CType(LayoutValues.IntAt(459988), System.Drawing.FontStyle), CType(LayoutValues.IntAt(459992), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(459996)))
        Me.GrpChkStatusIND.ForeColor = System.Drawing.Color.Black
        Me.GrpChkStatusIND.Location = New System.Drawing.Point(LayoutValues.IntAt(460000), LayoutValues.IntAt(460004))
        Me.GrpChkStatusIND.Name = LayoutTexts.TextAt(265486)
        Me.GrpChkStatusIND.Size = New System.Drawing.Size(LayoutValues.IntAt(460008), LayoutValues.IntAt(460012))
        Me.GrpChkStatusIND.TabIndex = LayoutValues.IntAt(460016)
        Me.GrpChkStatusIND.TabStop = LayoutValues.IntAt(460020) <> 0
        '
        'RbtINDCheckActive
        '
        Me.RbtINDCheckActive.AutoSize = LayoutValues.IntAt(460024) <> 0
        Me.RbtINDCheckActive.Checked = LayoutValues.IntAt(460028) <> 0
        Me.RbtINDCheckActive.Location = New System.Drawing.Point(LayoutValues.IntAt(460032), LayoutValues.IntAt(460036))
        Me.RbtINDCheckActive.Name = LayoutTexts.TextAt(688527)
        Me.RbtINDCheckActive.Size = New System.Drawing.Size(LayoutValues.IntAt(460040), LayoutValues.IntAt(460044))
        Me.RbtINDCheckActive.TabIndex = LayoutValues.IntAt(460048)
        Me.RbtINDCheckActive.TabStop = LayoutValues.IntAt(460052) <> 0
        Me.RbtINDCheckActive.Text = LayoutTexts.TextAt(688322)
        Me.RbtINDCheckActive.UseVisualStyleBackColor = LayoutValues.IntAt(460056) <> 0
        '
        'RbtINDCheckInActive
        '
        Me.RbtINDCheckInActive.AutoSize = LayoutValues.IntAt(460060) <> 0
        Me.RbtINDCheckInActive.Location = New System.Drawing.Point(LayoutValues.IntAt(460064), LayoutValues.IntAt(460068))
        Me.RbtINDCheckInActive.Name = LayoutTexts.TextAt(688548)
        Me.RbtINDCheckInActive.Size = New System.Drawing.Size(LayoutValues.IntAt(460072), LayoutValues.IntAt(460076))
        Me.RbtINDCheckInActive.TabIndex = LayoutValues.IntAt(460080)
        Me.RbtINDCheckInActive.Text = LayoutTexts.TextAt(228672)
        Me.RbtINDCheckInActive.UseVisualStyleBackColor = LayoutValues.IntAt(460084) <> 0
        '
        'btnDirCancel
        '
        Me.btnDirCancel.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(460088), CType(LayoutValues.IntAt(460092), System.Drawing.FontStyle), CType(LayoutValues.IntAt(460096), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(460100)))
        Me.btnDirCancel.Image = My.Resources.close
        Me.btnDirCancel.ImageAlign = CType(LayoutValues.IntAt(460104), System.Drawing.ContentAlignment)
        Me.btnDirCancel.Location = New System.Drawing.Point(LayoutValues.IntAt(460108), LayoutValues.IntAt(460112))
        Me.btnDirCancel.Name = LayoutTexts.TextAt(406424)
        Me.btnDirCancel.Size = New System.Drawing.Size(LayoutValues.IntAt(460116), LayoutValues.IntAt(460120))
        Me.btnDirCancel.TabIndex = LayoutValues.IntAt(460124)
        Me.btnDirCancel.Text = LayoutTexts.TextAt(272927)
        Me.btnDirCancel.UseVisualStyleBackColor = LayoutValues.IntAt(460128) <> 0
        '
        'btnDirReset
        '
        Me.btnDirReset.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(460132), CType(LayoutValues.IntAt(460136), System.Drawing.FontStyle), CType(LayoutValues.IntAt(460140), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(460144)))
        Me.btnDirReset.Image = My.Resources.NewDoc
        Me.btnDirReset.ImageAlign = CType(LayoutValues.IntAt(460148), System.Drawing.ContentAlignment)
        Me.btnDirReset.Location = New System.Drawing.Point(LayoutValues.IntAt(460152), LayoutValues.IntAt(460156))
        Me.btnDirReset.Name = LayoutTexts.TextAt(552160)
        Me.btnDirReset.Size = New System.Drawing.Size(LayoutValues.IntAt(460160), LayoutValues.IntAt(460164))
        Me.btnDirReset.TabIndex = LayoutValues.IntAt(460168)
        Me.btnDirReset.Text = LayoutTexts.TextAt(684293)
        Me.btnDirReset.UseVisualStyleBackColor = LayoutValues.IntAt(460172) <> 0
        '
        'BtnDirclearform
        '
        Me.BtnDirclearform.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(460176), CType(LayoutValues.IntAt(460180), System.Drawing.FontStyle), CType(LayoutValues.IntAt(460184), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(460188)))
        Me.BtnDirclearform.Image = My.Resources.save
        Me.BtnDirclearform.ImageAlign = CType(LayoutValues.IntAt(460192), System.Drawing.ContentAlignment)
        Me.BtnDirclearform.Location = New System.Drawing.Point(LayoutValues.IntAt(460196), LayoutValues.IntAt(460200))
        Me.BtnDirclearform.Name = LayoutTexts.TextAt(406441)
        Me.BtnDirclearform.Size = New System.Drawing.Size(LayoutValues.IntAt(460204), LayoutValues.IntAt(460208))
        Me.BtnDirclearform.TabIndex = LayoutValues.IntAt(460212)
        Me.BtnDirclearform.Text = LayoutTexts.TextAt(218983)
        Me.BtnDirclearform.UseVisualStyleBackColor = LayoutValues.IntAt(460216) <> 0
        '
        'Grpothrids
        '
        Me.Grpothrids.Controls.Add(Me.lblnothridnotavailble)
        Me.Grpothrids.Controls.Add(Me.txtIDNumber)
        Me.Grpothrids.Controls.Add(Me.lsvIDdetails)
        Me.Grpothrids.Controls.Add(Me.btndeleteOTHID)
        Me.Grpothrids.Controls.Add(Me.lblnotAvailableidentity)
        Me.Grpothrids.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(460220), CType(LayoutValues.IntAt(460224), System.Drawing.FontStyle), CType(LayoutValues.IntAt(460228), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(460232)))
        Me.Grpothrids.Location = New System.Drawing.Point(LayoutValues.IntAt(460236), LayoutValues.IntAt(460240))
        Me.Grpothrids.Name = LayoutTexts.TextAt(232723)
        Me.Grpothrids.Size = New System.Drawing.Size(LayoutValues.IntAt(460244), LayoutValues.IntAt(460248))
        Me.Grpothrids.TabIndex = LayoutValues.IntAt(460252)
        Me.Grpothrids.TabStop = LayoutValues.IntAt(460256) <> 0
        Me.Grpothrids.Text = LayoutTexts.TextAt(684310)
        Me.Grpothrids.Visible = LayoutValues.IntAt(460260) <> 0
        '
        'lblnothridnotavailble
        '
        Me.lblnothridnotavailble.AutoSize = LayoutValues.IntAt(460264) <> 0
        Me.lblnothridnotavailble.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(460268), CType(LayoutValues.IntAt(460272), System.Drawing.FontStyle), CType(LayoutValues.IntAt(460276), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(460280)))
        Me.lblnothridnotavailble.ForeColor = System.Drawing.Color.Maroon
        Me.lblnothridnotavailble.Location = New System.Drawing.Point(LayoutValues.IntAt(460284), LayoutValues.IntAt(460288))
        Me.lblnothridnotavailble.Name = LayoutTexts.TextAt(229838)
        Me.lblnothridnotavailble.Size = New System.Drawing.Size(LayoutValues.IntAt(460292), LayoutValues.IntAt(460296))
        Me.lblnothridnotavailble.TabIndex = LayoutValues.IntAt(460300)
        Me.lblnothridnotavailble.Text = LayoutTexts.TextAt(684345)
        '
        'txtIDNumber
        '
        Me.txtIDNumber.AutoFormat = CType(LayoutValues.IntAt(460304), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtIDNumber.BackColor = System.Drawing.Color.White
        Me.txtIDNumber.Backcolor1 = System.Drawing.Color.White
        Me.txtIDNumber.BorderStyle = CType(LayoutValues.IntAt(460308), System.Windows.Forms.BorderStyle)
        Me.txtIDNumber.ConnectToListView = LayoutValues.IntAt(460312) <> 0
        Me.txtIDNumber.CustomInputTypeString = Nothing
        Me.txtIDNumber.EnterColor = System.Drawing.Color.White
        Me.txtIDNumber.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtIDNumber.EnterForeColor = System.Drawing.Color.Black
        Me.txtIDNumber.ForeColor = System.Drawing.Color.Black
        Me.txtIDNumber.HelpString = ""
        Me.txtIDNumber.InputType = CType(LayoutValues.IntAt(460316), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtIDNumber.IsValidated = LayoutValues.IntAt(460320) <> 0
        Me.txtIDNumber.LeaveColor = System.Drawing.Color.White
        Me.txtIDNumber.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIDNumber.LeaveForeColor = System.Drawing.Color.Black
        Me.txtIDNumber.ListView = Me.lsvIDdetails
        Me.txtIDNumber.Location = New System.Drawing.Point(LayoutValues.IntAt(460324), LayoutValues.IntAt(460328))
        Me.txtIDNumber.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtIDNumber.MandatoryField = LayoutValues.IntAt(460332) <> 0
        Me.txtIDNumber.Max = LayoutValues.DoubleAt(460336)
        Me.txtIDNumber.MaxLength = LayoutValues.IntAt(460344)
        Me.txtIDNumber.Min = LayoutValues.DoubleAt(460348)
        Me.txtIDNumber.Name = LayoutTexts.TextAt(552872)
        Me.txtIDNumber.OnEnterBackMoveFocus = LayoutValues.IntAt(460356) <> 0
        Me.txtIDNumber.OnLeftRightMoveFocus = LayoutValues.IntAt(460360) <> 0
        Me.txtIDNumber.Precision = CType(LayoutValues.IntAt(460364), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtIDNumber.RegularExpression = Nothing
        Me.txtIDNumber.RegularExpressionErrorMessage = Nothing
        Me.txtIDNumber.SearchColumnIndex = LayoutValues.IntAt(460368)
        Me.txtIDNumber.ShowHelp = LayoutValues.IntAt(460372) <> 0
        Me.txtIDNumber.ShowMessage = LayoutValues.IntAt(460376) <> 0
        Me.txtIDNumber.Size = New System.Drawing.Size(LayoutValues.IntAt(460380), LayoutValues.IntAt(460384))
        Me.txtIDNumber.TabIndex = LayoutValues.IntAt(460388)
        '
        'lsvIDdetails
        '
        ' The column count and positions are hidden values (0 here): the headers go in their numbered order.
        Me.lsvIDdetails.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lsvIDdetails.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(460416), CType(LayoutValues.IntAt(460420), System.Drawing.FontStyle), CType(LayoutValues.IntAt(460424), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(460428)))
        Me.lsvIDdetails.FullRowSelect = LayoutValues.IntAt(460432) <> 0
        Me.lsvIDdetails.HideSelection = LayoutValues.IntAt(460436) <> 0
        Me.lsvIDdetails.Location = New System.Drawing.Point(LayoutValues.IntAt(460440), LayoutValues.IntAt(460444))
        Me.lsvIDdetails.Name = LayoutTexts.TextAt(414684)
        Me.lsvIDdetails.Size = New System.Drawing.Size(LayoutValues.IntAt(460448), LayoutValues.IntAt(460452))
        Me.lsvIDdetails.TabIndex = LayoutValues.IntAt(460456)
        Me.lsvIDdetails.UseCompatibleStateImageBehavior = LayoutValues.IntAt(460460) <> 0
        Me.lsvIDdetails.View = CType(LayoutValues.IntAt(460464), System.Windows.Forms.View)
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = LayoutTexts.TextAt(414730)
        Me.ColumnHeader1.Width = LayoutValues.IntAt(460468)
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = LayoutTexts.TextAt(214163)
        Me.ColumnHeader2.Width = LayoutValues.IntAt(460472)
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = LayoutTexts.TextAt(2473)
        Me.ColumnHeader3.Width = LayoutValues.IntAt(460476)
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = LayoutTexts.TextAt(684418)
        Me.ColumnHeader4.Width = LayoutValues.IntAt(460480)
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = LayoutValues.IntAt(460484)
        '
        'btndeleteOTHID
        '
        Me.btndeleteOTHID.BackColor = System.Drawing.Color.Transparent
        Me.btndeleteOTHID.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(460488), CType(LayoutValues.IntAt(460492), System.Drawing.FontStyle), CType(LayoutValues.IntAt(460496), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(460500)))
        Me.btndeleteOTHID.Image = My.Resources.delete
        Me.btndeleteOTHID.ImageAlign = CType(LayoutValues.IntAt(460504), System.Drawing.ContentAlignment)
        Me.btndeleteOTHID.Location = New System.Drawing.Point(LayoutValues.IntAt(460508), LayoutValues.IntAt(460512))
        Me.btndeleteOTHID.Name = LayoutTexts.TextAt(552947)
        Me.btndeleteOTHID.Size = New System.Drawing.Size(LayoutValues.IntAt(460516), LayoutValues.IntAt(460520))
        Me.btndeleteOTHID.TabIndex = LayoutValues.IntAt(460524)
        Me.btndeleteOTHID.Text = LayoutTexts.TextAt(552968)
        Me.btndeleteOTHID.UseVisualStyleBackColor = LayoutValues.IntAt(460528) <> 0
        '
        'lblnotAvailableidentity
        '
        Me.lblnotAvailableidentity.AutoSize = LayoutValues.IntAt(460532) <> 0
        Me.lblnotAvailableidentity.Font = HiddenFont(LayoutTexts.TextAt(214836), LayoutValues.SingleAt(460536), CType(LayoutValues.IntAt(460540), System.Drawing.FontStyle), CType(LayoutValues.IntAt(460544), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(460548)))
        Me.lblnotAvailableidentity.Location = New System.Drawing.Point(LayoutValues.IntAt(460552), LayoutValues.IntAt(460556))
        Me.lblnotAvailableidentity.Name = LayoutTexts.TextAt(223264)
        Me.lblnotAvailableidentity.Size = New System.Drawing.Size(LayoutValues.IntAt(460560), LayoutValues.IntAt(460564))
        Me.lblnotAvailableidentity.TabIndex = LayoutValues.IntAt(460568)
        Me.lblnotAvailableidentity.Text = LayoutTexts.TextAt(516165)
        '
        'GrpOfficalcontact
        '
        Me.GrpOfficalcontact.Controls.Add(Me.txtselectednationality)
        Me.GrpOfficalcontact.Controls.Add(Me.cmbDirnation)
        Me.GrpOfficalcontact.Controls.Add(Me.txtDirEmail)
        Me.GrpOfficalcontact.Controls.Add(Me.lblphilIDTYPE)
        Me.GrpOfficalcontact.Controls.Add(Me.txtDirSecoundaryEmail)
        Me.GrpOfficalcontact.Controls.Add(Me.txtDirCity)
        Me.GrpOfficalcontact.Controls.Add(Me.txtDireGctnnumber)
        Me.GrpOfficalcontact.Controls.Add(Me.lblctnorffinvalid)
        Me.GrpOfficalcontact.Controls.Add(Me.txtDirOfficeAddressLine3)
        Me.GrpOfficalcontact.Controls.Add(Me.lblphilID)
        Me.GrpOfficalcontact.Controls.Add(Me.txtDirOfficeAddressLine2)
        Me.GrpOfficalcontact.Controls.Add(Me.lblstrnmeoffad)
        Me.GrpOfficalcontact.Controls.Add(Me.cmbDirectorLinkedBussinessEntiti)
        Me.GrpOfficalcontact.Controls.Add(Me.lblcntryofffad)
        Me.GrpOfficalcontact.Controls.Add(Me.txtDirZipCode)
        Me.GrpOfficalcontact.Controls.Add(Me.txtDirCountry)
        Me.GrpOfficalcontact.Controls.Add(Me.lblpostalocdeoffad)
        Me.GrpOfficalcontact.Controls.Add(Me.lblemailIDD)
        Me.GrpOfficalcontact.Controls.Add(Me.lbllinkedbuss)
        Me.GrpOfficalcontact.Controls.Add(Me.lblsecondarybusin)
        Me.GrpOfficalcontact.Controls.Add(Me.lblstreetname)
        Me.GrpOfficalcontact.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(460572), CType(LayoutValues.IntAt(460576), System.Drawing.FontStyle), CType(LayoutValues.IntAt(460580), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(460584)))
        Me.GrpOfficalcontact.Location = New System.Drawing.Point(LayoutValues.IntAt(460588), LayoutValues.IntAt(460592))
        Me.GrpOfficalcontact.Name = LayoutTexts.TextAt(222762)
        Me.GrpOfficalcontact.Size = New System.Drawing.Size(LayoutValues.IntAt(460596), LayoutValues.IntAt(460600))
        Me.GrpOfficalcontact.TabIndex = LayoutValues.IntAt(460604)
        Me.GrpOfficalcontact.TabStop = LayoutValues.IntAt(460608) <> 0
        Me.GrpOfficalcontact.Text = LayoutTexts.TextAt(688567)
        '
        'txtselectednationality
        '
        Me.txtselectednationality.AutoFormat = CType(LayoutValues.IntAt(460612), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtselectednationality.BackColor = System.Drawing.Color.White
        Me.txtselectednationality.Backcolor1 = System.Drawing.Color.White
        Me.txtselectednationality.ConnectToListView = LayoutValues.IntAt(460616) <> 0
        Me.txtselectednationality.CustomInputTypeString = Nothing
        Me.txtselectednationality.EnterColor = System.Drawing.Color.White
        Me.txtselectednationality.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtselectednationality.EnterForeColor = System.Drawing.Color.Black
        Me.txtselectednationality.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(460620), CType(LayoutValues.IntAt(460624), System.Drawing.FontStyle), CType(LayoutValues.IntAt(460628), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(460632)))
        Me.txtselectednationality.ForeColor = System.Drawing.Color.Black
        Me.txtselectednationality.HelpString = ""
        Me.txtselectednationality.InputType = CType(LayoutValues.IntAt(460636), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtselectednationality.IsValidated = LayoutValues.IntAt(460640) <> 0
        Me.txtselectednationality.LeaveColor = System.Drawing.Color.White
        Me.txtselectednationality.LeaveFocusColor = System.Drawing.Color.White
        Me.txtselectednationality.LeaveForeColor = System.Drawing.Color.Black
        Me.txtselectednationality.ListView = Nothing
        Me.txtselectednationality.Location = New System.Drawing.Point(LayoutValues.IntAt(460644), LayoutValues.IntAt(460648))
        Me.txtselectednationality.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtselectednationality.MandatoryField = LayoutValues.IntAt(460652) <> 0
        Me.txtselectednationality.Max = LayoutValues.DoubleAt(460656)
        Me.txtselectednationality.MaxLength = LayoutValues.IntAt(460664)
        Me.txtselectednationality.Min = LayoutValues.DoubleAt(460668)
        Me.txtselectednationality.Name = LayoutTexts.TextAt(688622)
        Me.txtselectednationality.OnEnterBackMoveFocus = LayoutValues.IntAt(460676) <> 0
        Me.txtselectednationality.OnLeftRightMoveFocus = LayoutValues.IntAt(460680) <> 0
        Me.txtselectednationality.Precision = CType(LayoutValues.IntAt(460684), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtselectednationality.RegularExpression = Nothing
        Me.txtselectednationality.RegularExpressionErrorMessage = Nothing
        Me.txtselectednationality.SearchColumnIndex = LayoutValues.IntAt(460688)
        Me.txtselectednationality.ShowHelp = LayoutValues.IntAt(460692) <> 0
        Me.txtselectednationality.ShowMessage = LayoutValues.IntAt(460696) <> 0
        Me.txtselectednationality.Size = New System.Drawing.Size(LayoutValues.IntAt(460700), LayoutValues.IntAt(460704))
        Me.txtselectednationality.TabIndex = LayoutValues.IntAt(460708)
        Me.txtselectednationality.Visible = LayoutValues.IntAt(460712) <> 0
        '
        'cmbDirnation
        '
        Me.cmbDirnation.BackColor = System.Drawing.Color.White
        CBalloonToolTip2.BackColor = CLng(LayoutValues.IntAt(460716))
        CBalloonToolTip2.Centered = LayoutValues.IntAt(460720) <> 0
        CBalloonToolTip2.DelayTime = LayoutValues.IntAt(460724)
        CBalloonToolTip2.ForeColor = CLng(LayoutValues.IntAt(460728))
        CBalloonToolTip2.Icon = CType(LayoutValues.IntAt(460732), WebControl.CBalloonToolTip.ttIconType)
        CBalloonToolTip2.PopupOnDemand = LayoutValues.IntAt(460736) <> 0
        CBalloonToolTip2.Style = CType(LayoutValues.IntAt(460740), WebControl.CBalloonToolTip.ttStyleEnum)
        CBalloonToolTip2.TipFont = Nothing
        CBalloonToolTip2.TipText = Nothing
        CBalloonToolTip2.Title = Nothing
        CBalloonToolTip2.VisibleTime = LayoutValues.IntAt(460744)
        Me.cmbDirnation.BaloonToolTip = CBalloonToolTip2
        Me.cmbDirnation.DropDownStyle = CType(LayoutValues.IntAt(460748), System.Windows.Forms.ComboBoxStyle)
        Me.cmbDirnation.EnterColor = System.Drawing.Color.Lavender
        Me.cmbDirnation.EnterForeColor = System.Drawing.Color.Black
        Me.cmbDirnation.ForeColor = System.Drawing.Color.Black
        Me.cmbDirnation.FormattingEnabled = LayoutValues.IntAt(460752) <> 0
        Me.cmbDirnation.LeaveColor = System.Drawing.Color.White
        Me.cmbDirnation.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbDirnation.Location = New System.Drawing.Point(LayoutValues.IntAt(460756), LayoutValues.IntAt(460760))
        Me.cmbDirnation.Name = LayoutTexts.TextAt(685028)
        Me.cmbDirnation.Size = New System.Drawing.Size(LayoutValues.IntAt(460764), LayoutValues.IntAt(460768))
        Me.cmbDirnation.TabIndex = LayoutValues.IntAt(460772)
        '
        'txtDirEmail
        '
        Me.txtDirEmail.AutoFormat = CType(LayoutValues.IntAt(460776), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtDirEmail.BackColor = System.Drawing.Color.White
        Me.txtDirEmail.Backcolor1 = System.Drawing.Color.White
        Me.txtDirEmail.ConnectToListView = LayoutValues.IntAt(460780) <> 0
        Me.txtDirEmail.CustomInputTypeString = Nothing
        Me.txtDirEmail.EnterColor = System.Drawing.Color.White
        Me.txtDirEmail.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtDirEmail.EnterForeColor = System.Drawing.Color.Black
        Me.txtDirEmail.ForeColor = System.Drawing.Color.Black
        Me.txtDirEmail.HelpString = ""
        Me.txtDirEmail.InputType = CType(LayoutValues.IntAt(460784), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtDirEmail.IsValidated = LayoutValues.IntAt(460788) <> 0
        Me.txtDirEmail.LeaveColor = System.Drawing.Color.White
        Me.txtDirEmail.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDirEmail.LeaveForeColor = System.Drawing.Color.Black
        Me.txtDirEmail.ListView = Nothing
        Me.txtDirEmail.Location = New System.Drawing.Point(LayoutValues.IntAt(460792), LayoutValues.IntAt(460796))
        Me.txtDirEmail.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDirEmail.MandatoryField = LayoutValues.IntAt(460800) <> 0
        Me.txtDirEmail.Max = LayoutValues.DoubleAt(460804)
        Me.txtDirEmail.MaxLength = LayoutValues.IntAt(460812)
        Me.txtDirEmail.Min = LayoutValues.DoubleAt(460816)
        Me.txtDirEmail.Name = LayoutTexts.TextAt(685051)
        Me.txtDirEmail.OnEnterBackMoveFocus = LayoutValues.IntAt(460824) <> 0
        Me.txtDirEmail.OnLeftRightMoveFocus = LayoutValues.IntAt(460828) <> 0
        Me.txtDirEmail.Precision = CType(LayoutValues.IntAt(460832), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtDirEmail.RegularExpression = Nothing
        Me.txtDirEmail.RegularExpressionErrorMessage = Nothing
        Me.txtDirEmail.SearchColumnIndex = LayoutValues.IntAt(460836)
        Me.txtDirEmail.ShowHelp = LayoutValues.IntAt(460840) <> 0
        Me.txtDirEmail.ShowMessage = LayoutValues.IntAt(460844) <> 0
        Me.txtDirEmail.Size = New System.Drawing.Size(LayoutValues.IntAt(460848), LayoutValues.IntAt(460852))
        Me.txtDirEmail.TabIndex = LayoutValues.IntAt(460856)
        Me.txtDirEmail.TextAlign = CType(LayoutValues.IntAt(460860), System.Windows.Forms.HorizontalAlignment)
        '
        'lblphilIDTYPE
        '
        Me.lblphilIDTYPE.AutoSize = LayoutValues.IntAt(460864) <> 0
        Me.lblphilIDTYPE.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(460868), CType(LayoutValues.IntAt(460872), System.Drawing.FontStyle), CType(LayoutValues.IntAt(460876), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(460880)))
        Me.lblphilIDTYPE.Location = New System.Drawing.Point(LayoutValues.IntAt(460884), LayoutValues.IntAt(460888))
        Me.lblphilIDTYPE.Name = LayoutTexts.TextAt(688653)
        Me.lblphilIDTYPE.Size = New System.Drawing.Size(LayoutValues.IntAt(460892), LayoutValues.IntAt(460896))
        Me.lblphilIDTYPE.TabIndex = LayoutValues.IntAt(460900)
        Me.lblphilIDTYPE.Tag = LayoutTexts.TextAt(688684)
        Me.lblphilIDTYPE.Text = LayoutTexts.TextAt(688699)
        Me.lblphilIDTYPE.Visible = LayoutValues.IntAt(460904) <> 0
        '
        'txtDirSecoundaryEmail
        '
        Me.txtDirSecoundaryEmail.AutoFormat = CType(LayoutValues.IntAt(460908), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtDirSecoundaryEmail.BackColor = System.Drawing.Color.White
        Me.txtDirSecoundaryEmail.Backcolor1 = System.Drawing.Color.White
        Me.txtDirSecoundaryEmail.ConnectToListView = LayoutValues.IntAt(460912) <> 0
        Me.txtDirSecoundaryEmail.CustomInputTypeString = Nothing
        Me.txtDirSecoundaryEmail.EnterColor = System.Drawing.Color.White
        Me.txtDirSecoundaryEmail.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtDirSecoundaryEmail.EnterForeColor = System.Drawing.Color.Black
        Me.txtDirSecoundaryEmail.ForeColor = System.Drawing.Color.Black
        Me.txtDirSecoundaryEmail.HelpString = ""
        Me.txtDirSecoundaryEmail.InputType = CType(LayoutValues.IntAt(460916), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtDirSecoundaryEmail.IsValidated = LayoutValues.IntAt(460920) <> 0
        Me.txtDirSecoundaryEmail.LeaveColor = System.Drawing.Color.White
        Me.txtDirSecoundaryEmail.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDirSecoundaryEmail.LeaveForeColor = System.Drawing.Color.Black
        Me.txtDirSecoundaryEmail.ListView = Nothing
        Me.txtDirSecoundaryEmail.Location = New System.Drawing.Point(LayoutValues.IntAt(460924), LayoutValues.IntAt(460928))
        Me.txtDirSecoundaryEmail.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDirSecoundaryEmail.MandatoryField = LayoutValues.IntAt(460932) <> 0
        Me.txtDirSecoundaryEmail.Max = LayoutValues.DoubleAt(460936)
        Me.txtDirSecoundaryEmail.Min = LayoutValues.DoubleAt(460944)
        Me.txtDirSecoundaryEmail.Name = LayoutTexts.TextAt(685074)
        Me.txtDirSecoundaryEmail.OnEnterBackMoveFocus = LayoutValues.IntAt(460952) <> 0
        Me.txtDirSecoundaryEmail.OnLeftRightMoveFocus = LayoutValues.IntAt(460956) <> 0
        Me.txtDirSecoundaryEmail.Precision = CType(LayoutValues.IntAt(460960), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtDirSecoundaryEmail.RegularExpression = Nothing
        Me.txtDirSecoundaryEmail.RegularExpressionErrorMessage = Nothing
        Me.txtDirSecoundaryEmail.SearchColumnIndex = LayoutValues.IntAt(460964)
        Me.txtDirSecoundaryEmail.ShowHelp = LayoutValues.IntAt(460968) <> 0
        Me.txtDirSecoundaryEmail.ShowMessage = LayoutValues.IntAt(460972) <> 0
        Me.txtDirSecoundaryEmail.Size = New System.Drawing.Size(LayoutValues.IntAt(460976), LayoutValues.IntAt(460980))
        Me.txtDirSecoundaryEmail.TabIndex = LayoutValues.IntAt(460984)
        '
        'txtDirCity
        '
        Me.txtDirCity.AutoFormat = CType(LayoutValues.IntAt(460988), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtDirCity.BackColor = System.Drawing.Color.White
        Me.txtDirCity.Backcolor1 = System.Drawing.Color.White
        Me.txtDirCity.ConnectToListView = LayoutValues.IntAt(460992) <> 0
        Me.txtDirCity.CustomInputTypeString = Nothing
        Me.txtDirCity.EnterColor = System.Drawing.Color.White
        Me.txtDirCity.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtDirCity.EnterForeColor = System.Drawing.Color.Black
        Me.txtDirCity.ForeColor = System.Drawing.Color.Black
        Me.txtDirCity.HelpString = ""
        Me.txtDirCity.InputType = CType(LayoutValues.IntAt(460996), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtDirCity.IsValidated = LayoutValues.IntAt(461000) <> 0
        Me.txtDirCity.LeaveColor = System.Drawing.Color.White
        Me.txtDirCity.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDirCity.LeaveForeColor = System.Drawing.Color.Black
        Me.txtDirCity.ListView = Nothing
        Me.txtDirCity.Location = New System.Drawing.Point(LayoutValues.IntAt(461004), LayoutValues.IntAt(461008))
        Me.txtDirCity.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDirCity.MandatoryField = LayoutValues.IntAt(461012) <> 0
        Me.txtDirCity.Max = LayoutValues.DoubleAt(461016)
        Me.txtDirCity.Min = LayoutValues.DoubleAt(461024)
        Me.txtDirCity.Name = LayoutTexts.TextAt(685091)
        Me.txtDirCity.OnEnterBackMoveFocus = LayoutValues.IntAt(461032) <> 0
        Me.txtDirCity.OnLeftRightMoveFocus = LayoutValues.IntAt(461036) <> 0
        Me.txtDirCity.Precision = CType(LayoutValues.IntAt(461040), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtDirCity.RegularExpression = Nothing
        Me.txtDirCity.RegularExpressionErrorMessage = Nothing
        Me.txtDirCity.SearchColumnIndex = LayoutValues.IntAt(461044)
        Me.txtDirCity.ShowHelp = LayoutValues.IntAt(461048) <> 0
        Me.txtDirCity.ShowMessage = LayoutValues.IntAt(461052) <> 0
        Me.txtDirCity.Size = New System.Drawing.Size(LayoutValues.IntAt(461056), LayoutValues.IntAt(461060))
        Me.txtDirCity.TabIndex = LayoutValues.IntAt(461064)
        '
        'txtDireGctnnumber
        '
        Me.txtDireGctnnumber.AutoFormat = CType(LayoutValues.IntAt(461068), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtDireGctnnumber.BackColor = System.Drawing.Color.White
        Me.txtDireGctnnumber.Backcolor1 = System.Drawing.Color.White
        Me.txtDireGctnnumber.ConnectToListView = LayoutValues.IntAt(461072) <> 0
        Me.txtDireGctnnumber.CustomInputTypeString = Nothing
        Me.txtDireGctnnumber.EnterColor = System.Drawing.Color.White
        Me.txtDireGctnnumber.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtDireGctnnumber.EnterForeColor = System.Drawing.Color.Black
        Me.txtDireGctnnumber.ForeColor = System.Drawing.Color.Black
        Me.txtDireGctnnumber.HelpString = ""
        Me.txtDireGctnnumber.InputType = CType(LayoutValues.IntAt(461076), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtDireGctnnumber.IsValidated = LayoutValues.IntAt(461080) <> 0
        Me.txtDireGctnnumber.LeaveColor = System.Drawing.Color.White
        Me.txtDireGctnnumber.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDireGctnnumber.LeaveForeColor = System.Drawing.Color.Black
        Me.txtDireGctnnumber.ListView = Nothing
        Me.txtDireGctnnumber.Location = New System.Drawing.Point(LayoutValues.IntAt(461084), LayoutValues.IntAt(461088))
        Me.txtDireGctnnumber.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDireGctnnumber.MandatoryField = LayoutValues.IntAt(461092) <> 0
        Me.txtDireGctnnumber.Max = LayoutValues.DoubleAt(461096)
        Me.txtDireGctnnumber.MaxLength = LayoutValues.IntAt(461104)
        Me.txtDireGctnnumber.Min = LayoutValues.DoubleAt(461108)
        Me.txtDireGctnnumber.Name = LayoutTexts.TextAt(685116)
        Me.txtDireGctnnumber.OnEnterBackMoveFocus = LayoutValues.IntAt(461116) <> 0
        Me.txtDireGctnnumber.OnLeftRightMoveFocus = LayoutValues.IntAt(461120) <> 0
        Me.txtDireGctnnumber.Precision = CType(LayoutValues.IntAt(461124), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtDireGctnnumber.RegularExpression = Nothing
        Me.txtDireGctnnumber.RegularExpressionErrorMessage = Nothing
        Me.txtDireGctnnumber.SearchColumnIndex = LayoutValues.IntAt(461128)
        Me.txtDireGctnnumber.ShowHelp = LayoutValues.IntAt(461132) <> 0
        Me.txtDireGctnnumber.ShowMessage = LayoutValues.IntAt(461136) <> 0
        Me.txtDireGctnnumber.Size = New System.Drawing.Size(LayoutValues.IntAt(461140), LayoutValues.IntAt(461144))
        Me.txtDireGctnnumber.TabIndex = LayoutValues.IntAt(461148)
        Me.txtDireGctnnumber.TextAlign = CType(LayoutValues.IntAt(461152), System.Windows.Forms.HorizontalAlignment)
        '
        'lblctnorffinvalid
        '
        Me.lblctnorffinvalid.AutoSize = LayoutValues.IntAt(461156) <> 0
        Me.lblctnorffinvalid.Location = New System.Drawing.Point(LayoutValues.IntAt(461160), LayoutValues.IntAt(461164))
        Me.lblctnorffinvalid.Name = LayoutTexts.TextAt(233643)
        Me.lblctnorffinvalid.Size = New System.Drawing.Size(LayoutValues.IntAt(461168), LayoutValues.IntAt(461172))
        Me.lblctnorffinvalid.TabIndex = LayoutValues.IntAt(461176)
        Me.lblctnorffinvalid.Text = LayoutTexts.TextAt(403220)
        '
        'txtDirOfficeAddressLine3
        '
        Me.txtDirOfficeAddressLine3.AutoFormat = CType(LayoutValues.IntAt(461180), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtDirOfficeAddressLine3.BackColor = System.Drawing.Color.White
        Me.txtDirOfficeAddressLine3.Backcolor1 = System.Drawing.Color.White
        Me.txtDirOfficeAddressLine3.ConnectToListView = LayoutValues.IntAt(461184) <> 0
        Me.txtDirOfficeAddressLine3.CustomInputTypeString = Nothing
        Me.txtDirOfficeAddressLine3.EnterColor = System.Drawing.Color.White
        Me.txtDirOfficeAddressLine3.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtDirOfficeAddressLine3.EnterForeColor = System.Drawing.Color.Black
        Me.txtDirOfficeAddressLine3.ForeColor = System.Drawing.Color.Black
        Me.txtDirOfficeAddressLine3.HelpString = ""
        Me.txtDirOfficeAddressLine3.InputType = CType(LayoutValues.IntAt(461188), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtDirOfficeAddressLine3.IsValidated = LayoutValues.IntAt(461192) <> 0
        Me.txtDirOfficeAddressLine3.LeaveColor = System.Drawing.Color.White
        Me.txtDirOfficeAddressLine3.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDirOfficeAddressLine3.LeaveForeColor = System.Drawing.Color.Black
        Me.txtDirOfficeAddressLine3.ListView = Nothing
        Me.txtDirOfficeAddressLine3.Location = New System.Drawing.Point(LayoutValues.IntAt(461196), LayoutValues.IntAt(461200))
        Me.txtDirOfficeAddressLine3.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDirOfficeAddressLine3.MandatoryField = LayoutValues.IntAt(461204) <> 0
        Me.txtDirOfficeAddressLine3.Max = LayoutValues.DoubleAt(461208)
        Me.txtDirOfficeAddressLine3.Min = LayoutValues.DoubleAt(461216)
        Me.txtDirOfficeAddressLine3.Name = LayoutTexts.TextAt(685143)
        Me.txtDirOfficeAddressLine3.OnEnterBackMoveFocus = LayoutValues.IntAt(461224) <> 0
        Me.txtDirOfficeAddressLine3.OnLeftRightMoveFocus = LayoutValues.IntAt(461228) <> 0
        Me.txtDirOfficeAddressLine3.Precision = CType(LayoutValues.IntAt(461232), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtDirOfficeAddressLine3.RegularExpression = Nothing
        Me.txtDirOfficeAddressLine3.RegularExpressionErrorMessage = Nothing
        Me.txtDirOfficeAddressLine3.SearchColumnIndex = LayoutValues.IntAt(461236)
        Me.txtDirOfficeAddressLine3.ShowHelp = LayoutValues.IntAt(461240) <> 0
        Me.txtDirOfficeAddressLine3.ShowMessage = LayoutValues.IntAt(461244) <> 0
        Me.txtDirOfficeAddressLine3.Size = New System.Drawing.Size(LayoutValues.IntAt(461248), LayoutValues.IntAt(461252))
        Me.txtDirOfficeAddressLine3.TabIndex = LayoutValues.IntAt(461256)
        '
        'lblphilID
        '
        Me.lblphilID.AutoSize = LayoutValues.IntAt(461260) <> 0
        Me.lblphilID.Location = New System.Drawing.Point(LayoutValues.IntAt(461264), LayoutValues.IntAt(461268))
        Me.lblphilID.Name = LayoutTexts.TextAt(224138)
        Me.lblphilID.Size = New System.Drawing.Size(LayoutValues.IntAt(461272), LayoutValues.IntAt(461276))
        Me.lblphilID.TabIndex = LayoutValues.IntAt(461280)
        Me.lblphilID.Text = LayoutTexts.TextAt(362422)
        '
        'txtDirOfficeAddressLine2
        '
        Me.txtDirOfficeAddressLine2.AutoFormat = CType(LayoutValues.IntAt(461284), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtDirOfficeAddressLine2.BackColor = System.Drawing.Color.White
        Me.txtDirOfficeAddressLine2.Backcolor1 = System.Drawing.Color.White
        Me.txtDirOfficeAddressLine2.ConnectToListView = LayoutValues.IntAt(461288) <> 0
        Me.txtDirOfficeAddressLine2.CustomInputTypeString = Nothing
        Me.txtDirOfficeAddressLine2.EnterColor = System.Drawing.Color.White
        Me.txtDirOfficeAddressLine2.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtDirOfficeAddressLine2.EnterForeColor = System.Drawing.Color.Black
        Me.txtDirOfficeAddressLine2.ForeColor = System.Drawing.Color.Black
        Me.txtDirOfficeAddressLine2.HelpString = ""
        Me.txtDirOfficeAddressLine2.InputType = CType(LayoutValues.IntAt(461292), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtDirOfficeAddressLine2.IsValidated = LayoutValues.IntAt(461296) <> 0
        Me.txtDirOfficeAddressLine2.LeaveColor = System.Drawing.Color.White
        Me.txtDirOfficeAddressLine2.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDirOfficeAddressLine2.LeaveForeColor = System.Drawing.Color.Black
        Me.txtDirOfficeAddressLine2.ListView = Nothing
        Me.txtDirOfficeAddressLine2.Location = New System.Drawing.Point(LayoutValues.IntAt(461300), LayoutValues.IntAt(461304))
        Me.txtDirOfficeAddressLine2.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDirOfficeAddressLine2.MandatoryField = LayoutValues.IntAt(461308) <> 0
        Me.txtDirOfficeAddressLine2.Max = LayoutValues.DoubleAt(461312)
        Me.txtDirOfficeAddressLine2.Min = LayoutValues.DoubleAt(461320)
        Me.txtDirOfficeAddressLine2.Name = LayoutTexts.TextAt(685251)
        Me.txtDirOfficeAddressLine2.OnEnterBackMoveFocus = LayoutValues.IntAt(461328) <> 0
        Me.txtDirOfficeAddressLine2.OnLeftRightMoveFocus = LayoutValues.IntAt(461332) <> 0
        Me.txtDirOfficeAddressLine2.Precision = CType(LayoutValues.IntAt(461336), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtDirOfficeAddressLine2.RegularExpression = Nothing
        Me.txtDirOfficeAddressLine2.RegularExpressionErrorMessage = Nothing
        Me.txtDirOfficeAddressLine2.SearchColumnIndex = LayoutValues.IntAt(461340)
        Me.txtDirOfficeAddressLine2.ShowHelp = LayoutValues.IntAt(461344) <> 0
        Me.txtDirOfficeAddressLine2.ShowMessage = LayoutValues.IntAt(461348) <> 0
        Me.txtDirOfficeAddressLine2.Size = New System.Drawing.Size(LayoutValues.IntAt(461352), LayoutValues.IntAt(461356))
        Me.txtDirOfficeAddressLine2.TabIndex = LayoutValues.IntAt(461360)
        '
        'lblstrnmeoffad
        '
        Me.lblstrnmeoffad.AutoSize = LayoutValues.IntAt(461364) <> 0
        Me.lblstrnmeoffad.Location = New System.Drawing.Point(LayoutValues.IntAt(461368), LayoutValues.IntAt(461372))
        Me.lblstrnmeoffad.Name = LayoutTexts.TextAt(221545)
        Me.lblstrnmeoffad.Size = New System.Drawing.Size(LayoutValues.IntAt(461376), LayoutValues.IntAt(461380))
        Me.lblstrnmeoffad.TabIndex = LayoutValues.IntAt(461384)
        Me.lblstrnmeoffad.Text = LayoutTexts.TextAt(403182)
        '
        'cmbDirectorLinkedBussinessEntiti
        '
        Me.cmbDirectorLinkedBussinessEntiti.BackColor = System.Drawing.Color.White
        CBalloonToolTip3.BackColor = CLng(LayoutValues.IntAt(461388))
        CBalloonToolTip3.Centered = LayoutValues.IntAt(461392) <> 0
        CBalloonToolTip3.DelayTime = LayoutValues.IntAt(461396)
        CBalloonToolTip3.ForeColor = CLng(LayoutValues.IntAt(461400))
        CBalloonToolTip3.Icon = CType(LayoutValues.IntAt(461404), WebControl.CBalloonToolTip.ttIconType)
        CBalloonToolTip3.PopupOnDemand = LayoutValues.IntAt(461408) <> 0
        CBalloonToolTip3.Style = CType(LayoutValues.IntAt(461412), WebControl.CBalloonToolTip.ttStyleEnum)
        CBalloonToolTip3.TipFont = Nothing
        CBalloonToolTip3.TipText = Nothing
        CBalloonToolTip3.Title = Nothing
        CBalloonToolTip3.VisibleTime = LayoutValues.IntAt(461416)
        Me.cmbDirectorLinkedBussinessEntiti.BaloonToolTip = CBalloonToolTip3
        Me.cmbDirectorLinkedBussinessEntiti.EnterColor = System.Drawing.Color.Lavender
        Me.cmbDirectorLinkedBussinessEntiti.EnterForeColor = System.Drawing.Color.Black
        Me.cmbDirectorLinkedBussinessEntiti.ForeColor = System.Drawing.Color.Black
        Me.cmbDirectorLinkedBussinessEntiti.FormattingEnabled = LayoutValues.IntAt(461420) <> 0
        Me.cmbDirectorLinkedBussinessEntiti.LeaveColor = System.Drawing.Color.White
        Me.cmbDirectorLinkedBussinessEntiti.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbDirectorLinkedBussinessEntiti.Location = New System.Drawing.Point(LayoutValues.IntAt(461424), LayoutValues.IntAt(461428))
        Me.cmbDirectorLinkedBussinessEntiti.Name = LayoutTexts.TextAt(685276)
        Me.cmbDirectorLinkedBussinessEntiti.Size = New System.Drawing.Size(LayoutValues.IntAt(461432), LayoutValues.IntAt(461436))
        Me.cmbDirectorLinkedBussinessEntiti.TabIndex = LayoutValues.IntAt(461440)
        '
        'lblcntryofffad
        '
        Me.lblcntryofffad.AutoSize = LayoutValues.IntAt(461444) <> 0
        Me.lblcntryofffad.Location = New System.Drawing.Point(LayoutValues.IntAt(461448), LayoutValues.IntAt(461452))
        Me.lblcntryofffad.Name = LayoutTexts.TextAt(224371)
        Me.lblcntryofffad.Size = New System.Drawing.Size(LayoutValues.IntAt(461456), LayoutValues.IntAt(461460))
        Me.lblcntryofffad.TabIndex = LayoutValues.IntAt(461464)
        Me.lblcntryofffad.Text = LayoutTexts.TextAt(685295)
        '
        'txtDirZipCode
        '
        Me.txtDirZipCode.AutoFormat = CType(LayoutValues.IntAt(461468), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtDirZipCode.BackColor = System.Drawing.Color.White
        Me.txtDirZipCode.Backcolor1 = System.Drawing.Color.White
        Me.txtDirZipCode.ConnectToListView = LayoutValues.IntAt(461472) <> 0
        Me.txtDirZipCode.CustomInputTypeString = Nothing
        Me.txtDirZipCode.EnterColor = System.Drawing.Color.White
        Me.txtDirZipCode.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtDirZipCode.EnterForeColor = System.Drawing.Color.Black
        Me.txtDirZipCode.ForeColor = System.Drawing.Color.Black
        Me.txtDirZipCode.HelpString = ""
        Me.txtDirZipCode.InputType = CType(LayoutValues.IntAt(461476), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtDirZipCode.IsValidated = LayoutValues.IntAt(461480) <> 0
        Me.txtDirZipCode.LeaveColor = System.Drawing.Color.White
        Me.txtDirZipCode.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDirZipCode.LeaveForeColor = System.Drawing.Color.Black
        Me.txtDirZipCode.ListView = Nothing
        Me.txtDirZipCode.Location = New System.Drawing.Point(LayoutValues.IntAt(461484), LayoutValues.IntAt(461488))
        Me.txtDirZipCode.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDirZipCode.MandatoryField = LayoutValues.IntAt(461492) <> 0
        Me.txtDirZipCode.Max = LayoutValues.DoubleAt(461496)
        Me.txtDirZipCode.Min = LayoutValues.DoubleAt(461504)
        Me.txtDirZipCode.Name = LayoutTexts.TextAt(685308)
        Me.txtDirZipCode.OnEnterBackMoveFocus = LayoutValues.IntAt(461512) <> 0
        Me.txtDirZipCode.OnLeftRightMoveFocus = LayoutValues.IntAt(461516) <> 0
        Me.txtDirZipCode.Precision = CType(LayoutValues.IntAt(461520), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtDirZipCode.RegularExpression = Nothing
        Me.txtDirZipCode.RegularExpressionErrorMessage = Nothing
        Me.txtDirZipCode.SearchColumnIndex = LayoutValues.IntAt(461524)
        Me.txtDirZipCode.ShowHelp = LayoutValues.IntAt(461528) <> 0
        Me.txtDirZipCode.ShowMessage = LayoutValues.IntAt(461532) <> 0
        Me.txtDirZipCode.Size = New System.Drawing.Size(LayoutValues.IntAt(461536), LayoutValues.IntAt(461540))
        Me.txtDirZipCode.TabIndex = LayoutValues.IntAt(461544)
        '
        'txtDirCountry
        '
        Me.txtDirCountry.AutoFormat = CType(LayoutValues.IntAt(461548), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtDirCountry.BackColor = System.Drawing.Color.White
        Me.txtDirCountry.Backcolor1 = System.Drawing.Color.White
        Me.txtDirCountry.ConnectToListView = LayoutValues.IntAt(461552) <> 0
        Me.txtDirCountry.CustomInputTypeString = Nothing
        Me.txtDirCountry.EnterColor = System.Drawing.Color.White
        Me.txtDirCountry.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtDirCountry.EnterForeColor = System.Drawing.Color.Black
        Me.txtDirCountry.ForeColor = System.Drawing.Color.Black
        Me.txtDirCountry.HelpString = ""
        Me.txtDirCountry.InputType = CType(LayoutValues.IntAt(461556), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtDirCountry.IsValidated = LayoutValues.IntAt(461560) <> 0
        Me.txtDirCountry.LeaveColor = System.Drawing.Color.White
        Me.txtDirCountry.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDirCountry.LeaveForeColor = System.Drawing.Color.Black
        Me.txtDirCountry.ListView = Nothing
        Me.txtDirCountry.Location = New System.Drawing.Point(LayoutValues.IntAt(461564), LayoutValues.IntAt(461568))
        Me.txtDirCountry.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDirCountry.MandatoryField = LayoutValues.IntAt(461572) <> 0
        Me.txtDirCountry.Max = LayoutValues.DoubleAt(461576)
        Me.txtDirCountry.MaxLength = LayoutValues.IntAt(461584)
        Me.txtDirCountry.Min = LayoutValues.DoubleAt(461588)
        Me.txtDirCountry.Name = LayoutTexts.TextAt(685327)
        Me.txtDirCountry.OnEnterBackMoveFocus = LayoutValues.IntAt(461596) <> 0
        Me.txtDirCountry.OnLeftRightMoveFocus = LayoutValues.IntAt(461600) <> 0
        Me.txtDirCountry.Precision = CType(LayoutValues.IntAt(461604), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtDirCountry.RegularExpression = Nothing
        Me.txtDirCountry.RegularExpressionErrorMessage = Nothing
        Me.txtDirCountry.SearchColumnIndex = LayoutValues.IntAt(461608)
        Me.txtDirCountry.ShowHelp = LayoutValues.IntAt(461612) <> 0
        Me.txtDirCountry.ShowMessage = LayoutValues.IntAt(461616) <> 0
        Me.txtDirCountry.Size = New System.Drawing.Size(LayoutValues.IntAt(461620), LayoutValues.IntAt(461624))
        Me.txtDirCountry.TabIndex = LayoutValues.IntAt(461628)
        Me.txtDirCountry.TextAlign = CType(LayoutValues.IntAt(461632), System.Windows.Forms.HorizontalAlignment)
        '
        'lblpostalocdeoffad
        '
        Me.lblpostalocdeoffad.AutoSize = LayoutValues.IntAt(461636) <> 0
        Me.lblpostalocdeoffad.Location = New System.Drawing.Point(LayoutValues.IntAt(461640), LayoutValues.IntAt(461644))
        Me.lblpostalocdeoffad.Name = LayoutTexts.TextAt(235767)
        Me.lblpostalocdeoffad.Size = New System.Drawing.Size(LayoutValues.IntAt(461648), LayoutValues.IntAt(461652))
        Me.lblpostalocdeoffad.TabIndex = LayoutValues.IntAt(461656)
        Me.lblpostalocdeoffad.Text = LayoutTexts.TextAt(403171)
        '
        'lblemailIDD
        '
        Me.lblemailIDD.AutoSize = LayoutValues.IntAt(461660) <> 0
        Me.lblemailIDD.Location = New System.Drawing.Point(LayoutValues.IntAt(461664), LayoutValues.IntAt(461668))
        Me.lblemailIDD.Name = LayoutTexts.TextAt(241536)
        Me.lblemailIDD.Size = New System.Drawing.Size(LayoutValues.IntAt(461672), LayoutValues.IntAt(461676))
        Me.lblemailIDD.TabIndex = LayoutValues.IntAt(461680)
        Me.lblemailIDD.Text = LayoutTexts.TextAt(357382)
        '
        'lbllinkedbuss
        '
        Me.lbllinkedbuss.AutoSize = LayoutValues.IntAt(461684) <> 0
        Me.lbllinkedbuss.Location = New System.Drawing.Point(LayoutValues.IntAt(461688), LayoutValues.IntAt(461692))
        Me.lbllinkedbuss.Name = LayoutTexts.TextAt(225283)
        Me.lbllinkedbuss.Size = New System.Drawing.Size(LayoutValues.IntAt(461696), LayoutValues.IntAt(461700))
        Me.lbllinkedbuss.TabIndex = LayoutValues.IntAt(461704)
        Me.lbllinkedbuss.Text = LayoutTexts.TextAt(403193)
        '
        'lblsecondarybusin
        '
        Me.lblsecondarybusin.AutoSize = LayoutValues.IntAt(461708) <> 0
        Me.lblsecondarybusin.Location = New System.Drawing.Point(LayoutValues.IntAt(461712), LayoutValues.IntAt(461716))
        Me.lblsecondarybusin.Name = LayoutTexts.TextAt(225906)
        Me.lblsecondarybusin.Size = New System.Drawing.Size(LayoutValues.IntAt(461720), LayoutValues.IntAt(461724))
        Me.lblsecondarybusin.TabIndex = LayoutValues.IntAt(461728)
        Me.lblsecondarybusin.Text = LayoutTexts.TextAt(357478)
        '
        'lblstreetname
        '
        Me.lblstreetname.AutoSize = LayoutValues.IntAt(461732) <> 0
        Me.lblstreetname.Location = New System.Drawing.Point(LayoutValues.IntAt(461736), LayoutValues.IntAt(461740))
        Me.lblstreetname.Name = LayoutTexts.TextAt(227071)
        Me.lblstreetname.Size = New System.Drawing.Size(LayoutValues.IntAt(461744), LayoutValues.IntAt(461748))
        Me.lblstreetname.TabIndex = LayoutValues.IntAt(461752)
        Me.lblstreetname.Text = LayoutTexts.TextAt(685346)
        '
        'gpbOFficialcontct
        '
        Me.gpbOFficialcontct.Controls.Add(Me.cmbDirective)
        Me.gpbOFficialcontct.Controls.Add(Me.lblnodatarecrdssvilbe)
        Me.gpbOFficialcontct.Controls.Add(Me.grpDirectorCategory)
        Me.gpbOFficialcontct.Controls.Add(Me.lblDirCategory)
        Me.gpbOFficialcontct.Controls.Add(Me.txtDirRemarks)
        Me.gpbOFficialcontct.Controls.Add(Me.lblDirRemarks)
        Me.gpbOFficialcontct.Controls.Add(Me.lblDirRemarksNote)
        Me.gpbOFficialcontct.Controls.Add(Me.GrpChkStatusMailID)
        Me.gpbOFficialcontct.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(461756), CType(LayoutValues.IntAt(461760), System.Drawing.FontStyle), CType(LayoutValues.IntAt(461764), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(461768)))
        Me.gpbOFficialcontct.Location = New System.Drawing.Point(LayoutValues.IntAt(461772), LayoutValues.IntAt(461776))
        Me.gpbOFficialcontct.Name = LayoutTexts.TextAt(227117)
        Me.gpbOFficialcontct.Size = New System.Drawing.Size(LayoutValues.IntAt(461780), LayoutValues.IntAt(461784))
        Me.gpbOFficialcontct.TabIndex = LayoutValues.IntAt(461788)
        Me.gpbOFficialcontct.TabStop = LayoutValues.IntAt(461792) <> 0
        '
        'cmbDirective
        '
        Me.cmbDirective.BackColor = System.Drawing.Color.White
        CBalloonToolTip4.BackColor = CLng(LayoutValues.IntAt(461796))
        CBalloonToolTip4.Centered = LayoutValues.IntAt(461800) <> 0
        CBalloonToolTip4.DelayTime = LayoutValues.IntAt(461804)
        CBalloonToolTip4.ForeColor = CLng(LayoutValues.IntAt(461808))
        CBalloonToolTip4.Icon = CType(LayoutValues.IntAt(461812), WebControl.CBalloonToolTip.ttIconType)
        CBalloonToolTip4.PopupOnDemand = LayoutValues.IntAt(461816) <> 0
        CBalloonToolTip4.Style = CType(LayoutValues.IntAt(461820), WebControl.CBalloonToolTip.ttStyleEnum)
        CBalloonToolTip4.TipFont = Nothing
        CBalloonToolTip4.TipText = Nothing
        CBalloonToolTip4.Title = Nothing
        CBalloonToolTip4.VisibleTime = LayoutValues.IntAt(461824)
        Me.cmbDirective.BaloonToolTip = CBalloonToolTip4
        Me.cmbDirective.DropDownStyle = CType(LayoutValues.IntAt(461828), System.Windows.Forms.ComboBoxStyle)
        Me.cmbDirective.EnterColor = System.Drawing.Color.Lavender
        Me.cmbDirective.EnterForeColor = System.Drawing.Color.Black
        Me.cmbDirective.ForeColor = System.Drawing.Color.Black
        Me.cmbDirective.FormattingEnabled = LayoutValues.IntAt(461832) <> 0
        Me.cmbDirective.LeaveColor = System.Drawing.Color.White
        Me.cmbDirective.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbDirective.Location = New System.Drawing.Point(LayoutValues.IntAt(461836), LayoutValues.IntAt(461840))
        Me.cmbDirective.Name = LayoutTexts.TextAt(688732)
        Me.cmbDirective.Size = New System.Drawing.Size(LayoutValues.IntAt(461844), LayoutValues.IntAt(461848))
        Me.cmbDirective.TabIndex = LayoutValues.IntAt(461852)
        '
        'lblnodatarecrdssvilbe
        '
        Me.lblnodatarecrdssvilbe.AutoSize = LayoutValues.IntAt(461856) <> 0
        Me.lblnodatarecrdssvilbe.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(461860), CType(LayoutValues.IntAt(461864), System.Drawing.FontStyle), CType(LayoutValues.IntAt(461868), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(461872)))
        Me.lblnodatarecrdssvilbe.Location = New System.Drawing.Point(LayoutValues.IntAt(461876), LayoutValues.IntAt(461880))
        Me.lblnodatarecrdssvilbe.Name = LayoutTexts.TextAt(688753)
        Me.lblnodatarecrdssvilbe.Size = New System.Drawing.Size(LayoutValues.IntAt(461884), LayoutValues.IntAt(461888))
        Me.lblnodatarecrdssvilbe.TabIndex = LayoutValues.IntAt(461892)
        Me.lblnodatarecrdssvilbe.Tag = ""
        Me.lblnodatarecrdssvilbe.Text = LayoutTexts.TextAt(688776)
        '
        'grpDirectorCategory
        '
        Me.grpDirectorCategory.Controls.Add(Me.chkCategory1)
        Me.grpDirectorCategory.Controls.Add(Me.chkCategory2)
        Me.grpDirectorCategory.Controls.Add(Me.chkCategory3)
        Me.grpDirectorCategory.Location = New System.Drawing.Point(LayoutValues.IntAt(461896), LayoutValues.IntAt(461900))
        Me.grpDirectorCategory.Name = LayoutTexts.TextAt(290095)
        Me.grpDirectorCategory.Size = New System.Drawing.Size(LayoutValues.IntAt(461904), LayoutValues.IntAt(461908))
        Me.grpDirectorCategory.TabIndex = LayoutValues.IntAt(461912)
        Me.grpDirectorCategory.TabStop = LayoutValues.IntAt(461916) <> 0
        '
        'chkCategory1
        '
        Me.chkCategory1.AutoSize = LayoutValues.IntAt(461920) <> 0
        Me.chkCategory1.Location = New System.Drawing.Point(LayoutValues.IntAt(461924), LayoutValues.IntAt(461928))
        Me.chkCategory1.Name = LayoutTexts.TextAt(290152)
        Me.chkCategory1.Size = New System.Drawing.Size(LayoutValues.IntAt(461932), LayoutValues.IntAt(461936))
        Me.chkCategory1.TabIndex = LayoutValues.IntAt(461940)
        Me.chkCategory1.Text = LayoutTexts.TextAt(290191)
        Me.chkCategory1.UseVisualStyleBackColor = LayoutValues.IntAt(461944) <> 0
        '
        'chkCategory2
        '
        Me.chkCategory2.AutoSize = LayoutValues.IntAt(461948) <> 0
        Me.chkCategory2.Location = New System.Drawing.Point(LayoutValues.IntAt(461952), LayoutValues.IntAt(461956))
        Me.chkCategory2.Name = LayoutTexts.TextAt(290236)
        Me.chkCategory2.Size = New System.Drawing.Size(LayoutValues.IntAt(461960), LayoutValues.IntAt(461964))
        Me.chkCategory2.TabIndex = LayoutValues.IntAt(461968)
        Me.chkCategory2.Text = LayoutTexts.TextAt(290269)
        Me.chkCategory2.UseVisualStyleBackColor = LayoutValues.IntAt(461972) <> 0
        '
        'chkCategory3
        '
        Me.chkCategory3.AutoSize = LayoutValues.IntAt(461976) <> 0
        Me.chkCategory3.Location = New System.Drawing.Point(LayoutValues.IntAt(461980), LayoutValues.IntAt(461984))
        Me.chkCategory3.Name = LayoutTexts.TextAt(290306)
        Me.chkCategory3.Size = New System.Drawing.Size(LayoutValues.IntAt(461988), LayoutValues.IntAt(461992))
        Me.chkCategory3.TabIndex = LayoutValues.IntAt(461996)
        Me.chkCategory3.Text = LayoutTexts.TextAt(282434)
        Me.chkCategory3.UseVisualStyleBackColor = LayoutValues.IntAt(462000) <> 0
        '
        'lblDirCategory
        '
        Me.lblDirCategory.AutoSize = LayoutValues.IntAt(462004) <> 0
        Me.lblDirCategory.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(462008), CType(LayoutValues.IntAt(462012), System.Drawing.FontStyle), CType(LayoutValues.IntAt(462016), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(462020)))
        Me.lblDirCategory.Location = New System.Drawing.Point(LayoutValues.IntAt(462024), LayoutValues.IntAt(462028))
        Me.lblDirCategory.Name = LayoutTexts.TextAt(290331)
        Me.lblDirCategory.Size = New System.Drawing.Size(LayoutValues.IntAt(462032), LayoutValues.IntAt(462036))
        Me.lblDirCategory.TabIndex = LayoutValues.IntAt(462040)
        Me.lblDirCategory.Tag = LayoutTexts.TextAt(290382)
        Me.lblDirCategory.Text = LayoutTexts.TextAt(688807)
        '
        'txtDirRemarks
        '
        Me.txtDirRemarks.AutoFormat = CType(LayoutValues.IntAt(462044), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtDirRemarks.BackColor = System.Drawing.Color.White
        Me.txtDirRemarks.Backcolor1 = System.Drawing.Color.White
        Me.txtDirRemarks.ConnectToListView = LayoutValues.IntAt(462048) <> 0
        Me.txtDirRemarks.CustomInputTypeString = Nothing
        Me.txtDirRemarks.EnterColor = System.Drawing.Color.White
        Me.txtDirRemarks.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtDirRemarks.EnterForeColor = System.Drawing.Color.Black
        Me.txtDirRemarks.ForeColor = System.Drawing.Color.Black
        Me.txtDirRemarks.HelpString = ""
        Me.txtDirRemarks.InputType = CType(LayoutValues.IntAt(462052), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtDirRemarks.IsValidated = LayoutValues.IntAt(462056) <> 0
        Me.txtDirRemarks.LeaveColor = System.Drawing.Color.White
        Me.txtDirRemarks.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDirRemarks.LeaveForeColor = System.Drawing.Color.Black
        Me.txtDirRemarks.ListView = Nothing
        Me.txtDirRemarks.Location = New System.Drawing.Point(LayoutValues.IntAt(462060), LayoutValues.IntAt(462064))
        Me.txtDirRemarks.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDirRemarks.MandatoryField = LayoutValues.IntAt(462068) <> 0
        Me.txtDirRemarks.Max = LayoutValues.DoubleAt(462072)
        Me.txtDirRemarks.Min = LayoutValues.DoubleAt(462080)
        Me.txtDirRemarks.Name = LayoutTexts.TextAt(688822)
        Me.txtDirRemarks.OnEnterBackMoveFocus = LayoutValues.IntAt(462088) <> 0
        Me.txtDirRemarks.OnLeftRightMoveFocus = LayoutValues.IntAt(462092) <> 0
        Me.txtDirRemarks.Precision = CType(LayoutValues.IntAt(462096), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtDirRemarks.RegularExpression = Nothing
        Me.txtDirRemarks.RegularExpressionErrorMessage = Nothing
        Me.txtDirRemarks.SearchColumnIndex = LayoutValues.IntAt(462100)
        Me.txtDirRemarks.ShowHelp = LayoutValues.IntAt(462104) <> 0
        Me.txtDirRemarks.ShowMessage = LayoutValues.IntAt(462108) <> 0
        Me.txtDirRemarks.Size = New System.Drawing.Size(LayoutValues.IntAt(462112), LayoutValues.IntAt(462116))
        Me.txtDirRemarks.TabIndex = LayoutValues.IntAt(462120)
        '
        'lblDirRemarks
        '
        Me.lblDirRemarks.AutoSize = LayoutValues.IntAt(462124) <> 0
        Me.lblDirRemarks.Location = New System.Drawing.Point(LayoutValues.IntAt(462128), LayoutValues.IntAt(462132))
        Me.lblDirRemarks.Name = LayoutTexts.TextAt(688851)
        Me.lblDirRemarks.Size = New System.Drawing.Size(LayoutValues.IntAt(462136), LayoutValues.IntAt(462140))
        Me.lblDirRemarks.TabIndex = LayoutValues.IntAt(462144)
        Me.lblDirRemarks.Tag = LayoutTexts.TextAt(688884)
        Me.lblDirRemarks.Text = LayoutTexts.TextAt(688899)
        '
        'lblDirRemarksNote
        '
        Me.lblDirRemarksNote.AutoSize = LayoutValues.IntAt(462148) <> 0
        Me.lblDirRemarksNote.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(462152), CType(LayoutValues.IntAt(462156), System.Drawing.FontStyle), CType(LayoutValues.IntAt(462160), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(462164)))
        Me.lblDirRemarksNote.Location = New System.Drawing.Point(LayoutValues.IntAt(462168), LayoutValues.IntAt(462172))
        Me.lblDirRemarksNote.Name = LayoutTexts.TextAt(688928)
        Me.lblDirRemarksNote.Size = New System.Drawing.Size(LayoutValues.IntAt(462176), LayoutValues.IntAt(462180))
        Me.lblDirRemarksNote.TabIndex = LayoutValues.IntAt(462184)
        Me.lblDirRemarksNote.Tag = LayoutTexts.TextAt(688951)
        Me.lblDirRemarksNote.Text = LayoutTexts.TextAt(688966)
        '
        'GrpChkStatusMailID
        '
        Me.GrpChkStatusMailID.Controls.Add(Me.RbtMAILINGCheckActive)
        Me.GrpChkStatusMailID.Controls.Add(Me.RbtMAILINGCheckInActive)
        Me.GrpChkStatusMailID.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(462188), CType(LayoutValues.IntAt(462192), System.Drawing.FontStyle), CType(LayoutValues.IntAt(462196), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(462200)))
        Me.GrpChkStatusMailID.ForeColor = System.Drawing.Color.Black
        Me.GrpChkStatusMailID.Location = New System.Drawing.Point(LayoutValues.IntAt(462204), LayoutValues.IntAt(462208))
        Me.GrpChkStatusMailID.Name = LayoutTexts.TextAt(420606)
        Me.GrpChkStatusMailID.Size = New System.Drawing.Size(LayoutValues.IntAt(462212), LayoutValues.IntAt(462216))
        Me.GrpChkStatusMailID.TabIndex = LayoutValues.IntAt(462220)
        Me.GrpChkStatusMailID.TabStop = LayoutValues.IntAt(462224) <> 0
        '
        'RbtMAILINGCheckActive
        '
        Me.RbtMAILINGCheckActive.AutoSize = LayoutValues.IntAt(462228) <> 0
        Me.RbtMAILINGCheckActive.Checked = LayoutValues.IntAt(462232) <> 0
        Me.RbtMAILINGCheckActive.Location = New System.Drawing.Point(LayoutValues.IntAt(462236), LayoutValues.IntAt(462240))
        Me.RbtMAILINGCheckActive.Name = LayoutTexts.TextAt(689019)
        Me.RbtMAILINGCheckActive.Size = New System.Drawing.Size(LayoutValues.IntAt(462244), LayoutValues.IntAt(462248))
        Me.RbtMAILINGCheckActive.TabIndex = LayoutValues.IntAt(462252)
        Me.RbtMAILINGCheckActive.TabStop = LayoutValues.IntAt(462256) <> 0
        Me.RbtMAILINGCheckActive.Text = LayoutTexts.TextAt(688322)
        Me.RbtMAILINGCheckActive.UseVisualStyleBackColor = LayoutValues.IntAt(462260) <> 0
        '
        'RbtMAILINGCheckInActive
        '
        Me.RbtMAILINGCheckInActive.AutoSize = LayoutValues.IntAt(462264) <> 0
        Me.RbtMAILINGCheckInActive.Location = New System.Drawing.Point(LayoutValues.IntAt(462268), LayoutValues.IntAt(462272))
        Me.RbtMAILINGCheckInActive.Name = LayoutTexts.TextAt(689044)
        Me.RbtMAILINGCheckInActive.Size = New System.Drawing.Size(LayoutValues.IntAt(462276), LayoutValues.IntAt(462280))
        Me.RbtMAILINGCheckInActive.TabIndex = LayoutValues.IntAt(462284)
        Me.RbtMAILINGCheckInActive.Text = LayoutTexts.TextAt(228672)
        Me.RbtMAILINGCheckInActive.UseVisualStyleBackColor = LayoutValues.IntAt(462288) <> 0
        '
        'lblStatusMessage
        '
        Me.lblStatusMessage.AutoSize = LayoutValues.IntAt(462292) <> 0
        Me.lblStatusMessage.Font = HiddenFont(LayoutTexts.TextAt(214097), LayoutValues.SingleAt(462296), CType(LayoutValues.IntAt(462300), System.Drawing.FontStyle), CType(LayoutValues.IntAt(462304), System.Drawing.GraphicsUnit), CByte(LayoutValues.IntAt(462308)))
        Me.lblStatusMessage.ForeColor = System.Drawing.Color.Green
        Me.lblStatusMessage.Location = New System.Drawing.Point(LayoutValues.IntAt(462312), LayoutValues.IntAt(462316))
        Me.lblStatusMessage.Margin = New System.Windows.Forms.Padding(LayoutValues.IntAt(462320), LayoutValues.IntAt(462324), LayoutValues.IntAt(462328), LayoutValues.IntAt(462332))
        Me.lblStatusMessage.Name = LayoutTexts.TextAt(221718)
        Me.lblStatusMessage.Size = New System.Drawing.Size(LayoutValues.IntAt(462336), LayoutValues.IntAt(462340))
        Me.lblStatusMessage.TabIndex = LayoutValues.IntAt(462344)
        Me.lblStatusMessage.Text = LayoutTexts.TextAt(689069)
        '
        'DirectorMasterAddidtionldetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(LayoutValues.SingleAt(462348), LayoutValues.SingleAt(462352))
        Me.AutoScaleMode = CType(LayoutValues.IntAt(462356), System.Windows.Forms.AutoScaleMode)
        Me.ClientSize = New System.Drawing.Size(LayoutValues.IntAt(462360), LayoutValues.IntAt(462364))
        Me.Controls.Add(Me.lblStatusMessage)
        Me.Controls.Add(Me.tabDirectorDetailsgeneral)
        Me.FormBorderStyle = CType(LayoutValues.IntAt(462368), System.Windows.Forms.FormBorderStyle)
        Me.KeyPreview = LayoutValues.IntAt(462372) <> 0
        Me.Name = LayoutTexts.TextAt(689128)
        Me.ShowInTaskbar = LayoutValues.IntAt(462376) <> 0
        Me.StartPosition = CType(LayoutValues.IntAt(462380), System.Windows.Forms.FormStartPosition)
        Me.Text = LayoutTexts.TextAt(689191)
        Me.tabDirectorDetailsgeneral.ResumeLayout(LayoutValues.IntAt(462384) <> 0)
        Me.TabPage25.ResumeLayout(LayoutValues.IntAt(462388) <> 0)
        Me.TabPage25.PerformLayout()
        Me.gpDirector.ResumeLayout(LayoutValues.IntAt(462392) <> 0)
        Me.gpDirector.PerformLayout()
        Me.grpStatus.ResumeLayout(LayoutValues.IntAt(462396) <> 0)
        Me.grpStatus.PerformLayout()
        Me.GrpChkStatusIND.ResumeLayout(LayoutValues.IntAt(462400) <> 0)
        Me.GrpChkStatusIND.PerformLayout()
        Me.Grpothrids.ResumeLayout(LayoutValues.IntAt(462404) <> 0)
        Me.Grpothrids.PerformLayout()
        Me.GrpOfficalcontact.ResumeLayout(LayoutValues.IntAt(462408) <> 0)
        Me.GrpOfficalcontact.PerformLayout()
        Me.gpbOFficialcontct.ResumeLayout(LayoutValues.IntAt(462412) <> 0)
        Me.gpbOFficialcontct.PerformLayout()
        Me.grpDirectorCategory.ResumeLayout(LayoutValues.IntAt(462416) <> 0)
        Me.grpDirectorCategory.PerformLayout()
        Me.GrpChkStatusMailID.ResumeLayout(LayoutValues.IntAt(462420) <> 0)
        Me.GrpChkStatusMailID.PerformLayout()
        Me.ResumeLayout(LayoutValues.IntAt(462424) <> 0)
        Me.PerformLayout()
        Me.btnLastSAVE = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnLastSAVE)
        Me.cmbCountry = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbCountry)
        Me.cmbDirectorName = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbDirectorName)
        Me.btnClear = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnClear)
        Me.CheckBox4 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CheckBox4)
        Me.btnGenerate = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnGenerate)
        Me.CheckBox2 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CheckBox2)
        Me.CheckBox10 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CheckBox10)
        Me.btnXMLGSTR3B = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnXMLGSTR3B)
        Me.BtnGenerateXml = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.BtnGenerateXml)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.TabControl1)
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button1)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button2)
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button3)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.WebTextBox1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox1)
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.ListView1)
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button4)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox2)
        Me.WebCombo1 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo1)
        Me.WebTextBox2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox2)
        Me.WebTextBox3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox3)
        Me.WebTextBox4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox4)
        Me.WebTextBox5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox5)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.WebTextBox6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox6)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.WebTextBox7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox7)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.WebCombo2 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo2)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.WebTextBox8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox8)
        Me.WebTextBox9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox9)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox3)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox4)
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadioButton1)
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadioButton2)
        Me.WebTextBox10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox10)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox5)
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadioButton3)
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadioButton4)
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox6)
        Me.WebCheckBox1 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.WebCheckBox1)
        Me.WebCheckBox2 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.WebCheckBox2)
        Me.WebCheckBox3 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.WebCheckBox3)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.WebTextBox11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox11)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label17)
        Me.WebCombo3 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo3)
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button5)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label18)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label19)
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox7)
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadioButton5)
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RadioButton6)
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button6)
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button7)
        Me.WebTextBox12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox12)
        Me.WebTextBox13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox13)
        Me.WebTextBox14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox14)
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label20)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label21)
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label22)
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label23)
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox8)
        Me.WebCombo4 = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo4)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label24)
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnClose)
        Me.btn_clear = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_clear)
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnSave)
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label29)
        Me.txt_search = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_search)
        Me.lst_director = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lst_director)
        Me.btn_delete = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_delete)
        Me.cmb_country = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_country)
        Me.txt_PinCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PinCode)
        Me.txt_City = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_City)
        Me.txt_AddLine1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AddLine1)
        Me.txt_PhoneCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PhoneCode)
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label35)
        Me.txt_Fax = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Fax)
        Me.txt_AddLine2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AddLine2)
        Me.cmb_state = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_state)
        Me.txt_Email = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Email)
        Me.txt_Phone = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Phone)
        Me.lbl_Citegen = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Citegen)
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox9)
        Me.btn_CitezenN = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.btn_CitezenN)
        Me.btn_CitezenY = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.btn_CitezenY)
        Me.Txt_PlaceBirth = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PlaceBirth)
        Me.lbl_PlaceofBirth = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PlaceofBirth)
        Me.rb_resAddN = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_resAddN)
        Me.rb_resAdd = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_resAdd)
        Me.grpBox_Chrman_ExDir_NonExDir = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_Chrman_ExDir_NonExDir)
        Me.chk_NonExecDirector = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_NonExecDirector)
        Me.chk_ExecDirector = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_ExecDirector)
        Me.chk_Chairman = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_Chairman)
        Me.lbl_Chrman_ExDir_NonExDir = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Chrman_ExDir_NonExDir)
        Me.txt_countryCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_countryCode)
        Me.lbl_CountryCode = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_CountryCode)
        Me.lbl_dirName = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_dirName)
        Me.CmbdirName = New WebControl.WebCombo()
        Me.Controls.Add(Me.CmbdirName)
        Me.btn_genratePDF = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_genratePDF)
        Me.lbl_resident = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_resident)
        Me.btn_wethResiN = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.btn_wethResiN)
        Me.btn_wethResiy = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.btn_wethResiy)
        Me.btn_UplTemp = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_UplTemp)
        Me.btn_GenKYC = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_GenKYC)
        Me.txt_Father_MidName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Father_MidName)
        Me.txt_Father_LName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Father_LName)
        Me.txt_Father_FName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Father_FName)
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox12)
        Me.cmb_Certificate = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Certificate)
        Me.lbl_Certificate = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Certificate)
        Me.TextBox1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox1)
        Me.cmb_snide = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_snide)
        Me.TextBox47 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox47)
        Me.txtBirthplace = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBirthplace)
        Me.optBritishCitizen = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.optBritishCitizen)
        Me.optforeignCitizen = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.optforeignCitizen)
        Me.chkLimited = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chkLimited)
        Me.optResident = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.optResident)
        Me.optNonResident = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.optNonResident)
        Me.optSold = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.optSold)
        Me.optAllotment = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.optAllotment)
        Me.txtFahtherFName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFahtherFName)
        Me.txtFahtherLName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFahtherLName)
        Me.txtFahtherMidName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFahtherMidName)
        Me.cmbCertificateNames = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbCertificateNames)
        Me.txtDirectorAddressD1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDirectorAddressD1)
        Me.txtDirectorAddressD2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDirectorAddressD2)
        Me.txtDirectorAddressD3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDirectorAddressD3)
        Me.txtDirectorAddressD4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDirectorAddressD4)
        Me.txtDirectorAddressD5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDirectorAddressD5)
        Me.txtDirectorAddressT1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDirectorAddressT1)
        Me.txtDirectorAddressT2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDirectorAddressT2)
        Me.txtDirectorAddressT3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDirectorAddressT3)
        Me.cmbStateName = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbStateName)
        Me.lstvwDirector = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lstvwDirector)
        Me.TextBox6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox6)
        Me.chkcor = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chkcor)
        Me.CheckBox3 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CheckBox3)
        Me.CheckBox1 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CheckBox1)
        Me.CheckBox5 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CheckBox5)
        Me.CheckBox6 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CheckBox6)
        Me.CheckBox7 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CheckBox7)
        Me.TxtLand = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtLand)
        Me.txtflatno = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtflatno)
        Me.txtflatname = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtflatname)
        Me.txtpincode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtpincode)
        Me.TxtBldgName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtBldgName)
        Me.txtBNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBNo)
        Me.TxtBSN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtBSN)
        Me.TxtStreet = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtStreet)
        Me.TxtCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtCode)
        Me.dgpincode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.dgpincode)
        Me.TxtLocality = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtLocality)
        Me.cmbstate = New WebControl.WebTextBox()
        Me.Controls.Add(Me.cmbstate)
        Me.cmbtitle = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbtitle)
    End Sub
    Friend WithEvents btnLastSAVE As System.Windows.Forms.Button
    Friend WithEvents cmbCountry As WebControl.WebCombo
    Friend WithEvents cmbDirectorName As WebControl.WebCombo
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents CheckBox4 As WebControl.WebCheckBox
    Friend WithEvents btnGenerate As System.Windows.Forms.Button
    Friend WithEvents CheckBox2 As WebControl.WebCheckBox
    Friend WithEvents CheckBox10 As WebControl.WebCheckBox
    Friend WithEvents btnXMLGSTR3B As System.Windows.Forms.Button
    Friend WithEvents BtnGenerateXml As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As WebControl.WebTextBox
    Friend WithEvents cmb_snide As WebControl.WebCombo
    Friend WithEvents TextBox47 As WebControl.WebTextBox
    Friend WithEvents txtBirthplace As WebControl.WebTextBox
    Friend WithEvents optBritishCitizen As WebControl.WebRadioButton
    Friend WithEvents optforeignCitizen As WebControl.WebCheckBox
    Friend WithEvents chkLimited As WebControl.WebCheckBox
    Friend WithEvents optResident As WebControl.WebRadioButton
    Friend WithEvents optNonResident As WebControl.WebRadioButton
    Friend WithEvents optSold As WebControl.WebRadioButton
    Friend WithEvents optAllotment As WebControl.WebRadioButton
    Friend WithEvents txtFahtherFName As WebControl.WebTextBox
    Friend WithEvents txtFahtherLName As WebControl.WebTextBox
    Friend WithEvents txtFahtherMidName As WebControl.WebTextBox
    Friend WithEvents cmbCertificateNames As WebControl.WebCombo
    Friend WithEvents txtDirectorAddressD1 As WebControl.WebTextBox
    Friend WithEvents txtDirectorAddressD2 As WebControl.WebTextBox
    Friend WithEvents txtDirectorAddressD3 As WebControl.WebTextBox
    Friend WithEvents txtDirectorAddressD4 As WebControl.WebTextBox
    Friend WithEvents txtDirectorAddressD5 As WebControl.WebTextBox
    Friend WithEvents txtDirectorAddressT1 As WebControl.WebTextBox
    Friend WithEvents txtDirectorAddressT2 As WebControl.WebTextBox
    Friend WithEvents txtDirectorAddressT3 As WebControl.WebTextBox
    Friend WithEvents cmbStateName As WebControl.WebCombo
    Friend WithEvents lstvwDirector As System.Windows.Forms.ListView
    Friend WithEvents TextBox6 As WebControl.WebTextBox
    Friend WithEvents chkcor As WebControl.WebCheckBox
    Friend WithEvents CheckBox3 As WebControl.WebCheckBox
    Friend WithEvents CheckBox1 As WebControl.WebCheckBox
    Friend WithEvents CheckBox5 As WebControl.WebCheckBox
    Friend WithEvents CheckBox6 As WebControl.WebCheckBox
    Friend WithEvents CheckBox7 As WebControl.WebCheckBox
    Friend WithEvents TxtLand As WebControl.WebTextBox
    Friend WithEvents txtflatno As WebControl.WebTextBox
    Friend WithEvents txtflatname As WebControl.WebTextBox
    Friend WithEvents txtpincode As WebControl.WebTextBox
    Friend WithEvents TxtBldgName As WebControl.WebTextBox
    Friend WithEvents txtBNo As WebControl.WebTextBox
    Friend WithEvents TxtBSN As WebControl.WebTextBox
    Friend WithEvents TxtStreet As WebControl.WebTextBox
    Friend WithEvents TxtCode As WebControl.WebTextBox
    Friend WithEvents dgpincode As WebControl.WebTextBox
    Friend WithEvents TxtLocality As WebControl.WebTextBox
    Friend WithEvents cmbstate As WebControl.WebTextBox
    Friend WithEvents cmbtitle As WebControl.WebCombo
End Class
