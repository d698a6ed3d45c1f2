Partial Class Frm_Transdetails
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim CBalloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim CBalloonToolTip3 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim CBalloonToolTip4 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim CBalloonToolTip5 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Transdetails))
        Me.ger = New System.Windows.Forms.GroupBox()
        Me.TEXT_trdt_const_fio_ser_nb = New WebControl.WebTextBox()
        Me.DTP_VALU_TRDT_VALU_DT = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TEXT_VAL_UNIT = New WebControl.WebTextBox()
        Me.DTP_expi_dt = New System.Windows.Forms.DateTimePicker()
        Me.TEXT_trdt_const_fio_ser_txt = New WebControl.WebTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TEXT_txtOrg = New WebControl.WebTextBox()
        Me.Combo_trnTyp_base_ctgy_typ_cd = New WebControl.WebCombo()
        Me.DTP_trdt_move_instr_dt = New System.Windows.Forms.DateTimePicker()
        Me.txtDsc = New WebControl.WebTextBox()
        Me.cmbTrnSubType = New WebControl.WebCombo()
        Me.TEXT_trdt_sgn_incm_tx_flg = New WebControl.WebTextBox()
        Me.TEXT_cash_val = New WebControl.WebTextBox()
        Me.Combo_trnVal_crncy_cd = New WebControl.WebCombo()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblHeading = New System.Windows.Forms.Label()
        Me.TEXT_trdt_id = New WebControl.WebTextBox()
        Me.TEXT_trdt_bk_val = New WebControl.WebTextBox()
        Me.DTP_trdt_md_dt = New System.Windows.Forms.DateTimePicker()
        Me.TEXT_txtInfUSD = New WebControl.WebTextBox()
        Me.TEXT_txtCrrPrcUSD = New WebControl.WebTextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cboBase = New WebControl.WebCombo()
        Me.dtpRate = New System.Windows.Forms.DateTimePicker()
        Me.TEXT_trdt_exec_shr_prc = New WebControl.WebTextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.WebCombo1 = New WebControl.WebCombo()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnRprt1 = New System.Windows.Forms.Button()
        Me.btnRprt2 = New System.Windows.Forms.Button()
        Me.label_const_num = New System.Windows.Forms.Label()
        Me.label_const_date = New System.Windows.Forms.Label()
        Me.label_const_office = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.labelTrnSubType = New System.Windows.Forms.Label()
        Me.label_cash_value = New System.Windows.Forms.Label()
        Me.label_Price_value = New System.Windows.Forms.Label()
        Me.label_no_of = New System.Windows.Forms.Label()
        Me.label_transaction_datr = New System.Windows.Forms.Label()
        Me.ValueGroup = New System.Windows.Forms.GroupBox()
        Me.BookGroup = New System.Windows.Forms.GroupBox()
        Me.label_maturity_date = New System.Windows.Forms.Label()
        Me.label_Book_value = New System.Windows.Forms.Label()
        Me.label_csh_flg = New System.Windows.Forms.Label()
        Me.groupbxCshflw = New System.Windows.Forms.GroupBox()
        Me.rdbtnTPLT = New WebControl.WebRadioButton()
        Me.rdbtnToday = New WebControl.WebRadioButton()
        Me.comboBase = New System.Windows.Forms.Label()
        Me.label_rate = New System.Windows.Forms.Label()
        Me.label_Price = New System.Windows.Forms.Label()
        Me.ger.SuspendLayout()
        Me.ValueGroup.SuspendLayout()
        Me.BookGroup.SuspendLayout()
        Me.groupbxCshflw.SuspendLayout()
        Me.SuspendLayout()
        '
        'ger
        '
        Me.ger.Controls.Add(Me.TEXT_trdt_const_fio_ser_nb)
        Me.ger.Controls.Add(Me.label_const_num)
        Me.ger.Controls.Add(Me.DTP_VALU_TRDT_VALU_DT)
        Me.ger.Controls.Add(Me.Label6)
        Me.ger.Controls.Add(Me.TEXT_VAL_UNIT)
        Me.ger.Controls.Add(Me.label_const_date)
        Me.ger.Controls.Add(Me.DTP_expi_dt)
        Me.ger.Controls.Add(Me.label_const_office)
        Me.ger.Controls.Add(Me.TEXT_trdt_const_fio_ser_txt)
        Me.ger.Controls.Add(Me.Label9)
        Me.ger.Controls.Add(Me.TEXT_txtOrg)
        Me.ger.Controls.Add(Me.Combo_trnTyp_base_ctgy_typ_cd)
        Me.ger.Controls.Add(Me.DTP_trdt_move_instr_dt)
        Me.ger.Controls.Add(Me.txtDsc)
        Me.ger.Controls.Add(Me.Label3)
        Me.ger.Controls.Add(Me.labelTrnSubType)
        Me.ger.Controls.Add(Me.cmbTrnSubType)
        Me.ger.Controls.Add(Me.TEXT_trdt_sgn_incm_tx_flg)
        Me.ger.Controls.Add(Me.TEXT_cash_val)
        Me.ger.Controls.Add(Me.label_cash_value)
        Me.ger.Controls.Add(Me.label_Price_value)
        Me.ger.Controls.Add(Me.label_no_of)
        Me.ger.Controls.Add(Me.label_transaction_datr)
        Me.ger.Controls.Add(Me.Combo_trnVal_crncy_cd)
        Me.ger.Controls.Add(Me.Label2)
        Me.ger.Controls.Add(Me.Label4)
        Me.ger.Location = New System.Drawing.Point(530, 36)
        Me.ger.Name = "ger"
        Me.ger.Size = New System.Drawing.Size(366, 265)
        Me.ger.TabIndex = 0
        Me.ger.TabStop = False
        Me.ger.Text = "Transaction"
        '
        'TEXT_trdt_const_fio_ser_nb
        '
        Me.TEXT_trdt_const_fio_ser_nb.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.[false]
        Me.TEXT_trdt_const_fio_ser_nb.BackColor = System.Drawing.Color.White
        Me.TEXT_trdt_const_fio_ser_nb.Backcolor1 = System.Drawing.Color.White
        Me.TEXT_trdt_const_fio_ser_nb.ConnectToListView = False
        Me.TEXT_trdt_const_fio_ser_nb.CustomInputTypeString = Nothing
        Me.TEXT_trdt_const_fio_ser_nb.EnterColor = System.Drawing.Color.White
        Me.TEXT_trdt_const_fio_ser_nb.EnterFocusColor = System.Drawing.Color.Lavender
        Me.TEXT_trdt_const_fio_ser_nb.EnterForeColor = System.Drawing.Color.Black
        Me.TEXT_trdt_const_fio_ser_nb.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEXT_trdt_const_fio_ser_nb.ForeColor = System.Drawing.Color.Black
        Me.TEXT_trdt_const_fio_ser_nb.HelpString = ""
        Me.TEXT_trdt_const_fio_ser_nb.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.strings
        Me.TEXT_trdt_const_fio_ser_nb.IsValidated = True
        Me.TEXT_trdt_const_fio_ser_nb.LeaveColor = System.Drawing.Color.White
        Me.TEXT_trdt_const_fio_ser_nb.LeaveFocusColor = System.Drawing.Color.White
        Me.TEXT_trdt_const_fio_ser_nb.LeaveForeColor = System.Drawing.Color.Black
        Me.TEXT_trdt_const_fio_ser_nb.ListView = Nothing
        Me.TEXT_trdt_const_fio_ser_nb.Location = New System.Drawing.Point(77, 63)
        Me.TEXT_trdt_const_fio_ser_nb.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TEXT_trdt_const_fio_ser_nb.MandatoryField = False
        Me.TEXT_trdt_const_fio_ser_nb.Max = CType(1000000000000.0R, Double)
        Me.TEXT_trdt_const_fio_ser_nb.Min = CType(-1000000000000.0R, Double)
        Me.TEXT_trdt_const_fio_ser_nb.Name = "TEXT_trdt_const_fio_ser_nb"
        Me.TEXT_trdt_const_fio_ser_nb.OnEnterBackMoveFocus = False
        Me.TEXT_trdt_const_fio_ser_nb.OnLeftRightMoveFocus = False
        Me.TEXT_trdt_const_fio_ser_nb.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.four
        Me.TEXT_trdt_const_fio_ser_nb.RegularExpression = Nothing
        Me.TEXT_trdt_const_fio_ser_nb.RegularExpressionErrorMessage = Nothing
        Me.TEXT_trdt_const_fio_ser_nb.SearchColumnIndex = 0
        Me.TEXT_trdt_const_fio_ser_nb.ShowHelp = True
        Me.TEXT_trdt_const_fio_ser_nb.ShowMessage = True
        Me.TEXT_trdt_const_fio_ser_nb.Size = New System.Drawing.Size(170, 17)
        Me.TEXT_trdt_const_fio_ser_nb.TabIndex = 60
        Me.TEXT_trdt_const_fio_ser_nb.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'label_const_num
        '
        Me.label_const_num.AutoSize = True
        Me.label_const_num.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_const_num.Location = New System.Drawing.Point(4, 65)
        Me.label_const_num.Name = "label_const_num"
        Me.label_const_num.Size = New System.Drawing.Size(69, 13)
        Me.label_const_num.TabIndex = 61
        Me.label_const_num.Tag = "transaction_time"
        Me.label_const_num.Text = "Contract No."
        '
        'DTP_VALU_TRDT_VALU_DT
        '
        Me.DTP_VALU_TRDT_VALU_DT.Checked = False
        Me.DTP_VALU_TRDT_VALU_DT.CustomFormat = "dd MMMM yyyy"
        Me.DTP_VALU_TRDT_VALU_DT.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_VALU_TRDT_VALU_DT.Location = New System.Drawing.Point(248, 210)
        Me.DTP_VALU_TRDT_VALU_DT.Name = "DTP_VALU_TRDT_VALU_DT"
        Me.DTP_VALU_TRDT_VALU_DT.ShowCheckBox = True
        Me.DTP_VALU_TRDT_VALU_DT.Size = New System.Drawing.Size(94, 20)
        Me.DTP_VALU_TRDT_VALU_DT.TabIndex = 62
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(4, 216)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 13)
        Me.Label6.TabIndex = 61
        Me.Label6.Tag = "transaction_time"
        Me.Label6.Text = "Date"
        '
        'TEXT_VAL_UNIT
        '
        Me.TEXT_VAL_UNIT.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.[false]
        Me.TEXT_VAL_UNIT.BackColor = System.Drawing.Color.White
        Me.TEXT_VAL_UNIT.Backcolor1 = System.Drawing.Color.White
        Me.TEXT_VAL_UNIT.ConnectToListView = False
        Me.TEXT_VAL_UNIT.CustomInputTypeString = Nothing
        Me.TEXT_VAL_UNIT.EnterColor = System.Drawing.Color.White
        Me.TEXT_VAL_UNIT.EnterFocusColor = System.Drawing.Color.Lavender
        Me.TEXT_VAL_UNIT.EnterForeColor = System.Drawing.Color.Black
        Me.TEXT_VAL_UNIT.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEXT_VAL_UNIT.ForeColor = System.Drawing.Color.Black
        Me.TEXT_VAL_UNIT.HelpString = ""
        Me.TEXT_VAL_UNIT.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.strings
        Me.TEXT_VAL_UNIT.IsValidated = True
        Me.TEXT_VAL_UNIT.LeaveColor = System.Drawing.Color.White
        Me.TEXT_VAL_UNIT.LeaveFocusColor = System.Drawing.Color.White
        Me.TEXT_VAL_UNIT.LeaveForeColor = System.Drawing.Color.Black
        Me.TEXT_VAL_UNIT.ListView = Nothing
        Me.TEXT_VAL_UNIT.Location = New System.Drawing.Point(77, 189)
        Me.TEXT_VAL_UNIT.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TEXT_VAL_UNIT.MandatoryField = False
        Me.TEXT_VAL_UNIT.Max = CType(1000000000000.0R, Double)
        Me.TEXT_VAL_UNIT.Min = CType(-1000000000000.0R, Double)
        Me.TEXT_VAL_UNIT.Name = "TEXT_VAL_UNIT"
        Me.TEXT_VAL_UNIT.OnEnterBackMoveFocus = False
        Me.TEXT_VAL_UNIT.OnLeftRightMoveFocus = False
        Me.TEXT_VAL_UNIT.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.four
        Me.TEXT_VAL_UNIT.RegularExpression = Nothing
        Me.TEXT_VAL_UNIT.RegularExpressionErrorMessage = Nothing
        Me.TEXT_VAL_UNIT.SearchColumnIndex = 0
        Me.TEXT_VAL_UNIT.ShowHelp = True
        Me.TEXT_VAL_UNIT.ShowMessage = True
        Me.TEXT_VAL_UNIT.Size = New System.Drawing.Size(169, 17)
        Me.TEXT_VAL_UNIT.TabIndex = 60
        Me.TEXT_VAL_UNIT.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'label_const_date
        '
        Me.label_const_date.AutoSize = True
        Me.label_const_date.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_const_date.Location = New System.Drawing.Point(4, 83)
        Me.label_const_date.Name = "label_const_date"
        Me.label_const_date.Size = New System.Drawing.Size(34, 13)
        Me.label_const_date.TabIndex = 61
        Me.label_const_date.Tag = "transaction_time"
        Me.label_const_date.Text = "Date"
        '
        'DTP_expi_dt
        '
        Me.DTP_expi_dt.Checked = False
        Me.DTP_expi_dt.CustomFormat = "dd MMMM yyyy"
        Me.DTP_expi_dt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_expi_dt.Location = New System.Drawing.Point(248, 81)
        Me.DTP_expi_dt.Name = "DTP_expi_dt"
        Me.DTP_expi_dt.ShowCheckBox = True
        Me.DTP_expi_dt.Size = New System.Drawing.Size(94, 20)
        Me.DTP_expi_dt.TabIndex = 62
        '
        'label_const_office
        '
        Me.label_const_office.AutoSize = True
        Me.label_const_office.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_const_office.Location = New System.Drawing.Point(4, 102)
        Me.label_const_office.Name = "label_const_office"
        Me.label_const_office.Size = New System.Drawing.Size(40, 13)
        Me.label_const_office.TabIndex = 61
        Me.label_const_office.Tag = "transaction_time"
        Me.label_const_office.Text = "Office"
        '
        'TEXT_trdt_const_fio_ser_txt
        '
        Me.TEXT_trdt_const_fio_ser_txt.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.[false]
        Me.TEXT_trdt_const_fio_ser_txt.BackColor = System.Drawing.Color.White
        Me.TEXT_trdt_const_fio_ser_txt.Backcolor1 = System.Drawing.Color.White
        Me.TEXT_trdt_const_fio_ser_txt.ConnectToListView = False
        Me.TEXT_trdt_const_fio_ser_txt.CustomInputTypeString = Nothing
        Me.TEXT_trdt_const_fio_ser_txt.EnterColor = System.Drawing.Color.White
        Me.TEXT_trdt_const_fio_ser_txt.EnterFocusColor = System.Drawing.Color.Lavender
        Me.TEXT_trdt_const_fio_ser_txt.EnterForeColor = System.Drawing.Color.Black
        Me.TEXT_trdt_const_fio_ser_txt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEXT_trdt_const_fio_ser_txt.ForeColor = System.Drawing.Color.Black
        Me.TEXT_trdt_const_fio_ser_txt.HelpString = ""
        Me.TEXT_trdt_const_fio_ser_txt.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.strings
        Me.TEXT_trdt_const_fio_ser_txt.IsValidated = True
        Me.TEXT_trdt_const_fio_ser_txt.LeaveColor = System.Drawing.Color.White
        Me.TEXT_trdt_const_fio_ser_txt.LeaveFocusColor = System.Drawing.Color.White
        Me.TEXT_trdt_const_fio_ser_txt.LeaveForeColor = System.Drawing.Color.Black
        Me.TEXT_trdt_const_fio_ser_txt.ListView = Nothing
        Me.TEXT_trdt_const_fio_ser_txt.Location = New System.Drawing.Point(77, 99)
        Me.TEXT_trdt_const_fio_ser_txt.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TEXT_trdt_const_fio_ser_txt.MandatoryField = False
        Me.TEXT_trdt_const_fio_ser_txt.Max = CType(1000000000000.0R, Double)
        Me.TEXT_trdt_const_fio_ser_txt.Min = CType(-1000000000000.0R, Double)
        Me.TEXT_trdt_const_fio_ser_txt.Name = "TEXT_trdt_const_fio_ser_txt"
        Me.TEXT_trdt_const_fio_ser_txt.OnEnterBackMoveFocus = False
        Me.TEXT_trdt_const_fio_ser_txt.OnLeftRightMoveFocus = False
        Me.TEXT_trdt_const_fio_ser_txt.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.four
        Me.TEXT_trdt_const_fio_ser_txt.RegularExpression = Nothing
        Me.TEXT_trdt_const_fio_ser_txt.RegularExpressionErrorMessage = Nothing
        Me.TEXT_trdt_const_fio_ser_txt.SearchColumnIndex = 0
        Me.TEXT_trdt_const_fio_ser_txt.ShowHelp = True
        Me.TEXT_trdt_const_fio_ser_txt.ShowMessage = True
        Me.TEXT_trdt_const_fio_ser_txt.Size = New System.Drawing.Size(281, 17)
        Me.TEXT_trdt_const_fio_ser_txt.TabIndex = 60
        Me.TEXT_trdt_const_fio_ser_txt.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(4, 39)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 13)
        Me.Label9.TabIndex = 53
        Me.Label9.Tag = "transaction_id"
        Me.Label9.Text = "Orig Trn Id"
        '
        'TEXT_txtOrg
        '
        Me.TEXT_txtOrg.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.[false]
        Me.TEXT_txtOrg.BackColor = System.Drawing.Color.LightGray
        Me.TEXT_txtOrg.Backcolor1 = System.Drawing.Color.LightGray
        Me.TEXT_txtOrg.ConnectToListView = False
        Me.TEXT_txtOrg.CustomInputTypeString = Nothing
        Me.TEXT_txtOrg.Enabled = False
        Me.TEXT_txtOrg.EnterColor = System.Drawing.Color.White
        Me.TEXT_txtOrg.EnterFocusColor = System.Drawing.Color.Lavender
        Me.TEXT_txtOrg.EnterForeColor = System.Drawing.Color.Black
        Me.TEXT_txtOrg.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEXT_txtOrg.ForeColor = System.Drawing.Color.Black
        Me.TEXT_txtOrg.HelpString = ""
        Me.TEXT_txtOrg.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.strings
        Me.TEXT_txtOrg.IsValidated = True
        Me.TEXT_txtOrg.LeaveColor = System.Drawing.Color.White
        Me.TEXT_txtOrg.LeaveFocusColor = System.Drawing.Color.White
        Me.TEXT_txtOrg.LeaveForeColor = System.Drawing.Color.Black
        Me.TEXT_txtOrg.ListView = Nothing
        Me.TEXT_txtOrg.Location = New System.Drawing.Point(77, 36)
        Me.TEXT_txtOrg.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TEXT_txtOrg.MandatoryField = False
        Me.TEXT_txtOrg.Max = CType(1000000000000.0R, Double)
        Me.TEXT_txtOrg.Min = CType(-1000000000000.0R, Double)
        Me.TEXT_txtOrg.Name = "TEXT_txtOrg"
        Me.TEXT_txtOrg.OnEnterBackMoveFocus = False
        Me.TEXT_txtOrg.OnLeftRightMoveFocus = False
        Me.TEXT_txtOrg.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.four
        Me.TEXT_txtOrg.ReadOnly = False
        Me.TEXT_txtOrg.RegularExpression = Nothing
        Me.TEXT_txtOrg.RegularExpressionErrorMessage = Nothing
        Me.TEXT_txtOrg.SearchColumnIndex = 0
        Me.TEXT_txtOrg.ShowHelp = True
        Me.TEXT_txtOrg.ShowMessage = True
        Me.TEXT_txtOrg.Size = New System.Drawing.Size(135, 17)
        Me.TEXT_txtOrg.TabIndex = 49
        Me.TEXT_txtOrg.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Combo_trnTyp_base_ctgy_typ_cd
        '
        Me.Combo_trnTyp_base_ctgy_typ_cd.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = CType(-2147483624, Long)
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 100
        CBalloonToolTip1.ForeColor = CType(-2147483630, Long)
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 3500
        Me.Combo_trnTyp_base_ctgy_typ_cd.BaloonToolTip = CBalloonToolTip1
        Me.Combo_trnTyp_base_ctgy_typ_cd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_trnTyp_base_ctgy_typ_cd.EnterColor = System.Drawing.Color.Lavender
        Me.Combo_trnTyp_base_ctgy_typ_cd.EnterForeColor = System.Drawing.Color.Black
        Me.Combo_trnTyp_base_ctgy_typ_cd.ForeColor = System.Drawing.Color.Black
        Me.Combo_trnTyp_base_ctgy_typ_cd.FormattingEnabled = False
        Me.Combo_trnTyp_base_ctgy_typ_cd.LeaveColor = System.Drawing.Color.White
        Me.Combo_trnTyp_base_ctgy_typ_cd.LeaveForeColor = System.Drawing.Color.Black
        Me.Combo_trnTyp_base_ctgy_typ_cd.Location = New System.Drawing.Point(77, 189)
        Me.Combo_trnTyp_base_ctgy_typ_cd.Name = "Combo_trnTyp_base_ctgy_typ_cd"
        Me.Combo_trnTyp_base_ctgy_typ_cd.Size = New System.Drawing.Size(170, 21)
        Me.Combo_trnTyp_base_ctgy_typ_cd.TabIndex = 16
        '
        'DTP_trdt_move_instr_dt
        '
        Me.DTP_trdt_move_instr_dt.Checked = False
        Me.DTP_trdt_move_instr_dt.CustomFormat = "dd MMMM yyyy"
        Me.DTP_trdt_move_instr_dt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_trdt_move_instr_dt.Location = New System.Drawing.Point(248, 16)
        Me.DTP_trdt_move_instr_dt.Name = "DTP_trdt_move_instr_dt"
        Me.DTP_trdt_move_instr_dt.ShowCheckBox = True
        Me.DTP_trdt_move_instr_dt.Size = New System.Drawing.Size(94, 20)
        Me.DTP_trdt_move_instr_dt.TabIndex = 14
        '
        'txtDsc
        '
        Me.txtDsc.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.[false]
        Me.txtDsc.BackColor = System.Drawing.Color.LightGray
        Me.txtDsc.Backcolor1 = System.Drawing.Color.LightGray
        Me.txtDsc.ConnectToListView = False
        Me.txtDsc.CustomInputTypeString = Nothing
        Me.txtDsc.Enabled = False
        Me.txtDsc.EnterColor = System.Drawing.Color.White
        Me.txtDsc.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtDsc.EnterForeColor = System.Drawing.Color.Black
        Me.txtDsc.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDsc.ForeColor = System.Drawing.Color.Black
        Me.txtDsc.HelpString = ""
        Me.txtDsc.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.strings
        Me.txtDsc.IsValidated = True
        Me.txtDsc.LeaveColor = System.Drawing.Color.White
        Me.txtDsc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDsc.LeaveForeColor = System.Drawing.Color.Black
        Me.txtDsc.ListView = Nothing
        Me.txtDsc.Location = New System.Drawing.Point(77, 213)
        Me.txtDsc.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDsc.MandatoryField = False
        Me.txtDsc.Max = CType(1000000000000.0R, Double)
        Me.txtDsc.Min = CType(-1000000000000.0R, Double)
        Me.txtDsc.Name = "txtDsc"
        Me.txtDsc.OnEnterBackMoveFocus = False
        Me.txtDsc.OnLeftRightMoveFocus = False
        Me.txtDsc.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.four
        Me.txtDsc.ReadOnly = False
        Me.txtDsc.RegularExpression = Nothing
        Me.txtDsc.RegularExpressionErrorMessage = Nothing
        Me.txtDsc.SearchColumnIndex = 0
        Me.txtDsc.ShowHelp = True
        Me.txtDsc.ShowMessage = True
        Me.txtDsc.Size = New System.Drawing.Size(281, 44)
        Me.txtDsc.TabIndex = 13
        Me.txtDsc.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 215)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Tag = "transaction_time"
        Me.Label3.Text = "Description"
        '
        'labelTrnSubType
        '
        Me.labelTrnSubType.AutoSize = True
        Me.labelTrnSubType.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelTrnSubType.Location = New System.Drawing.Point(3, 192)
        Me.labelTrnSubType.Name = "labelTrnSubType"
        Me.labelTrnSubType.Size = New System.Drawing.Size(25, 13)
        Me.labelTrnSubType.TabIndex = 9
        Me.labelTrnSubType.Tag = "transaction_time"
        Me.labelTrnSubType.Text = "Type"
        '
        'cmbTrnSubType
        '
        Me.cmbTrnSubType.BackColor = System.Drawing.Color.White
        CBalloonToolTip2.BackColor = CType(-2147483624, Long)
        CBalloonToolTip2.Centered = False
        CBalloonToolTip2.DelayTime = 100
        CBalloonToolTip2.ForeColor = CType(-2147483630, Long)
        CBalloonToolTip2.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip2.PopupOnDemand = False
        CBalloonToolTip2.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip2.TipFont = Nothing
        CBalloonToolTip2.TipText = Nothing
        CBalloonToolTip2.Title = Nothing
        CBalloonToolTip2.VisibleTime = 3500
        Me.cmbTrnSubType.BaloonToolTip = CBalloonToolTip2
        Me.cmbTrnSubType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTrnSubType.EnterColor = System.Drawing.Color.Lavender
        Me.cmbTrnSubType.EnterForeColor = System.Drawing.Color.Black
        Me.cmbTrnSubType.ForeColor = System.Drawing.Color.Black
        Me.cmbTrnSubType.FormattingEnabled = False
        Me.cmbTrnSubType.LeaveColor = System.Drawing.Color.White
        Me.cmbTrnSubType.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbTrnSubType.Location = New System.Drawing.Point(77, 12)
        Me.cmbTrnSubType.Name = "cmbTrnSubType"
        Me.cmbTrnSubType.Size = New System.Drawing.Size(166, 21)
        Me.cmbTrnSubType.TabIndex = 0
        '
        'TEXT_trdt_sgn_incm_tx_flg
        '
        Me.TEXT_trdt_sgn_incm_tx_flg.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.[false]
        Me.TEXT_trdt_sgn_incm_tx_flg.BackColor = System.Drawing.Color.LightGray
        Me.TEXT_trdt_sgn_incm_tx_flg.Backcolor1 = System.Drawing.Color.LightGray
        Me.TEXT_trdt_sgn_incm_tx_flg.ConnectToListView = False
        Me.TEXT_trdt_sgn_incm_tx_flg.CustomInputTypeString = Nothing
        Me.TEXT_trdt_sgn_incm_tx_flg.Enabled = False
        Me.TEXT_trdt_sgn_incm_tx_flg.EnterColor = System.Drawing.Color.White
        Me.TEXT_trdt_sgn_incm_tx_flg.EnterFocusColor = System.Drawing.Color.Lavender
        Me.TEXT_trdt_sgn_incm_tx_flg.EnterForeColor = System.Drawing.Color.Black
        Me.TEXT_trdt_sgn_incm_tx_flg.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEXT_trdt_sgn_incm_tx_flg.ForeColor = System.Drawing.Color.Black
        Me.TEXT_trdt_sgn_incm_tx_flg.HelpString = ""
        Me.TEXT_trdt_sgn_incm_tx_flg.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.strings
        Me.TEXT_trdt_sgn_incm_tx_flg.IsValidated = True
        Me.TEXT_trdt_sgn_incm_tx_flg.LeaveColor = System.Drawing.Color.White
        Me.TEXT_trdt_sgn_incm_tx_flg.LeaveFocusColor = System.Drawing.Color.White
        Me.TEXT_trdt_sgn_incm_tx_flg.LeaveForeColor = System.Drawing.Color.Black
        Me.TEXT_trdt_sgn_incm_tx_flg.ListView = Nothing
        Me.TEXT_trdt_sgn_incm_tx_flg.Location = New System.Drawing.Point(77, 117)
        Me.TEXT_trdt_sgn_incm_tx_flg.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TEXT_trdt_sgn_incm_tx_flg.MandatoryField = False
        Me.TEXT_trdt_sgn_incm_tx_flg.Max = CType(1000000000000.0R, Double)
        Me.TEXT_trdt_sgn_incm_tx_flg.Min = CType(-1000000000000.0R, Double)
        Me.TEXT_trdt_sgn_incm_tx_flg.Name = "TEXT_trdt_sgn_incm_tx_flg"
        Me.TEXT_trdt_sgn_incm_tx_flg.OnEnterBackMoveFocus = False
        Me.TEXT_trdt_sgn_incm_tx_flg.OnLeftRightMoveFocus = False
        Me.TEXT_trdt_sgn_incm_tx_flg.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.four
        Me.TEXT_trdt_sgn_incm_tx_flg.ReadOnly = False
        Me.TEXT_trdt_sgn_incm_tx_flg.RegularExpression = Nothing
        Me.TEXT_trdt_sgn_incm_tx_flg.RegularExpressionErrorMessage = Nothing
        Me.TEXT_trdt_sgn_incm_tx_flg.SearchColumnIndex = 0
        Me.TEXT_trdt_sgn_incm_tx_flg.ShowHelp = True
        Me.TEXT_trdt_sgn_incm_tx_flg.ShowMessage = True
        Me.TEXT_trdt_sgn_incm_tx_flg.Size = New System.Drawing.Size(30, 17)
        Me.TEXT_trdt_sgn_incm_tx_flg.TabIndex = 82
        Me.TEXT_trdt_sgn_incm_tx_flg.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'TEXT_cash_val
        '
        Me.TEXT_cash_val.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.[false]
        Me.TEXT_cash_val.BackColor = System.Drawing.Color.LightGray
        Me.TEXT_cash_val.Backcolor1 = System.Drawing.Color.LightGray
        Me.TEXT_cash_val.ConnectToListView = False
        Me.TEXT_cash_val.CustomInputTypeString = Nothing
        Me.TEXT_cash_val.Enabled = False
        Me.TEXT_cash_val.EnterColor = System.Drawing.Color.White
        Me.TEXT_cash_val.EnterFocusColor = System.Drawing.Color.Lavender
        Me.TEXT_cash_val.EnterForeColor = System.Drawing.Color.Black
        Me.TEXT_cash_val.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEXT_cash_val.ForeColor = System.Drawing.Color.Black
        Me.TEXT_cash_val.HelpString = ""
        Me.TEXT_cash_val.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.numbers
        Me.TEXT_cash_val.IsValidated = True
        Me.TEXT_cash_val.LeaveColor = System.Drawing.Color.White
        Me.TEXT_cash_val.LeaveFocusColor = System.Drawing.Color.White
        Me.TEXT_cash_val.LeaveForeColor = System.Drawing.Color.Black
        Me.TEXT_cash_val.ListView = Nothing
        Me.TEXT_cash_val.Location = New System.Drawing.Point(266, 11)
        Me.TEXT_cash_val.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TEXT_cash_val.MandatoryField = False
        Me.TEXT_cash_val.Max = CType(1000000000000.0R, Double)
        Me.TEXT_cash_val.Min = CType(-1000000000000.0R, Double)
        Me.TEXT_cash_val.Name = "TEXT_cash_val"
        Me.TEXT_cash_val.OnEnterBackMoveFocus = False
        Me.TEXT_cash_val.OnLeftRightMoveFocus = False
        Me.TEXT_cash_val.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.four
        Me.TEXT_cash_val.RegularExpression = Nothing
        Me.TEXT_cash_val.RegularExpressionErrorMessage = Nothing
        Me.TEXT_cash_val.SearchColumnIndex = 0
        Me.TEXT_cash_val.ShowHelp = True
        Me.TEXT_cash_val.ShowMessage = True
        Me.TEXT_cash_val.Size = New System.Drawing.Size(76, 17)
        Me.TEXT_cash_val.TabIndex = 32
        Me.TEXT_cash_val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'label_cash_value
        '
        Me.label_cash_value.AutoSize = True
        Me.label_cash_value.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_cash_value.Location = New System.Drawing.Point(3, 119)
        Me.label_cash_value.Name = "label_cash_value"
        Me.label_cash_value.Size = New System.Drawing.Size(41, 13)
        Me.label_cash_value.TabIndex = 61
        Me.label_cash_value.Tag = "transaction_time"
        Me.label_cash_value.Text = "In/Out"
        '
        'label_Price_value
        '
        Me.label_Price_value.AutoSize = True
        Me.label_Price_value.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_Price_value.Location = New System.Drawing.Point(223, 14)
        Me.label_Price_value.Name = "label_Price_value"
        Me.label_Price_value.Size = New System.Drawing.Size(34, 13)
        Me.label_Price_value.TabIndex = 35
        Me.label_Price_value.Tag = "transaction_value"
        Me.label_Price_value.Text = "Value"
        '
        'label_no_of
        '
        Me.label_no_of.AutoSize = True
        Me.label_no_of.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_no_of.Location = New System.Drawing.Point(4, 15)
        Me.label_no_of.Name = "label_no_of"
        Me.label_no_of.Size = New System.Drawing.Size(21, 13)
        Me.label_no_of.TabIndex = 33
        Me.label_no_of.Tag = "transaction_reason"
        Me.label_no_of.Text = "Qty"
        '
        'label_transaction_datr
        '
        Me.label_transaction_datr.AutoSize = True
        Me.label_transaction_datr.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_transaction_datr.Location = New System.Drawing.Point(2, 18)
        Me.label_transaction_datr.Name = "label_transaction_datr"
        Me.label_transaction_datr.Size = New System.Drawing.Size(63, 13)
        Me.label_transaction_datr.TabIndex = 7
        Me.label_transaction_datr.Text = "Trdt Date"
        '
        'Combo_trnVal_crncy_cd
        '
        Me.Combo_trnVal_crncy_cd.BackColor = System.Drawing.Color.White
        CBalloonToolTip3.BackColor = CType(-2147483624, Long)
        CBalloonToolTip3.Centered = False
        CBalloonToolTip3.DelayTime = 100
        CBalloonToolTip3.ForeColor = CType(-2147483630, Long)
        CBalloonToolTip3.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip3.PopupOnDemand = False
        CBalloonToolTip3.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip3.TipFont = Nothing
        CBalloonToolTip3.TipText = Nothing
        CBalloonToolTip3.Title = Nothing
        CBalloonToolTip3.VisibleTime = 3500
        Me.Combo_trnVal_crncy_cd.BaloonToolTip = CBalloonToolTip3
        Me.Combo_trnVal_crncy_cd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_trnVal_crncy_cd.EnterColor = System.Drawing.Color.Lavender
        Me.Combo_trnVal_crncy_cd.EnterForeColor = System.Drawing.Color.Black
        Me.Combo_trnVal_crncy_cd.ForeColor = System.Drawing.Color.Black
        Me.Combo_trnVal_crncy_cd.FormattingEnabled = False
        Me.Combo_trnVal_crncy_cd.LeaveColor = System.Drawing.Color.White
        Me.Combo_trnVal_crncy_cd.LeaveForeColor = System.Drawing.Color.Black
        Me.Combo_trnVal_crncy_cd.Location = New System.Drawing.Point(632, 307)
        Me.Combo_trnVal_crncy_cd.Name = "Combo_trnVal_crncy_cd"
        Me.Combo_trnVal_crncy_cd.Size = New System.Drawing.Size(109, 21)
        Me.Combo_trnVal_crncy_cd.TabIndex = 40
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(530, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 41
        Me.Label2.Tag = "entity_id"
        Me.Label2.Text = "Entity Id"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 240)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 61
        Me.Label4.Tag = "transaction_status"
        Me.Label4.Text = "Status"
        '
        'lblHeading
        '
        Me.lblHeading.AutoSize = True
        Me.lblHeading.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.ForeColor = System.Drawing.Color.Green
        Me.lblHeading.Location = New System.Drawing.Point(360, 9)
        Me.lblHeading.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(135, 16)
        Me.lblHeading.TabIndex = 0
        Me.lblHeading.Text = "Transaction Details"
        Me.lblHeading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ValueGroup
        '
        Me.ValueGroup.Controls.Add(Me.TEXT_trdt_id)
        Me.ValueGroup.Controls.Add(Me.BookGroup)
        Me.ValueGroup.Controls.Add(Me.groupbxCshflw)
        Me.ValueGroup.Controls.Add(Me.comboBase)
        Me.ValueGroup.Controls.Add(Me.cboBase)
        Me.ValueGroup.Controls.Add(Me.label_rate)
        Me.ValueGroup.Controls.Add(Me.dtpRate)
        Me.ValueGroup.Controls.Add(Me.TEXT_trdt_exec_shr_prc)
        Me.ValueGroup.Controls.Add(Me.label_Price)
        Me.ValueGroup.Controls.Add(Me.Label39)
        Me.ValueGroup.Controls.Add(Me.Label40)
        Me.ValueGroup.Controls.Add(Me.WebCombo1)
        Me.ValueGroup.Controls.Add(Me.Label41)
        Me.ValueGroup.Location = New System.Drawing.Point(2, 36)
        Me.ValueGroup.Name = "ValueGroup"
        Me.ValueGroup.Size = New System.Drawing.Size(347, 539)
        Me.ValueGroup.TabIndex = 0
        Me.ValueGroup.TabStop = False
        Me.ValueGroup.Text = "Value"
        '
        'TEXT_trdt_id
        '
        Me.TEXT_trdt_id.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.[false]
        Me.TEXT_trdt_id.BackColor = System.Drawing.Color.LightGray
        Me.TEXT_trdt_id.Backcolor1 = System.Drawing.Color.LightGray
        Me.TEXT_trdt_id.ConnectToListView = False
        Me.TEXT_trdt_id.CustomInputTypeString = Nothing
        Me.TEXT_trdt_id.Enabled = False
        Me.TEXT_trdt_id.EnterColor = System.Drawing.Color.White
        Me.TEXT_trdt_id.EnterFocusColor = System.Drawing.Color.Lavender
        Me.TEXT_trdt_id.EnterForeColor = System.Drawing.Color.Black
        Me.TEXT_trdt_id.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEXT_trdt_id.ForeColor = System.Drawing.Color.Black
        Me.TEXT_trdt_id.HelpString = ""
        Me.TEXT_trdt_id.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.strings
        Me.TEXT_trdt_id.IsValidated = True
        Me.TEXT_trdt_id.LeaveColor = System.Drawing.Color.White
        Me.TEXT_trdt_id.LeaveFocusColor = System.Drawing.Color.White
        Me.TEXT_trdt_id.LeaveForeColor = System.Drawing.Color.Black
        Me.TEXT_trdt_id.ListView = Nothing
        Me.TEXT_trdt_id.Location = New System.Drawing.Point(77, 300)
        Me.TEXT_trdt_id.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TEXT_trdt_id.MandatoryField = False
        Me.TEXT_trdt_id.Max = CType(1000000000000.0R, Double)
        Me.TEXT_trdt_id.Min = CType(-1000000000000.0R, Double)
        Me.TEXT_trdt_id.Name = "TEXT_trdt_id"
        Me.TEXT_trdt_id.OnEnterBackMoveFocus = False
        Me.TEXT_trdt_id.OnLeftRightMoveFocus = False
        Me.TEXT_trdt_id.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.four
        Me.TEXT_trdt_id.ReadOnly = False
        Me.TEXT_trdt_id.RegularExpression = Nothing
        Me.TEXT_trdt_id.RegularExpressionErrorMessage = Nothing
        Me.TEXT_trdt_id.SearchColumnIndex = 0
        Me.TEXT_trdt_id.ShowHelp = True
        Me.TEXT_trdt_id.ShowMessage = True
        Me.TEXT_trdt_id.Size = New System.Drawing.Size(108, 17)
        Me.TEXT_trdt_id.TabIndex = 27
        Me.TEXT_trdt_id.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'BookGroup
        '
        Me.BookGroup.Controls.Add(Me.TEXT_trdt_bk_val)
        Me.BookGroup.Controls.Add(Me.DTP_trdt_md_dt)
        Me.BookGroup.Controls.Add(Me.TEXT_txtInfUSD)
        Me.BookGroup.Controls.Add(Me.TEXT_txtCrrPrcUSD)
        Me.BookGroup.Controls.Add(Me.Label18)
        Me.BookGroup.Controls.Add(Me.label_maturity_date)
        Me.BookGroup.Controls.Add(Me.label_Book_value)
        Me.BookGroup.Controls.Add(Me.label_csh_flg)
        Me.BookGroup.Location = New System.Drawing.Point(4, 320)
        Me.BookGroup.Name = "BookGroup"
        Me.BookGroup.Size = New System.Drawing.Size(339, 90)
        Me.BookGroup.TabIndex = 28
        Me.BookGroup.TabStop = False
        Me.BookGroup.Text = "Book Value"
        '
        'TEXT_trdt_bk_val
        '
        Me.TEXT_trdt_bk_val.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.[false]
        Me.TEXT_trdt_bk_val.BackColor = System.Drawing.Color.White
        Me.TEXT_trdt_bk_val.Backcolor1 = System.Drawing.Color.White
        Me.TEXT_trdt_bk_val.ConnectToListView = False
        Me.TEXT_trdt_bk_val.CustomInputTypeString = Nothing
        Me.TEXT_trdt_bk_val.Enabled = False
        Me.TEXT_trdt_bk_val.EnterColor = System.Drawing.Color.White
        Me.TEXT_trdt_bk_val.EnterFocusColor = System.Drawing.Color.Lavender
        Me.TEXT_trdt_bk_val.EnterForeColor = System.Drawing.Color.Black
        Me.TEXT_trdt_bk_val.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEXT_trdt_bk_val.ForeColor = System.Drawing.Color.Black
        Me.TEXT_trdt_bk_val.HelpString = ""
        Me.TEXT_trdt_bk_val.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.numbers
        Me.TEXT_trdt_bk_val.IsValidated = True
        Me.TEXT_trdt_bk_val.LeaveColor = System.Drawing.Color.White
        Me.TEXT_trdt_bk_val.LeaveFocusColor = System.Drawing.Color.White
        Me.TEXT_trdt_bk_val.LeaveForeColor = System.Drawing.Color.Black
        Me.TEXT_trdt_bk_val.ListView = Nothing
        Me.TEXT_trdt_bk_val.Location = New System.Drawing.Point(266, 28)
        Me.TEXT_trdt_bk_val.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TEXT_trdt_bk_val.MandatoryField = False
        Me.TEXT_trdt_bk_val.Max = CType(1000000000000.0R, Double)
        Me.TEXT_trdt_bk_val.Min = CType(-1000000000000.0R, Double)
        Me.TEXT_trdt_bk_val.Name = "TEXT_trdt_bk_val"
        Me.TEXT_trdt_bk_val.OnEnterBackMoveFocus = False
        Me.TEXT_trdt_bk_val.OnLeftRightMoveFocus = False
        Me.TEXT_trdt_bk_val.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.four
        Me.TEXT_trdt_bk_val.RegularExpression = Nothing
        Me.TEXT_trdt_bk_val.RegularExpressionErrorMessage = Nothing
        Me.TEXT_trdt_bk_val.SearchColumnIndex = 0
        Me.TEXT_trdt_bk_val.ShowHelp = True
        Me.TEXT_trdt_bk_val.ShowMessage = True
        Me.TEXT_trdt_bk_val.Size = New System.Drawing.Size(76, 17)
        Me.TEXT_trdt_bk_val.TabIndex = 34
        Me.TEXT_trdt_bk_val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DTP_trdt_md_dt
        '
        Me.DTP_trdt_md_dt.Checked = False
        Me.DTP_trdt_md_dt.CustomFormat = "dd MMMM yyyy"
        Me.DTP_trdt_md_dt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_trdt_md_dt.Location = New System.Drawing.Point(259, 46)
        Me.DTP_trdt_md_dt.Name = "DTP_trdt_md_dt"
        Me.DTP_trdt_md_dt.ShowCheckBox = True
        Me.DTP_trdt_md_dt.Size = New System.Drawing.Size(85, 20)
        Me.DTP_trdt_md_dt.TabIndex = 35
        '
        'TEXT_txtInfUSD
        '
        Me.TEXT_txtInfUSD.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.[false]
        Me.TEXT_txtInfUSD.BackColor = System.Drawing.Color.LightGray
        Me.TEXT_txtInfUSD.Backcolor1 = System.Drawing.Color.LightGray
        Me.TEXT_txtInfUSD.ConnectToListView = False
        Me.TEXT_txtInfUSD.CustomInputTypeString = Nothing
        Me.TEXT_txtInfUSD.Enabled = False
        Me.TEXT_txtInfUSD.EnterColor = System.Drawing.Color.White
        Me.TEXT_txtInfUSD.EnterFocusColor = System.Drawing.Color.Lavender
        Me.TEXT_txtInfUSD.EnterForeColor = System.Drawing.Color.Black
        Me.TEXT_txtInfUSD.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEXT_txtInfUSD.ForeColor = System.Drawing.Color.Black
        Me.TEXT_txtInfUSD.HelpString = ""
        Me.TEXT_txtInfUSD.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.strings
        Me.TEXT_txtInfUSD.IsValidated = True
        Me.TEXT_txtInfUSD.LeaveColor = System.Drawing.Color.White
        Me.TEXT_txtInfUSD.LeaveFocusColor = System.Drawing.Color.White
        Me.TEXT_txtInfUSD.LeaveForeColor = System.Drawing.Color.Black
        Me.TEXT_txtInfUSD.ListView = Nothing
        Me.TEXT_txtInfUSD.Location = New System.Drawing.Point(721, 147)
        Me.TEXT_txtInfUSD.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TEXT_txtInfUSD.MandatoryField = False
        Me.TEXT_txtInfUSD.Max = CType(1000000000000.0R, Double)
        Me.TEXT_txtInfUSD.Min = CType(-1000000000000.0R, Double)
        Me.TEXT_txtInfUSD.Name = "TEXT_txtInfUSD"
        Me.TEXT_txtInfUSD.OnEnterBackMoveFocus = False
        Me.TEXT_txtInfUSD.OnLeftRightMoveFocus = False
        Me.TEXT_txtInfUSD.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.four
        Me.TEXT_txtInfUSD.ReadOnly = False
        Me.TEXT_txtInfUSD.RegularExpression = Nothing
        Me.TEXT_txtInfUSD.RegularExpressionErrorMessage = Nothing
        Me.TEXT_txtInfUSD.SearchColumnIndex = 0
        Me.TEXT_txtInfUSD.ShowHelp = True
        Me.TEXT_txtInfUSD.ShowMessage = True
        Me.TEXT_txtInfUSD.Size = New System.Drawing.Size(240, 17)
        Me.TEXT_txtInfUSD.TabIndex = 43
        Me.TEXT_txtInfUSD.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'TEXT_txtCrrPrcUSD
        '
        Me.TEXT_txtCrrPrcUSD.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.[false]
        Me.TEXT_txtCrrPrcUSD.BackColor = System.Drawing.Color.LightGray
        Me.TEXT_txtCrrPrcUSD.Backcolor1 = System.Drawing.Color.LightGray
        Me.TEXT_txtCrrPrcUSD.ConnectToListView = False
        Me.TEXT_txtCrrPrcUSD.CustomInputTypeString = Nothing
        Me.TEXT_txtCrrPrcUSD.Enabled = False
        Me.TEXT_txtCrrPrcUSD.EnterColor = System.Drawing.Color.White
        Me.TEXT_txtCrrPrcUSD.EnterFocusColor = System.Drawing.Color.Lavender
        Me.TEXT_txtCrrPrcUSD.EnterForeColor = System.Drawing.Color.Black
        Me.TEXT_txtCrrPrcUSD.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEXT_txtCrrPrcUSD.ForeColor = System.Drawing.Color.Black
        Me.TEXT_txtCrrPrcUSD.HelpString = ""
        Me.TEXT_txtCrrPrcUSD.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.strings
        Me.TEXT_txtCrrPrcUSD.IsValidated = True
        Me.TEXT_txtCrrPrcUSD.LeaveColor = System.Drawing.Color.White
        Me.TEXT_txtCrrPrcUSD.LeaveFocusColor = System.Drawing.Color.White
        Me.TEXT_txtCrrPrcUSD.LeaveForeColor = System.Drawing.Color.Black
        Me.TEXT_txtCrrPrcUSD.ListView = Nothing
        Me.TEXT_txtCrrPrcUSD.Location = New System.Drawing.Point(725, 147)
        Me.TEXT_txtCrrPrcUSD.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TEXT_txtCrrPrcUSD.MandatoryField = False
        Me.TEXT_txtCrrPrcUSD.Max = CType(1000000000000.0R, Double)
        Me.TEXT_txtCrrPrcUSD.Min = CType(-1000000000000.0R, Double)
        Me.TEXT_txtCrrPrcUSD.Name = "TEXT_txtCrrPrcUSD"
        Me.TEXT_txtCrrPrcUSD.OnEnterBackMoveFocus = False
        Me.TEXT_txtCrrPrcUSD.OnLeftRightMoveFocus = False
        Me.TEXT_txtCrrPrcUSD.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.four
        Me.TEXT_txtCrrPrcUSD.ReadOnly = False
        Me.TEXT_txtCrrPrcUSD.RegularExpression = Nothing
        Me.TEXT_txtCrrPrcUSD.RegularExpressionErrorMessage = Nothing
        Me.TEXT_txtCrrPrcUSD.SearchColumnIndex = 0
        Me.TEXT_txtCrrPrcUSD.ShowHelp = True
        Me.TEXT_txtCrrPrcUSD.ShowMessage = True
        Me.TEXT_txtCrrPrcUSD.Size = New System.Drawing.Size(232, 17)
        Me.TEXT_txtCrrPrcUSD.TabIndex = 43
        Me.TEXT_txtCrrPrcUSD.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(4, 49)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(90, 13)
        Me.Label18.TabIndex = 36
        Me.Label18.Tag = "transaction_time"
        Me.Label18.Text = "Transaction Value"
        '
        'label_maturity_date
        '
        Me.label_maturity_date.AutoSize = True
        Me.label_maturity_date.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_maturity_date.Location = New System.Drawing.Point(223, 48)
        Me.label_maturity_date.Name = "label_maturity_date"
        Me.label_maturity_date.Size = New System.Drawing.Size(32, 13)
        Me.label_maturity_date.TabIndex = 35
        Me.label_maturity_date.Tag = "maturity_date"
        Me.label_maturity_date.Text = "Days"
        '
        'label_Book_value
        '
        Me.label_Book_value.AutoSize = True
        Me.label_Book_value.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_Book_value.Location = New System.Drawing.Point(223, 30)
        Me.label_Book_value.Name = "label_Book_value"
        Me.label_Book_value.Size = New System.Drawing.Size(38, 13)
        Me.label_Book_value.TabIndex = 35
        Me.label_Book_value.Tag = "transaction_time"
        Me.label_Book_value.Text = "Value2"
        '
        'label_csh_flg
        '
        Me.label_csh_flg.AutoSize = True
        Me.label_csh_flg.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_csh_flg.Location = New System.Drawing.Point(3, 120)
        Me.label_csh_flg.Name = "label_csh_flg"
        Me.label_csh_flg.Size = New System.Drawing.Size(0, 13)
        Me.label_csh_flg.TabIndex = 61
        Me.label_csh_flg.Tag = "transaction_time"
        Me.label_csh_flg.Text = "Cash Flow"
        '
        'groupbxCshflw
        '
        Me.groupbxCshflw.Controls.Add(Me.rdbtnTPLT)
        Me.groupbxCshflw.Controls.Add(Me.rdbtnToday)
        Me.groupbxCshflw.Enabled = False
        Me.groupbxCshflw.Location = New System.Drawing.Point(4, 134)
        Me.groupbxCshflw.Margin = New System.Windows.Forms.Padding(3)
        Me.groupbxCshflw.Name = "groupbxCshflw"
        Me.groupbxCshflw.Padding = New System.Windows.Forms.Padding(3)
        Me.groupbxCshflw.Size = New System.Drawing.Size(339, 58)
        Me.groupbxCshflw.TabIndex = 0
        Me.groupbxCshflw.TabStop = False
        '
        'rdbtnTPLT
        '
        Me.rdbtnTPLT.AutoSize = True
        Me.rdbtnTPLT.Checked = True
        Me.rdbtnTPLT.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbtnTPLT.Location = New System.Drawing.Point(78, 36)
        Me.rdbtnTPLT.Name = "rdbtnTPLT"
        Me.rdbtnTPLT.Size = New System.Drawing.Size(190, 17)
        Me.rdbtnTPLT.TabIndex = 2
        Me.rdbtnTPLT.TabStop = True
        Me.rdbtnTPLT.Tag = ""
        Me.rdbtnTPLT.Text = "Trade Period Last Traded Date"
        Me.rdbtnTPLT.UseVisualStyleBackColor = True
        '
        'rdbtnToday
        '
        Me.rdbtnToday.AutoSize = True
        Me.rdbtnToday.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbtnToday.Location = New System.Drawing.Point(78, 13)
        Me.rdbtnToday.Name = "rdbtnToday"
        Me.rdbtnToday.Size = New System.Drawing.Size(51, 17)
        Me.rdbtnToday.TabIndex = 2
        Me.rdbtnToday.Tag = ""
        Me.rdbtnToday.Text = "Today"
        Me.rdbtnToday.UseVisualStyleBackColor = True
        '
        'comboBase
        '
        Me.comboBase.AutoSize = True
        Me.comboBase.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboBase.Location = New System.Drawing.Point(3, 16)
        Me.comboBase.Name = "comboBase"
        Me.comboBase.Size = New System.Drawing.Size(57, 13)
        Me.comboBase.TabIndex = 1
        Me.comboBase.Tag = "Data Base"
        Me.comboBase.Text = "Data Base"
        '
        'cboBase
        '
        Me.cboBase.BackColor = System.Drawing.Color.White
        CBalloonToolTip4.BackColor = CType(-2147483624, Long)
        CBalloonToolTip4.Centered = False
        CBalloonToolTip4.DelayTime = 100
        CBalloonToolTip4.ForeColor = CType(-2147483630, Long)
        CBalloonToolTip4.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip4.PopupOnDemand = False
        CBalloonToolTip4.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip4.TipFont = Nothing
        CBalloonToolTip4.TipText = Nothing
        CBalloonToolTip4.Title = Nothing
        CBalloonToolTip4.VisibleTime = 3500
        Me.cboBase.BaloonToolTip = CBalloonToolTip4
        Me.cboBase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBase.EnterColor = System.Drawing.Color.Lavender
        Me.cboBase.EnterForeColor = System.Drawing.Color.Black
        Me.cboBase.ForeColor = System.Drawing.Color.Black
        Me.cboBase.FormattingEnabled = False
        Me.cboBase.LeaveColor = System.Drawing.Color.White
        Me.cboBase.LeaveForeColor = System.Drawing.Color.Black
        Me.cboBase.Location = New System.Drawing.Point(77, 13)
        Me.cboBase.Name = "cboBase"
        Me.cboBase.Size = New System.Drawing.Size(108, 21)
        Me.cboBase.TabIndex = 0
        '
        'label_rate
        '
        Me.label_rate.AutoSize = True
        Me.label_rate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_rate.Location = New System.Drawing.Point(4, 102)
        Me.label_rate.Name = "label_rate"
        Me.label_rate.Size = New System.Drawing.Size(32, 13)
        Me.label_rate.TabIndex = 0
        Me.label_rate.Tag = "transaction_time"
        Me.label_rate.Text = "Rate"
        '
        'dtpRate
        '
        Me.dtpRate.Checked = False
        Me.dtpRate.CustomFormat = "dd MMMM yyyy"
        Me.dtpRate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRate.Location = New System.Drawing.Point(77, 100)
        Me.dtpRate.Name = "dtpRate"
        Me.dtpRate.ShowCheckBox = True
        Me.dtpRate.Size = New System.Drawing.Size(108, 20)
        Me.dtpRate.TabIndex = 30
        '
        'TEXT_trdt_exec_shr_prc
        '
        Me.TEXT_trdt_exec_shr_prc.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.[false]
        Me.TEXT_trdt_exec_shr_prc.BackColor = System.Drawing.Color.LightGray
        Me.TEXT_trdt_exec_shr_prc.Backcolor1 = System.Drawing.Color.LightGray
        Me.TEXT_trdt_exec_shr_prc.ConnectToListView = False
        Me.TEXT_trdt_exec_shr_prc.CustomInputTypeString = Nothing
        Me.TEXT_trdt_exec_shr_prc.Enabled = False
        Me.TEXT_trdt_exec_shr_prc.EnterColor = System.Drawing.Color.White
        Me.TEXT_trdt_exec_shr_prc.EnterFocusColor = System.Drawing.Color.Lavender
        Me.TEXT_trdt_exec_shr_prc.EnterForeColor = System.Drawing.Color.Black
        Me.TEXT_trdt_exec_shr_prc.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEXT_trdt_exec_shr_prc.ForeColor = System.Drawing.Color.Black
        Me.TEXT_trdt_exec_shr_prc.HelpString = ""
        Me.TEXT_trdt_exec_shr_prc.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.numbers
        Me.TEXT_trdt_exec_shr_prc.IsValidated = True
        Me.TEXT_trdt_exec_shr_prc.LeaveColor = System.Drawing.Color.White
        Me.TEXT_trdt_exec_shr_prc.LeaveFocusColor = System.Drawing.Color.White
        Me.TEXT_trdt_exec_shr_prc.LeaveForeColor = System.Drawing.Color.Black
        Me.TEXT_trdt_exec_shr_prc.ListView = Nothing
        Me.TEXT_trdt_exec_shr_prc.Location = New System.Drawing.Point(77, 11)
        Me.TEXT_trdt_exec_shr_prc.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TEXT_trdt_exec_shr_prc.MandatoryField = True
        Me.TEXT_trdt_exec_shr_prc.Max = CType(1000000000000.0R, Double)
        Me.TEXT_trdt_exec_shr_prc.Min = CType(-1000000000000.0R, Double)
        Me.TEXT_trdt_exec_shr_prc.Name = "TEXT_trdt_exec_shr_prc"
        Me.TEXT_trdt_exec_shr_prc.OnEnterBackMoveFocus = False
        Me.TEXT_trdt_exec_shr_prc.OnLeftRightMoveFocus = False
        Me.TEXT_trdt_exec_shr_prc.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.four
        Me.TEXT_trdt_exec_shr_prc.ReadOnly = False
        Me.TEXT_trdt_exec_shr_prc.RegularExpression = Nothing
        Me.TEXT_trdt_exec_shr_prc.RegularExpressionErrorMessage = Nothing
        Me.TEXT_trdt_exec_shr_prc.SearchColumnIndex = 0
        Me.TEXT_trdt_exec_shr_prc.ShowHelp = True
        Me.TEXT_trdt_exec_shr_prc.ShowMessage = True
        Me.TEXT_trdt_exec_shr_prc.Size = New System.Drawing.Size(108, 17)
        Me.TEXT_trdt_exec_shr_prc.TabIndex = 26
        Me.TEXT_trdt_exec_shr_prc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'label_Price
        '
        Me.label_Price.AutoSize = True
        Me.label_Price.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_Price.Location = New System.Drawing.Point(3, 11)
        Me.label_Price.Name = "label_Price"
        Me.label_Price.Size = New System.Drawing.Size(26, 13)
        Me.label_Price.TabIndex = 0
        Me.label_Price.Tag = "transaction_value"
        Me.label_Price.Text = "Price"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(339, 224)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(47, 13)
        Me.Label39.TabIndex = 41
        Me.Label39.Tag = "transaction_reason"
        Me.Label39.Text = "Entity Id"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(328, 235)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(64, 13)
        Me.Label40.TabIndex = 41
        Me.Label40.Text = "Non-Monitary"
        '
        'WebCombo1
        '
        Me.WebCombo1.BackColor = System.Drawing.Color.White
        CBalloonToolTip5.BackColor = CType(-2147483624, Long)
        CBalloonToolTip5.Centered = False
        CBalloonToolTip5.DelayTime = 100
        CBalloonToolTip5.ForeColor = CType(-2147483630, Long)
        CBalloonToolTip5.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip5.PopupOnDemand = False
        CBalloonToolTip5.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip5.TipFont = Nothing
        CBalloonToolTip5.TipText = Nothing
        CBalloonToolTip5.Title = Nothing
        CBalloonToolTip5.VisibleTime = 3500
        Me.WebCombo1.BaloonToolTip = CBalloonToolTip5
        Me.WebCombo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.WebCombo1.EnterColor = System.Drawing.Color.Lavender
        Me.WebCombo1.EnterForeColor = System.Drawing.Color.Black
        Me.WebCombo1.ForeColor = System.Drawing.Color.Black
        Me.WebCombo1.FormattingEnabled = False
        Me.WebCombo1.LeaveColor = System.Drawing.Color.White
        Me.WebCombo1.LeaveForeColor = System.Drawing.Color.Black
        Me.WebCombo1.Location = New System.Drawing.Point(427, 237)
        Me.WebCombo1.Name = "WebCombo1"
        Me.WebCombo1.Size = New System.Drawing.Size(220, 21)
        Me.WebCombo1.TabIndex = 40
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(4, 420)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(33, 13)
        Me.Label41.TabIndex = 41
        Me.Label41.Tag = "entity_id"
        Me.Label41.Text = "Entity"
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.Transparent
        Me.btnSave.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.btnSave.Image = My.Resources.save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(392, 521)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 24)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.btnClose.Image = My.Resources.close
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(498, 521)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(104, 24)
        Me.btnClose.TabIndex = 13
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnRprt1
        '
        Me.btnRprt1.BackColor = System.Drawing.Color.Transparent
        Me.btnRprt1.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.btnRprt1.Image = My.Resources.Report
        Me.btnRprt1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRprt1.Location = New System.Drawing.Point(4, 521)
        Me.btnRprt1.Name = "btnRprt1"
        Me.btnRprt1.Size = New System.Drawing.Size(156, 24)
        Me.btnRprt1.TabIndex = 17
        Me.btnRprt1.Text = "Transaction Details"
        Me.btnRprt1.UseVisualStyleBackColor = False
        '
        'btnRprt2
        '
        Me.btnRprt2.BackColor = System.Drawing.Color.Transparent
        Me.btnRprt2.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.btnRprt2.Image = My.Resources.Report
        Me.btnRprt2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRprt2.Location = New System.Drawing.Point(176, 521)
        Me.btnRprt2.Name = "btnRprt2"
        Me.btnRprt2.Size = New System.Drawing.Size(102, 24)
        Me.btnRprt2.TabIndex = 18
        Me.btnRprt2.Text = "Reasons"
        Me.btnRprt2.UseVisualStyleBackColor = False
        '
        'Frm_Transdetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 580)
        Me.Controls.Add(Me.btnRprt2)
        Me.Controls.Add(Me.btnRprt1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.ValueGroup)
        Me.Controls.Add(Me.lblHeading)
        Me.Controls.Add(Me.ger)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Transdetails"
        Me.Text = "Transaction Details"
        Me.ger.ResumeLayout(False)
        Me.ger.PerformLayout()
        Me.ValueGroup.ResumeLayout(False)
        Me.ValueGroup.PerformLayout()
        Me.BookGroup.ResumeLayout(False)
        Me.BookGroup.PerformLayout()
        Me.groupbxCshflw.ResumeLayout(False)
        Me.groupbxCshflw.PerformLayout()
        Me.bgwRefresh = New System.ComponentModel.BackgroundWorker()
        Me.cb_dispitem = New WebControl.WebCombo()
        Me.Controls.Add(Me.cb_dispitem)
        Me.cb_disprow = New WebControl.WebCombo()
        Me.Controls.Add(Me.cb_disprow)
        Me.cb_dispval = New WebControl.WebCombo()
        Me.Controls.Add(Me.cb_dispval)
        Me.cb_dispgroup = New WebControl.WebCombo()
        Me.Controls.Add(Me.cb_dispgroup)
        Me.cb_disprefno = New WebControl.WebCombo()
        Me.Controls.Add(Me.cb_disprefno)
        Me.rd_value = New WebControl.WebTextBox()
        Me.Controls.Add(Me.rd_value)
        Me.rd_enddate = New WebControl.WebTextBox()
        Me.Controls.Add(Me.rd_enddate)
        Me.cb_nullds = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.cb_nullds)
        Me.im_upd = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.im_upd)
        Me.btnSaveContinue = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnSaveContinue)
        Me.txtshareHeldbyFrm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtshareHeldbyFrm)
        Me.cmdClose = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmdClose)
        Me.TxtnameofTran = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtnameofTran)
        Me.chkholdings = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkholdings)
        Me.btnhistory = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnhistory)
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnDelete)
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox22)
        Me.txt_contactno = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_contactno)
        Me.txt_mobileno = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_mobileno)
        Me.lbl_mobileno = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_mobileno)
        Me.lbl_phoneno = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_phoneno)
        Me.lbl_countryphone = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_countryphone)
        Me.lbl_cntrymobile = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_cntrymobile)
        Me.Cmb_sts = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_sts)
        Me.lbl_chkmailadd = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_chkmailadd)
        Me.lbl_chkrinpopt = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_chkrinpopt)
        Me.lbl_chklgbenef = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_chklgbenef)
        Me.Cmb_tslglf = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_tslglf)
        Me.txt_tel = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_tel)
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label43)
        Me.lbl_phone = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_phone)
        Me.DateTimePicker5 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker5)
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox23)
        Me.DateTimePicker7 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker7)
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox24)
        Me.txt_remarks = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_remarks)
        Me.dtp15 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp15)
        Me.txt_rinpopt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_rinpopt)
        Me.txt_chklgl = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_chklgl)
        Me.lbl_fax = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_fax)
        Me.LblAddressType = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblAddressType)
        Me.lbl_pername3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_pername3)
        Me.Txt_gname1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_gname1)
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label53)
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label60)
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label61)
        Me.Cmb_countryofres = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_countryofres)
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label62)
        Me.Cmb_sharecls = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_sharecls)
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label63)
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label64)
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox33)
        Me.Rdbbeneficiary = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.Rdbbeneficiary)
        Me.RadioButton4 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.RadioButton4)
        Me.Cmdsave1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Cmdsave1)
        Me.Cmdprint7 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Cmdprint7)
        Me.Cmb_countryphone = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_countryphone)
        Me.BgvWorker = New System.ComponentModel.BackgroundWorker()
        Me.txt_fname2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_fname2)
        Me.TextBox16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox16)
        Me.Txt_Fname1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Fname1)
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label65)
        Me.DateTimePicker8 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker8)
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label66)
        Me.Txt_gender = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_gender)
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label67)
        Me.DateTimePicker9 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker9)
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label68)
        Me.txt_Promotername = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Promotername)
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label69)
        Me.SaveFile = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.SaveFile)
        Me.PrintFile = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.PrintFile)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.txt_Shheld = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Shheld)
        Me.txt_Sharete = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Sharete)
        Me.lbl_Namehol = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Namehol)
        Me.lbl_modesh = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_modesh)
        Me.lbl_dateTrns = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_dateTrns)
        Me.lbl_CtShare = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_CtShare)
        Me.cmb_CategoryOfShare = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_CategoryOfShare)
        Me.lbl_NoShare = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NoShare)
        Me.lbl_Shreheld = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Shreheld)
        Me.Cmb_CtNm = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_CtNm)
        Me.Txt_disto = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_disto)
        Me.lbl_disNoto = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_disNoto)
        Me.lbl_disNofrom = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_disNofrom)
        Me.dtp_trnsDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_trnsDate)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox3)
        Me.dt_transfree = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dt_transfree)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox4)
        Me.txt_share = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_share)
        Me.dt_change = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dt_change)
        Me.txt_certif = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_certif)
        Me.txt_trnsMode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_trnsMode)
        Me.lbl_mode = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_mode)
        Me.lbl_dtchange = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_dtchange)
        Me.lbl_certficateNo = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_certficateNo)
        Me.lbl_ShareTrans = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareTrans)
        Me.txt_shareparchage = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_shareparchage)
        Me.lbl_modeshare = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_modeshare)
        Me.lbl_datetrsfree = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_datetrsfree)
        Me.lbl_trnsctshar = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_trnsctshar)
        Me.cmd_trnsctshar = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmd_trnsctshar)
        Me.lbl_shreparch = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_shreparch)
        Me.cmb_Nmaeholder = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Nmaeholder)
        Me.lbl_Nameholder = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Nameholder)
        Me.lbl_member = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_member)
        Me.GpBox_Applicant_NewOrExisting = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GpBox_Applicant_NewOrExisting)
        Me.rdb_ApplicantExisting = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ApplicantExisting)
        Me.rdb_ApplicantNew = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ApplicantNew)
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.cmd_disNo = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmd_disNo)
        Me.bkw_loaddata = New System.ComponentModel.BackgroundWorker()
        Me.Txt_Mode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Mode)
        Me.Txt_trnsfreemode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_trnsfreemode)
        Me.Txt_transfer = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_transfer)
        Me.lbltransfer = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbltransfer)
        Me.dtt_regiss = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtt_regiss)
        Me.lbl_registration = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_registration)
        Me.Txt_consi = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_consi)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.dt_commet = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dt_commet)
        Me.lbl_commmet = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_commmet)
        Me.Txt_Amt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Amt)
        Me.lbl_amt = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_amt)
        Me.btn_trans = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_trans)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button1)
        Me.rd_startdate = New WebControl.WebTextBox()
        Me.Controls.Add(Me.rd_startdate)
        Me.rd_periodend = New WebControl.WebTextBox()
        Me.Controls.Add(Me.rd_periodend)
        Me.rd_amount = New WebControl.WebTextBox()
        Me.Controls.Add(Me.rd_amount)
        Me.rd_status = New WebControl.WebTextBox()
        Me.Controls.Add(Me.rd_status)
        Me.rv_value = New WebControl.WebTextBox()
        Me.Controls.Add(Me.rv_value)
        Me.rv_enddate = New WebControl.WebTextBox()
        Me.Controls.Add(Me.rv_enddate)
        Me.cb_nullde = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.cb_nullde)
        Me.txttransfrmde = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txttransfrmde)
        Me.dtptransfmdate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtptransfmdate)
        Me.txttransfrprchanageNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txttransfrprchanageNo)
        Me.txttransfrcertifiateNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txttransfrcertifiateNo)
        Me.txtNoShareholderChage = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNoShareholderChage)
        Me.dtpdatechange = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpdatechange)
        Me.txtmodeshareHelheldbyTranto = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtmodeshareHelheldbyTranto)
        Me.cmbDistnoTrans = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbDistnoTrans)
        Me.cmbAppNo = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbAppNo)
        Me.dtptransDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtptransDate)
        Me.txttransMode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txttransMode)
        Me.cmbDistmentoTransform = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbDistmentoTransform)
        Me.txtNOsharetransfrm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNOsharetransfrm)
        Me.txtfacevalueFr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtfacevalueFr)
        Me.txtfacevalueTo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtfacevalueTo)
        Me.DtpDeclentFRom = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DtpDeclentFRom)
        Me.dtpdistclFrom = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpdistclFrom)
        Me.txtDiffentnofrm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDiffentnofrm)
        Me.txttfrvalueheldTrm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txttfrvalueheldTrm)
        Me.rbtn_s = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rbtn_s)
        Me.rbtn_j = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rbtn_j)
        Me.cmbtransfreecate = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbtransfreecate)
        Me.cmbtransfreename = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbtransfreename)
        Me.cmbTrans = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbTrans)
        Me.TxtTranName1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtTranName1)
        Me.TxtTranName2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtTranName2)
        Me.TxtTranName3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtTranName3)
        '
        'The transfer's entry: transferor's folio, date of transfer, number of shares, transferee, distinctive number to
        '
        Me.lblAppNo = New System.Windows.Forms.Label()
        Me.lblAppNo.Location = New System.Drawing.Point(440, 340)
        Me.lblAppNo.Size = New System.Drawing.Size(150, 21)
        Me.lblAppNo.Text = "Transferor (folio)"
        Me.Controls.Add(Me.lblAppNo)
        Me.cmbAppNo.Location = New System.Drawing.Point(580, 340)
        Me.cmbAppNo.Size = New System.Drawing.Size(200, 21)
        Me.cmbAppNo.TabIndex = 101
        Me.lbltransDate = New System.Windows.Forms.Label()
        Me.lbltransDate.Location = New System.Drawing.Point(440, 370)
        Me.lbltransDate.Size = New System.Drawing.Size(150, 21)
        Me.lbltransDate.Text = "Date of transfer"
        Me.Controls.Add(Me.lbltransDate)
        Me.dtptransDate.Location = New System.Drawing.Point(580, 370)
        Me.dtptransDate.Size = New System.Drawing.Size(200, 20)
        Me.dtptransDate.TabIndex = 102
        Me.lblNOsharetransfrm = New System.Windows.Forms.Label()
        Me.lblNOsharetransfrm.Location = New System.Drawing.Point(440, 400)
        Me.lblNOsharetransfrm.Size = New System.Drawing.Size(150, 21)
        Me.lblNOsharetransfrm.Text = "No. of shares transferred"
        Me.Controls.Add(Me.lblNOsharetransfrm)
        Me.txtNOsharetransfrm.Location = New System.Drawing.Point(580, 400)
        Me.txtNOsharetransfrm.Size = New System.Drawing.Size(200, 20)
        Me.txtNOsharetransfrm.TabIndex = 103
        Me.lbltransfreename = New System.Windows.Forms.Label()
        Me.lbltransfreename.Location = New System.Drawing.Point(440, 430)
        Me.lbltransfreename.Size = New System.Drawing.Size(150, 21)
        Me.lbltransfreename.Text = "Transferee"
        Me.Controls.Add(Me.lbltransfreename)
        Me.cmbtransfreename.Location = New System.Drawing.Point(580, 430)
        Me.cmbtransfreename.Size = New System.Drawing.Size(200, 21)
        Me.cmbtransfreename.TabIndex = 104
        Me.lblDiffentnofrm = New System.Windows.Forms.Label()
        Me.lblDiffentnofrm.Location = New System.Drawing.Point(440, 460)
        Me.lblDiffentnofrm.Size = New System.Drawing.Size(150, 21)
        Me.lblDiffentnofrm.Text = "Distinctive no. to"
        Me.Controls.Add(Me.lblDiffentnofrm)
        Me.txtDiffentnofrm.Location = New System.Drawing.Point(580, 460)
        Me.txtDiffentnofrm.Size = New System.Drawing.Size(200, 20)
        Me.txtDiffentnofrm.TabIndex = 105
        'the share class, mode of transfer and distinctive number from; the buttons below them
        Me.Controls.Add(New System.Windows.Forms.Label With {.Location = New System.Drawing.Point(440, 490), .Size = New System.Drawing.Size(150, 21), .Text = "Share class"})
        Me.cmbDistnoTrans.Location = New System.Drawing.Point(580, 490)
        Me.cmbDistnoTrans.Size = New System.Drawing.Size(200, 21)
        Me.Controls.Add(New System.Windows.Forms.Label With {.Location = New System.Drawing.Point(440, 520), .Size = New System.Drawing.Size(150, 21), .Text = "Mode of transfer"})
        Me.txttransMode.Location = New System.Drawing.Point(580, 520)
        Me.txttransMode.Size = New System.Drawing.Size(200, 20)
        Me.Controls.Add(New System.Windows.Forms.Label With {.Location = New System.Drawing.Point(440, 550), .Size = New System.Drawing.Size(150, 21), .Text = "Distinctive no. from"})
        Me.cmbDistmentoTransform.Location = New System.Drawing.Point(580, 550)
        Me.cmbDistmentoTransform.Size = New System.Drawing.Size(200, 21)
        Me.btnSave.Top = 590 : Me.btnClose.Top = 590 : Me.ClientSize = New System.Drawing.Size(900, 620)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents bgwRefresh As System.ComponentModel.BackgroundWorker
    Friend WithEvents cb_dispitem As WebControl.WebCombo
    Friend WithEvents cb_disprow As WebControl.WebCombo
    Friend WithEvents cb_dispval As WebControl.WebCombo
    Friend WithEvents cb_dispgroup As WebControl.WebCombo
    Friend WithEvents cb_disprefno As WebControl.WebCombo
    Friend WithEvents rd_value As WebControl.WebTextBox
    Friend WithEvents rd_enddate As WebControl.WebTextBox
    Friend WithEvents cb_nullds As System.Windows.Forms.DateTimePicker
    Friend WithEvents im_upd As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnSaveContinue As System.Windows.Forms.Button
    Friend WithEvents txtshareHeldbyFrm As WebControl.WebTextBox
    Friend WithEvents cmdClose As WebControl.WebCombo
    Friend WithEvents TxtnameofTran As WebControl.WebTextBox
    Friend WithEvents chkholdings As System.Windows.Forms.CheckBox
    Friend WithEvents btnhistory As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Combo_trnVal_crncy_cd As WebControl.WebCombo
    Friend WithEvents ger As System.Windows.Forms.GroupBox
    Friend WithEvents TEXT_trdt_exec_shr_prc As WebControl.WebTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents label_Price As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents WebCombo1 As WebControl.WebCombo
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents TEXT_trdt_const_fio_ser_nb As WebControl.WebTextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnRprt1 As System.Windows.Forms.Button
    Friend WithEvents btnRprt2 As System.Windows.Forms.Button
    Friend WithEvents ValueGroup As System.Windows.Forms.GroupBox
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents BookGroup As System.Windows.Forms.GroupBox
    Friend WithEvents groupbxCshflw As System.Windows.Forms.GroupBox
    Friend WithEvents label_const_num As System.Windows.Forms.Label
    Friend WithEvents DTP_VALU_TRDT_VALU_DT As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TEXT_VAL_UNIT As WebControl.WebTextBox
    Friend WithEvents label_const_date As System.Windows.Forms.Label
    Friend WithEvents DTP_expi_dt As System.Windows.Forms.DateTimePicker
    Friend WithEvents label_const_office As System.Windows.Forms.Label
    Friend WithEvents TEXT_trdt_const_fio_ser_txt As WebControl.WebTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TEXT_txtOrg As WebControl.WebTextBox
    Friend WithEvents Combo_trnTyp_base_ctgy_typ_cd As WebControl.WebCombo
    Friend WithEvents DTP_trdt_move_instr_dt As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDsc As WebControl.WebTextBox
    Friend WithEvents labelTrnSubType As System.Windows.Forms.Label
    Friend WithEvents cmbTrnSubType As WebControl.WebCombo
    Friend WithEvents TEXT_trdt_sgn_incm_tx_flg As WebControl.WebTextBox
    Friend WithEvents TEXT_cash_val As WebControl.WebTextBox
    Friend WithEvents label_cash_value As System.Windows.Forms.Label
    Friend WithEvents label_Price_value As System.Windows.Forms.Label
    Friend WithEvents label_no_of As System.Windows.Forms.Label
    Friend WithEvents label_transaction_datr As System.Windows.Forms.Label
    Friend WithEvents TEXT_trdt_id As WebControl.WebTextBox
    Friend WithEvents TEXT_trdt_bk_val As WebControl.WebTextBox
    Friend WithEvents DTP_trdt_md_dt As System.Windows.Forms.DateTimePicker
    Friend WithEvents TEXT_txtInfUSD As WebControl.WebTextBox
    Friend WithEvents TEXT_txtCrrPrcUSD As WebControl.WebTextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents label_maturity_date As System.Windows.Forms.Label
    Friend WithEvents label_Book_value As System.Windows.Forms.Label
    Friend WithEvents label_csh_flg As System.Windows.Forms.Label
    Friend WithEvents rdbtnTPLT As WebControl.WebRadioButton
    Friend WithEvents rdbtnToday As WebControl.WebRadioButton
    Friend WithEvents comboBase As System.Windows.Forms.Label
    Friend WithEvents cboBase As WebControl.WebCombo
    Friend WithEvents label_rate As System.Windows.Forms.Label
    Friend WithEvents dtpRate As System.Windows.Forms.DateTimePicker
    Friend WithEvents rd_startdate As WebControl.WebTextBox
    Friend WithEvents rd_periodend As WebControl.WebTextBox
    Friend WithEvents rd_amount As WebControl.WebTextBox
    Friend WithEvents rd_status As WebControl.WebTextBox
    Friend WithEvents rv_value As WebControl.WebTextBox
    Friend WithEvents rv_enddate As WebControl.WebTextBox
    Friend WithEvents cb_nullde As System.Windows.Forms.DateTimePicker
    Friend WithEvents txttransfrmde As WebControl.WebTextBox
    Friend WithEvents dtptransfmdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txttransfrprchanageNo As WebControl.WebTextBox
    Friend WithEvents txttransfrcertifiateNo As WebControl.WebTextBox
    Friend WithEvents txtNoShareholderChage As WebControl.WebTextBox
    Friend WithEvents dtpdatechange As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtmodeshareHelheldbyTranto As WebControl.WebTextBox
    Friend WithEvents cmbDistnoTrans As WebControl.WebCombo
    Friend WithEvents cmbAppNo As WebControl.WebCombo
    Friend WithEvents dtptransDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txttransMode As WebControl.WebTextBox
    Friend WithEvents cmbDistmentoTransform As WebControl.WebCombo
    Friend WithEvents txtNOsharetransfrm As WebControl.WebTextBox
    Friend WithEvents txtfacevalueFr As WebControl.WebTextBox
    Friend WithEvents txtfacevalueTo As WebControl.WebTextBox
    Friend WithEvents DtpDeclentFRom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpdistclFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDiffentnofrm As WebControl.WebTextBox
    Friend WithEvents txttfrvalueheldTrm As WebControl.WebTextBox
    Friend WithEvents rbtn_s As WebControl.WebCheckBox
    Friend WithEvents rbtn_j As WebControl.WebCheckBox
    Friend WithEvents cmbtransfreecate As WebControl.WebCombo
    Friend WithEvents cmbtransfreename As WebControl.WebCombo
    Friend WithEvents lblAppNo As System.Windows.Forms.Label
    Friend WithEvents lbltransDate As System.Windows.Forms.Label
    Friend WithEvents lblNOsharetransfrm As System.Windows.Forms.Label
    Friend WithEvents lbltransfreename As System.Windows.Forms.Label
    Friend WithEvents lblDiffentnofrm As System.Windows.Forms.Label

    Friend WithEvents cmbTrans As WebControl.WebCombo
    Friend WithEvents TxtTranName1 As WebControl.WebTextBox
    Friend WithEvents TxtTranName2 As WebControl.WebTextBox
    Friend WithEvents TxtTranName3 As WebControl.WebTextBox
End Class
