Partial Class FormADT_1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormADT_1))
        Me.pnlMain = New UIComponents.GradientPanel()
        Me.tabTransactionView = New System.Windows.Forms.TabPage()
        Me.rdoLong5 = New System.Windows.Forms.RadioButton()
        Me.rdoShort5 = New System.Windows.Forms.RadioButton()
        Me.rdoLong4 = New System.Windows.Forms.RadioButton()
        Me.rdoShort4 = New System.Windows.Forms.RadioButton()
        Me.rdoLong3 = New System.Windows.Forms.RadioButton()
        Me.rdoShort3 = New System.Windows.Forms.RadioButton()
        Me.rdoLong2 = New System.Windows.Forms.RadioButton()
        Me.rdoShort2 = New System.Windows.Forms.RadioButton()
        Me.dgvCustomers = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.colSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colAccNum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New WebControlCS.GroupDataGridView.CalendarColumn()
        Me.CalendarColumn2 = New WebControlCS.GroupDataGridView.CalendarColumn()
        Me.colDesignatedFIs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colHoldingType = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colClientDetails = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colClientReferenceNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTransactionStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rdoLong1 = New System.Windows.Forms.RadioButton()
        Me.rdoShort1 = New System.Windows.Forms.RadioButton()
        Me.cmsGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuRemoveCustomer = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.grpTransaction = New System.Windows.Forms.GroupBox()
        Me.grpOption5 = New System.Windows.Forms.GroupBox()
        Me.grpOption4 = New System.Windows.Forms.GroupBox()
        Me.grpOption3 = New System.Windows.Forms.GroupBox()
        Me.grpOption2 = New System.Windows.Forms.GroupBox()
        Me.grpOption1 = New System.Windows.Forms.GroupBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnPrint2 = New System.Windows.Forms.Button()
        Me.btnReport = New System.Windows.Forms.Button()
        Me.lblRockDatabase = New System.Windows.Forms.Label()
        Me.lblTrsDatabase = New System.Windows.Forms.Label()
        Me.lblSmartDatabase = New System.Windows.Forms.Label()
        Me.btnSaveAndExit = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.dtpDate1 = New System.Windows.Forms.DateTimePicker()
        Me.lblMandatory1 = New System.Windows.Forms.Label()
        Me.cmbHidden = New WebControl.WebCombo()
        Me.dtpDate2 = New System.Windows.Forms.DateTimePicker()
        Me.lblMandatory2 = New System.Windows.Forms.Label()
        Me.lblMandatory3 = New System.Windows.Forms.Label()
        Me.lblMandatory4 = New System.Windows.Forms.Label()
        Me.lblMandatory5 = New System.Windows.Forms.Label()
        Me.lblSharePrice = New System.Windows.Forms.Label()
        Me.lblMandatory6 = New System.Windows.Forms.Label()
        Me.lblMandatory7 = New System.Windows.Forms.Label()
        Me.lblUnrealisedGainLoss = New System.Windows.Forms.Label()
        Me.lblMandatory8 = New System.Windows.Forms.Label()
        Me.lblMandatory9 = New System.Windows.Forms.Label()
        Me.lblMarketExchange = New System.Windows.Forms.Label()
        Me.txtAmount = New WebControl.WebTextBox()
        Me.lblLastTransactedPrice = New System.Windows.Forms.Label()
        Me.lblMandatory10 = New System.Windows.Forms.Label()
        Me.txtUnitHoldings = New WebControl.WebTextBox()
        Me.lblMandatory11 = New System.Windows.Forms.Label()
        Me.lblUnitHoldings = New System.Windows.Forms.Label()
        Me.lblLongShortPosition = New System.Windows.Forms.Label()
        Me.lblMandatory12 = New System.Windows.Forms.Label()
        Me.lblUnitsExpired = New System.Windows.Forms.Label()
        Me.txtUnitsExpired = New WebControl.WebTextBox()
        Me.lblCustomerMargins = New System.Windows.Forms.Label()
        Me.lblAmountSettled = New System.Windows.Forms.Label()
        Me.lblUnitsInvolved = New System.Windows.Forms.Label()
        Me.txtUnitsInvolved = New WebControl.WebTextBox()
        Me.lblMandatory13 = New System.Windows.Forms.Label()
        Me.txtHidden = New WebControl.WebTextBox()
        Me.lblAccountNo = New System.Windows.Forms.Label()
        Me.dtpLockDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.dtpLockDateTo = New System.Windows.Forms.DateTimePicker()
        Me.lblLockDateFrom = New System.Windows.Forms.Label()
        Me.lblLockDateTo = New System.Windows.Forms.Label()
        Me.lblLocked = New System.Windows.Forms.Label()
        Me.lblCurrency = New System.Windows.Forms.Label()
        Me.lblSellerPurchaser = New System.Windows.Forms.Label()
        Me.bgwWorker = New System.ComponentModel.BackgroundWorker()
        Me.pnlMain.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.tabTransactionView.SuspendLayout()
        Me.grpTransaction.SuspendLayout()
        Me.grpOption5.SuspendLayout()
        Me.grpOption4.SuspendLayout()
        Me.grpOption3.SuspendLayout()
        Me.grpOption2.SuspendLayout()
        CType(Me.dgvCustomers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOption1.SuspendLayout()
        Me.cmsGrid.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlMain
        '
        Me.pnlMain.BackColor = System.Drawing.Color.Transparent
        Me.pnlMain.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.pnlMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMain.Controls.Add(Me.btnPrint)
        Me.pnlMain.Controls.Add(Me.btnPrint2)
        Me.pnlMain.Controls.Add(Me.tabMain)
        Me.pnlMain.Controls.Add(Me.btnReport)
        Me.pnlMain.Controls.Add(Me.lblRockDatabase)
        Me.pnlMain.Controls.Add(Me.lblTrsDatabase)
        Me.pnlMain.Controls.Add(Me.lblSmartDatabase)
        Me.pnlMain.Controls.Add(Me.btnSaveAndExit)
        Me.pnlMain.Controls.Add(Me.btnExit)
        Me.pnlMain.CornerType = UIComponents.CornerType.Rounded
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Gradient.End = System.Drawing.Color.White
        Me.pnlMain.Gradient.Start = System.Drawing.Color.Silver
        Me.pnlMain.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "___n4bf5122f344554c53bde2ebb"
        Me.pnlMain.Size = New System.Drawing.Size(525, 569)
        Me.pnlMain.TabIndex = 241
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.Transparent
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(-1000, 5)
        Me.btnPrint.Name = "___nbd3dd7a61e34584edd374ac1"
        Me.btnPrint.Size = New System.Drawing.Size(0, 0)
        Me.btnPrint.TabIndex = 242
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnPrint2
        '
        Me.btnPrint2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint2.Image = Global.NORROTIA.My.Resources.Resources.Report
        Me.btnPrint2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint2.Location = New System.Drawing.Point(-1000, 6)
        Me.btnPrint2.Name = "___n3ff9292ba5f21031dff50cc2"
        Me.btnPrint2.Size = New System.Drawing.Size(0, 0)
        Me.btnPrint2.TabIndex = 243
        Me.btnPrint2.Text = " Print"
        Me.btnPrint2.UseVisualStyleBackColor = False
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.tabTransactionView)
        Me.tabMain.Location = New System.Drawing.Point(0, 0)
        Me.tabMain.Name = "___ne7cf46a078fed4fafd0b5e3a"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(525, 458)
        Me.tabMain.TabIndex = 0
        '
        'tabTransactionView
        '
        Me.tabTransactionView.Controls.Add(Me.grpTransaction)
        Me.tabTransactionView.Location = New System.Drawing.Point(4, 22)
        Me.tabTransactionView.Name = "___nef6cbd2161eaea7943ce8693"
        Me.tabTransactionView.Padding = New System.Windows.Forms.Padding(3)
        Me.tabTransactionView.Size = New System.Drawing.Size(517, 432)
        Me.tabTransactionView.TabIndex = 0
        Me.tabTransactionView.Text = "Transaction View"
        Me.tabTransactionView.UseVisualStyleBackColor = True
        '
        'grpTransaction
        '
        Me.grpTransaction.BackColor = System.Drawing.Color.Transparent
        Me.grpTransaction.Controls.Add(Me.dtpDate1)
        Me.grpTransaction.Controls.Add(Me.lblMandatory1)
        Me.grpTransaction.Controls.Add(Me.cmbHidden)
        Me.grpTransaction.Controls.Add(Me.dtpDate2)
        Me.grpTransaction.Controls.Add(Me.lblMandatory2)
        Me.grpTransaction.Controls.Add(Me.lblMandatory3)
        Me.grpTransaction.Controls.Add(Me.lblMandatory4)
        Me.grpTransaction.Controls.Add(Me.lblMandatory5)
        Me.grpTransaction.Controls.Add(Me.lblSharePrice)
        Me.grpTransaction.Controls.Add(Me.lblMandatory6)
        Me.grpTransaction.Controls.Add(Me.lblMandatory7)
        Me.grpTransaction.Controls.Add(Me.lblUnrealisedGainLoss)
        Me.grpTransaction.Controls.Add(Me.lblMandatory8)
        Me.grpTransaction.Controls.Add(Me.lblMandatory9)
        Me.grpTransaction.Controls.Add(Me.lblMarketExchange)
        Me.grpTransaction.Controls.Add(Me.txtAmount)
        Me.grpTransaction.Controls.Add(Me.lblLastTransactedPrice)
        Me.grpTransaction.Controls.Add(Me.lblMandatory10)
        Me.grpTransaction.Controls.Add(Me.txtUnitHoldings)
        Me.grpTransaction.Controls.Add(Me.lblMandatory11)
        Me.grpTransaction.Controls.Add(Me.lblUnitHoldings)
        Me.grpTransaction.Controls.Add(Me.grpOption5)
        Me.grpTransaction.Controls.Add(Me.lblLongShortPosition)
        Me.grpTransaction.Controls.Add(Me.lblMandatory12)
        Me.grpTransaction.Controls.Add(Me.grpOption4)
        Me.grpTransaction.Controls.Add(Me.lblUnitsExpired)
        Me.grpTransaction.Controls.Add(Me.txtUnitsExpired)
        Me.grpTransaction.Controls.Add(Me.grpOption3)
        Me.grpTransaction.Controls.Add(Me.grpOption2)
        Me.grpTransaction.Controls.Add(Me.lblCustomerMargins)
        Me.grpTransaction.Controls.Add(Me.lblAmountSettled)
        Me.grpTransaction.Controls.Add(Me.lblUnitsInvolved)
        Me.grpTransaction.Controls.Add(Me.txtUnitsInvolved)
        Me.grpTransaction.Controls.Add(Me.lblMandatory13)
        Me.grpTransaction.Controls.Add(Me.dgvCustomers)
        Me.grpTransaction.Controls.Add(Me.txtHidden)
        Me.grpTransaction.Controls.Add(Me.lblAccountNo)
        Me.grpTransaction.Controls.Add(Me.dtpLockDateFrom)
        Me.grpTransaction.Controls.Add(Me.dtpLockDateTo)
        Me.grpTransaction.Controls.Add(Me.lblLockDateFrom)
        Me.grpTransaction.Controls.Add(Me.lblLockDateTo)
        Me.grpTransaction.Controls.Add(Me.lblLocked)
        Me.grpTransaction.Controls.Add(Me.lblCurrency)
        Me.grpTransaction.Controls.Add(Me.lblSellerPurchaser)
        Me.grpTransaction.Controls.Add(Me.grpOption1)
        Me.grpTransaction.Location = New System.Drawing.Point(0, 3)
        Me.grpTransaction.Name = "___n9d1e0e2d9459d06523ad13e2"
        Me.grpTransaction.Size = New System.Drawing.Size(521, 350)
        Me.grpTransaction.TabIndex = 0
        Me.grpTransaction.TabStop = False
        '
        'dtpDate1
        '
        Me.dtpDate1.Checked = False
        Me.dtpDate1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate1.Location = New System.Drawing.Point(216, 289)
        Me.dtpDate1.Name = "___n62c5e5f8411632eb7f39af42"
        Me.dtpDate1.ShowCheckBox = True
        Me.dtpDate1.Size = New System.Drawing.Size(115, 20)
        Me.dtpDate1.TabIndex = 12
        '
        'lblMandatory1
        '
        Me.lblMandatory1.AutoSize = True
        Me.lblMandatory1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMandatory1.ForeColor = System.Drawing.Color.Red
        Me.lblMandatory1.Location = New System.Drawing.Point(143, 290)
        Me.lblMandatory1.Name = "___n4d7b3ef7300acf70c892d832"
        Me.lblMandatory1.Size = New System.Drawing.Size(11, 13)
        Me.lblMandatory1.TabIndex = 11
        Me.lblMandatory1.Text = "*"
        '
        'cmbHidden
        '
        Me.cmbHidden.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = CType(16777215, Long)
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 100
        CBalloonToolTip1.ForeColor = CType(0, Long)
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.ttNone
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttStandard
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 4000
        Me.cmbHidden.BaloonToolTip = CBalloonToolTip1
        Me.cmbHidden.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHidden.EnterColor = System.Drawing.Color.Lavender
        Me.cmbHidden.EnterForeColor = System.Drawing.Color.Black
        Me.cmbHidden.ForeColor = System.Drawing.Color.Black
        Me.cmbHidden.FormattingEnabled = False
        Me.cmbHidden.LeaveColor = System.Drawing.Color.White
        Me.cmbHidden.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbHidden.Location = New System.Drawing.Point(5, 330)
        Me.cmbHidden.Name = "___ndc0e9c3658a1a3ed1ec94274"
        Me.cmbHidden.Size = New System.Drawing.Size(11, 21)
        Me.cmbHidden.TabIndex = 257
        '
        'dtpDate2
        '
        Me.dtpDate2.Checked = False
        Me.dtpDate2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate2.Location = New System.Drawing.Point(216, 312)
        Me.dtpDate2.Name = "___nc555eab45d08845ae9f10d45"
        Me.dtpDate2.ShowCheckBox = True
        Me.dtpDate2.Size = New System.Drawing.Size(115, 20)
        Me.dtpDate2.TabIndex = 14
        '
        'lblMandatory2
        '
        Me.lblMandatory2.AutoSize = True
        Me.lblMandatory2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMandatory2.ForeColor = System.Drawing.Color.Red
        Me.lblMandatory2.Location = New System.Drawing.Point(143, 316)
        Me.lblMandatory2.Name = "___n4a64a107f0cb32536e5bce6c"
        Me.lblMandatory2.Size = New System.Drawing.Size(11, 13)
        Me.lblMandatory2.TabIndex = 13
        Me.lblMandatory2.Text = "*"
        '
        'lblMandatory3
        '
        Me.lblMandatory3.AutoSize = True
        Me.lblMandatory3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMandatory3.ForeColor = System.Drawing.Color.Red
        Me.lblMandatory3.Location = New System.Drawing.Point(143, 11)
        Me.lblMandatory3.Name = "___nf299791cddd3d6664f667084"
        Me.lblMandatory3.Size = New System.Drawing.Size(11, 13)
        Me.lblMandatory3.TabIndex = 1
        Me.lblMandatory3.Text = "*"
        '
        'lblMandatory4
        '
        Me.lblMandatory4.AutoSize = True
        Me.lblMandatory4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMandatory4.ForeColor = System.Drawing.Color.Red
        Me.lblMandatory4.Location = New System.Drawing.Point(143, 34)
        Me.lblMandatory4.Name = "___nab897fbdedfa502b2d839b6a"
        Me.lblMandatory4.Size = New System.Drawing.Size(11, 13)
        Me.lblMandatory4.TabIndex = 3
        Me.lblMandatory4.Text = "*"
        '
        'lblMandatory5
        '
        Me.lblMandatory5.AutoSize = True
        Me.lblMandatory5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMandatory5.ForeColor = System.Drawing.Color.Red
        Me.lblMandatory5.Location = New System.Drawing.Point(143, 57)
        Me.lblMandatory5.Name = "___n83891d7fe85c33e52c8b4e58"
        Me.lblMandatory5.Size = New System.Drawing.Size(11, 13)
        Me.lblMandatory5.TabIndex = 5
        Me.lblMandatory5.Text = "*"
        '
        'lblSharePrice
        '
        Me.lblSharePrice.AutoSize = True
        Me.lblSharePrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSharePrice.Location = New System.Drawing.Point(4, 63)
        Me.lblSharePrice.Name = "___n2f0fd1e89b8de1d57292742e"
        Me.lblSharePrice.Size = New System.Drawing.Size(89, 13)
        Me.lblSharePrice.TabIndex = 232
        Me.lblSharePrice.Tag = "S2"
        Me.lblSharePrice.Text = "Share Price per Unit (MYR)"
        '
        'lblMandatory6
        '
        Me.lblMandatory6.AutoSize = True
        Me.lblMandatory6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMandatory6.ForeColor = System.Drawing.Color.Red
        Me.lblMandatory6.Location = New System.Drawing.Point(143, 80)
        Me.lblMandatory6.Name = "___n7cb7c4547cf2653590d7a9ac"
        Me.lblMandatory6.Size = New System.Drawing.Size(11, 13)
        Me.lblMandatory6.TabIndex = 7
        Me.lblMandatory6.Text = "*"
        '
        'lblMandatory7
        '
        Me.lblMandatory7.AutoSize = True
        Me.lblMandatory7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMandatory7.ForeColor = System.Drawing.Color.Red
        Me.lblMandatory7.Location = New System.Drawing.Point(143, 103)
        Me.lblMandatory7.Name = "___n8f11b05da785e43e713d0377"
        Me.lblMandatory7.Size = New System.Drawing.Size(11, 13)
        Me.lblMandatory7.TabIndex = 9
        Me.lblMandatory7.Text = "*"
        '
        'lblUnrealisedGainLoss
        '
        Me.lblUnrealisedGainLoss.AutoSize = True
        Me.lblUnrealisedGainLoss.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnrealisedGainLoss.Location = New System.Drawing.Point(4, 129)
        Me.lblUnrealisedGainLoss.Name = "___n452ba1ddef80246c48be7690"
        Me.lblUnrealisedGainLoss.Size = New System.Drawing.Size(90, 13)
        Me.lblUnrealisedGainLoss.TabIndex = 233
        Me.lblUnrealisedGainLoss.Tag = "S4"
        Me.lblUnrealisedGainLoss.Text = "Unrealised Gain/Loss"
        '
        'lblMandatory8
        '
        Me.lblMandatory8.AutoSize = True
        Me.lblMandatory8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMandatory8.ForeColor = System.Drawing.Color.Red
        Me.lblMandatory8.Location = New System.Drawing.Point(143, 126)
        Me.lblMandatory8.Name = "___n68aa2e2ee5dff96e3355e6c7"
        Me.lblMandatory8.Size = New System.Drawing.Size(11, 13)
        Me.lblMandatory8.TabIndex = 15
        Me.lblMandatory8.Text = "*"
        '
        'lblMandatory9
        '
        Me.lblMandatory9.AutoSize = True
        Me.lblMandatory9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMandatory9.ForeColor = System.Drawing.Color.Red
        Me.lblMandatory9.Location = New System.Drawing.Point(143, 149)
        Me.lblMandatory9.Name = "___n58f7b0780592032e4d8602a3"
        Me.lblMandatory9.Size = New System.Drawing.Size(11, 13)
        Me.lblMandatory9.TabIndex = 17
        Me.lblMandatory9.Text = "*"
        '
        'lblMarketExchange
        '
        Me.lblMarketExchange.AutoSize = True
        Me.lblMarketExchange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMarketExchange.Location = New System.Drawing.Point(4, 152)
        Me.lblMarketExchange.Name = "___n77adfc95029e73b173f60e55"
        Me.lblMarketExchange.Size = New System.Drawing.Size(110, 13)
        Me.lblMarketExchange.TabIndex = 234
        Me.lblMarketExchange.Tag = "S8"
        Me.lblMarketExchange.Text = "Market Exchange Where "
        '
        'txtAmount
        '
        Me.txtAmount.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.TEXT_ALL
        Me.txtAmount.BackColor = System.Drawing.Color.White
        Me.txtAmount.Backcolor1 = System.Drawing.Color.White
        Me.txtAmount.ConnectToListView = False
        Me.txtAmount.CustomInputTypeString = Nothing
        Me.txtAmount.EnterColor = System.Drawing.Color.White
        Me.txtAmount.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtAmount.EnterForeColor = System.Drawing.Color.Black
        Me.txtAmount.ForeColor = System.Drawing.Color.Black
        Me.txtAmount.HelpString = ""
        Me.txtAmount.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Decimal_InputType
        Me.txtAmount.IsValidated = False
        Me.txtAmount.LeaveColor = System.Drawing.Color.White
        Me.txtAmount.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAmount.LeaveForeColor = System.Drawing.Color.Black
        Me.txtAmount.ListView = Nothing
        Me.txtAmount.Location = New System.Drawing.Point(216, 243)
        Me.txtAmount.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAmount.MandatoryField = True
        Me.txtAmount.Max = CType(9.99999999999999E+16, Decimal)
        Me.txtAmount.Min = CType(-9.99999999999999E+16, Decimal)
        Me.txtAmount.Name = "___nbd4fc42a21f1f860a1030e6e"
        Me.txtAmount.OnEnterBackMoveFocus = True
        Me.txtAmount.OnLeftRightMoveFocus = True
        Me.txtAmount.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.AMOUNT__ZECIMAL
        Me.txtAmount.RegularExpression = Nothing
        Me.txtAmount.RegularExpressionErrorMessage = Nothing
        Me.txtAmount.SearchColumnIndex = 0
        Me.txtAmount.ShowHelp = False
        Me.txtAmount.ShowMessage = True
        Me.txtAmount.Size = New System.Drawing.Size(296, 20)
        Me.txtAmount.TabIndex = 16
        '
        'lblLastTransactedPrice
        '
        Me.lblLastTransactedPrice.AutoSize = True
        Me.lblLastTransactedPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastTransactedPrice.Location = New System.Drawing.Point(4, 175)
        Me.lblLastTransactedPrice.Name = "___n1f18d650d205d71d934c3646"
        Me.lblLastTransactedPrice.Size = New System.Drawing.Size(102, 13)
        Me.lblLastTransactedPrice.TabIndex = 244
        Me.lblLastTransactedPrice.Text = "Last Transacted Price"
        Me.lblLastTransactedPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMandatory10
        '
        Me.lblMandatory10.AutoSize = True
        Me.lblMandatory10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMandatory10.ForeColor = System.Drawing.Color.Red
        Me.lblMandatory10.Location = New System.Drawing.Point(143, 246)
        Me.lblMandatory10.Name = "___n9652595f37edd08c51dfa265"
        Me.lblMandatory10.Size = New System.Drawing.Size(11, 13)
        Me.lblMandatory10.TabIndex = 19
        Me.lblMandatory10.Text = "*"
        '
        'txtUnitHoldings
        '
        Me.txtUnitHoldings.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.TEXT_ALL
        Me.txtUnitHoldings.BackColor = System.Drawing.Color.White
        Me.txtUnitHoldings.Backcolor1 = System.Drawing.Color.White
        Me.txtUnitHoldings.ConnectToListView = False
        Me.txtUnitHoldings.CustomInputTypeString = Nothing
        Me.txtUnitHoldings.EnterColor = System.Drawing.Color.White
        Me.txtUnitHoldings.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtUnitHoldings.EnterForeColor = System.Drawing.Color.Black
        Me.txtUnitHoldings.ForeColor = System.Drawing.Color.Black
        Me.txtUnitHoldings.HelpString = ""
        Me.txtUnitHoldings.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Decimal_InputType
        Me.txtUnitHoldings.IsValidated = False
        Me.txtUnitHoldings.LeaveColor = System.Drawing.Color.White
        Me.txtUnitHoldings.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUnitHoldings.LeaveForeColor = System.Drawing.Color.Black
        Me.txtUnitHoldings.ListView = Nothing
        Me.txtUnitHoldings.Location = New System.Drawing.Point(216, 266)
        Me.txtUnitHoldings.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUnitHoldings.MandatoryField = True
        Me.txtUnitHoldings.Max = CType(9.99999999999999E+16, Decimal)
        Me.txtUnitHoldings.MaxLength = 50
        Me.txtUnitHoldings.Min = CType(-9.99999999999999E+16, Decimal)
        Me.txtUnitHoldings.Multiline = False
        Me.txtUnitHoldings.Name = "___nffe679bb831c95b67dc17819"
        Me.txtUnitHoldings.OnEnterBackMoveFocus = True
        Me.txtUnitHoldings.OnLeftRightMoveFocus = True
        Me.txtUnitHoldings.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.AMOUNT__ZECIMAL
        Me.txtUnitHoldings.RegularExpression = Nothing
        Me.txtUnitHoldings.RegularExpressionErrorMessage = Nothing
        Me.txtUnitHoldings.SearchColumnIndex = 0
        Me.txtUnitHoldings.ShowHelp = False
        Me.txtUnitHoldings.ShowMessage = True
        Me.txtUnitHoldings.Size = New System.Drawing.Size(296, 20)
        Me.txtUnitHoldings.TabIndex = 18
        '
        'lblMandatory11
        '
        Me.lblMandatory11.AutoSize = True
        Me.lblMandatory11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMandatory11.ForeColor = System.Drawing.Color.Red
        Me.lblMandatory11.Location = New System.Drawing.Point(143, 269)
        Me.lblMandatory11.Name = "___n36a9e7f1c95b82ffb99743e0"
        Me.lblMandatory11.Size = New System.Drawing.Size(11, 13)
        Me.lblMandatory11.TabIndex = 21
        Me.lblMandatory11.Text = "*"
        '
        'lblUnitHoldings
        '
        Me.lblUnitHoldings.AutoSize = True
        Me.lblUnitHoldings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnitHoldings.Location = New System.Drawing.Point(4, 272)
        Me.lblUnitHoldings.Name = "___na12871fee210fb8619291eae"
        Me.lblUnitHoldings.Size = New System.Drawing.Size(122, 13)
        Me.lblUnitHoldings.TabIndex = 0
        Me.lblUnitHoldings.Tag = "S11"
        Me.lblUnitHoldings.Text = "Unit holdings after transaction"
        '
        'grpOption5
        '
        Me.grpOption5.Controls.Add(Me.rdoLong5)
        Me.grpOption5.Controls.Add(Me.rdoShort5)
        Me.grpOption5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOption5.ForeColor = System.Drawing.Color.Black
        Me.grpOption5.Location = New System.Drawing.Point(216, 196)
        Me.grpOption5.Name = "___n50cff72c8e550546d661ec23"
        Me.grpOption5.Size = New System.Drawing.Size(295, 41)
        Me.grpOption5.TabIndex = 241
        Me.grpOption5.TabStop = False
        '
        'rdoLong5
        '
        Me.rdoLong5.AutoSize = True
        Me.rdoLong5.Checked = True
        Me.rdoLong5.Location = New System.Drawing.Point(105, 15)
        Me.rdoLong5.Name = "___nd4ea3fc5537ce615543ea44f"
        Me.rdoLong5.Size = New System.Drawing.Size(48, 17)
        Me.rdoLong5.TabIndex = 15
        Me.rdoLong5.TabStop = True
        Me.rdoLong5.Text = "LONG"
        Me.rdoLong5.UseVisualStyleBackColor = True
        '
        'rdoShort5
        '
        Me.rdoShort5.AutoSize = True
        Me.rdoShort5.Location = New System.Drawing.Point(11, 16)
        Me.rdoShort5.Name = "___nb7586d310e5efb1b7d10a917"
        Me.rdoShort5.Size = New System.Drawing.Size(45, 17)
        Me.rdoShort5.TabIndex = 16
        Me.rdoShort5.Text = "SHORT"
        Me.rdoShort5.UseVisualStyleBackColor = True
        '
        'lblLongShortPosition
        '
        Me.lblLongShortPosition.AutoSize = True
        Me.lblLongShortPosition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLongShortPosition.Location = New System.Drawing.Point(4, 200)
        Me.lblLongShortPosition.Name = "___n7c2f2290b282a9630f38a244"
        Me.lblLongShortPosition.Size = New System.Drawing.Size(153, 13)
        Me.lblLongShortPosition.TabIndex = 0
        Me.lblLongShortPosition.Tag = "S4e"
        Me.lblLongShortPosition.Text = "Long/Short Position for Derivative"
        '
        'lblMandatory12
        '
        Me.lblMandatory12.AutoSize = True
        Me.lblMandatory12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMandatory12.ForeColor = System.Drawing.Color.Red
        Me.lblMandatory12.Location = New System.Drawing.Point(143, 203)
        Me.lblMandatory12.Name = "___nf94d7226f46fe9ddfec9f135"
        Me.lblMandatory12.Size = New System.Drawing.Size(11, 13)
        Me.lblMandatory12.TabIndex = 13
        Me.lblMandatory12.Text = "*"
        '
        'grpOption4
        '
        Me.grpOption4.Controls.Add(Me.rdoLong4)
        Me.grpOption4.Controls.Add(Me.rdoShort4)
        Me.grpOption4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOption4.ForeColor = System.Drawing.Color.Black
        Me.grpOption4.Location = New System.Drawing.Point(216, 151)
        Me.grpOption4.Name = "___n70e34c863b2cd26829ca7eaf"
        Me.grpOption4.Size = New System.Drawing.Size(296, 41)
        Me.grpOption4.TabIndex = 240
        Me.grpOption4.TabStop = False
        '
        'rdoLong4
        '
        Me.rdoLong4.AutoSize = True
        Me.rdoLong4.Location = New System.Drawing.Point(105, 15)
        Me.rdoLong4.Name = "___n7a53cc5deb60512f3dacacc7"
        Me.rdoLong4.Size = New System.Drawing.Size(48, 17)
        Me.rdoLong4.TabIndex = 15
        Me.rdoLong4.Text = "LONG"
        Me.rdoLong4.UseVisualStyleBackColor = True
        '
        'rdoShort4
        '
        Me.rdoShort4.AutoSize = True
        Me.rdoShort4.Checked = True
        Me.rdoShort4.Location = New System.Drawing.Point(11, 16)
        Me.rdoShort4.Name = "___nf9535535516e208e35e9c0e7"
        Me.rdoShort4.Size = New System.Drawing.Size(45, 17)
        Me.rdoShort4.TabIndex = 16
        Me.rdoShort4.TabStop = True
        Me.rdoShort4.Tag = "27E"
        Me.rdoShort4.Text = "SHORT"
        Me.rdoShort4.UseVisualStyleBackColor = True
        '
        'lblUnitsExpired
        '
        Me.lblUnitsExpired.AutoSize = True
        Me.lblUnitsExpired.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnitsExpired.Location = New System.Drawing.Point(4, 295)
        Me.lblUnitsExpired.Name = "___nad406961a6518e07ac4e4003"
        Me.lblUnitsExpired.Size = New System.Drawing.Size(90, 13)
        Me.lblUnitsExpired.TabIndex = 241
        Me.lblUnitsExpired.Tag = "27E"
        Me.lblUnitsExpired.Text = "No of Unit(s) Expired"
        '
        'txtUnitsExpired
        '
        Me.txtUnitsExpired.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.TEXT_ALL
        Me.txtUnitsExpired.BackColor = System.Drawing.Color.White
        Me.txtUnitsExpired.Backcolor1 = System.Drawing.Color.White
        Me.txtUnitsExpired.ConnectToListView = False
        Me.txtUnitsExpired.CustomInputTypeString = Nothing
        Me.txtUnitsExpired.EnterColor = System.Drawing.Color.White
        Me.txtUnitsExpired.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtUnitsExpired.EnterForeColor = System.Drawing.Color.Black
        Me.txtUnitsExpired.ForeColor = System.Drawing.Color.Black
        Me.txtUnitsExpired.HelpString = ""
        Me.txtUnitsExpired.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Decimal_InputType
        Me.txtUnitsExpired.IsValidated = False
        Me.txtUnitsExpired.LeaveColor = System.Drawing.Color.White
        Me.txtUnitsExpired.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUnitsExpired.LeaveForeColor = System.Drawing.Color.Black
        Me.txtUnitsExpired.ListView = Nothing
        Me.txtUnitsExpired.Location = New System.Drawing.Point(216, 289)
        Me.txtUnitsExpired.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUnitsExpired.MandatoryField = False
        Me.txtUnitsExpired.Max = CType(9.99999999999999E+16, Decimal)
        Me.txtUnitsExpired.MaxLength = 50
        Me.txtUnitsExpired.Min = CType(-9.99999999999999E+16, Decimal)
        Me.txtUnitsExpired.Name = "___ne8546cc76760ca144478fd5a"
        Me.txtUnitsExpired.OnEnterBackMoveFocus = True
        Me.txtUnitsExpired.OnLeftRightMoveFocus = True
        Me.txtUnitsExpired.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.AMOUNT__ZECIMAL
        Me.txtUnitsExpired.RegularExpression = Nothing
        Me.txtUnitsExpired.RegularExpressionErrorMessage = Nothing
        Me.txtUnitsExpired.SearchColumnIndex = 0
        Me.txtUnitsExpired.ShowHelp = False
        Me.txtUnitsExpired.ShowMessage = False
        Me.txtUnitsExpired.Size = New System.Drawing.Size(296, 20)
        Me.txtUnitsExpired.TabIndex = 18
        '
        'grpOption3
        '
        Me.grpOption3.Controls.Add(Me.rdoLong3)
        Me.grpOption3.Controls.Add(Me.rdoShort3)
        Me.grpOption3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOption3.ForeColor = System.Drawing.Color.Black
        Me.grpOption3.Location = New System.Drawing.Point(216, 107)
        Me.grpOption3.Name = "___n988af319139bfea146ca2abd"
        Me.grpOption3.Size = New System.Drawing.Size(295, 41)
        Me.grpOption3.TabIndex = 239
        Me.grpOption3.TabStop = False
        '
        'rdoLong3
        '
        Me.rdoLong3.AutoSize = True
        Me.rdoLong3.Checked = True
        Me.rdoLong3.Location = New System.Drawing.Point(105, 15)
        Me.rdoLong3.Name = "___nd2b626dae0c97499d0cc2bdc"
        Me.rdoLong3.Size = New System.Drawing.Size(48, 17)
        Me.rdoLong3.TabIndex = 15
        Me.rdoLong3.TabStop = True
        Me.rdoLong3.Text = "LONG"
        Me.rdoLong3.UseVisualStyleBackColor = True
        '
        'rdoShort3
        '
        Me.rdoShort3.AutoSize = True
        Me.rdoShort3.Location = New System.Drawing.Point(11, 16)
        Me.rdoShort3.Name = "___n76041893ded822cad95e7825"
        Me.rdoShort3.Size = New System.Drawing.Size(45, 17)
        Me.rdoShort3.TabIndex = 16
        Me.rdoShort3.Text = "SHORT"
        Me.rdoShort3.UseVisualStyleBackColor = True
        '
        'grpOption2
        '
        Me.grpOption2.Controls.Add(Me.rdoLong2)
        Me.grpOption2.Controls.Add(Me.rdoShort2)
        Me.grpOption2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOption2.ForeColor = System.Drawing.Color.Black
        Me.grpOption2.Location = New System.Drawing.Point(216, 60)
        Me.grpOption2.Name = "___nd26b715881de3752c4e857a1"
        Me.grpOption2.Size = New System.Drawing.Size(296, 41)
        Me.grpOption2.TabIndex = 238
        Me.grpOption2.TabStop = False
        '
        'rdoLong2
        '
        Me.rdoLong2.AutoSize = True
        Me.rdoLong2.Location = New System.Drawing.Point(105, 15)
        Me.rdoLong2.Name = "___n5c6037e17112ad2502ced33a"
        Me.rdoLong2.Size = New System.Drawing.Size(48, 17)
        Me.rdoLong2.TabIndex = 15
        Me.rdoLong2.Text = "LONG"
        Me.rdoLong2.UseVisualStyleBackColor = True
        '
        'rdoShort2
        '
        Me.rdoShort2.AutoSize = True
        Me.rdoShort2.Location = New System.Drawing.Point(11, 16)
        Me.rdoShort2.Name = "___necabcf9456f655b8133caeb0"
        Me.rdoShort2.Size = New System.Drawing.Size(45, 17)
        Me.rdoShort2.TabIndex = 16
        Me.rdoShort2.Text = "SHORT"
        Me.rdoShort2.UseVisualStyleBackColor = True
        '
        'lblCustomerMargins
        '
        Me.lblCustomerMargins.AutoSize = True
        Me.lblCustomerMargins.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerMargins.Location = New System.Drawing.Point(4, 106)
        Me.lblCustomerMargins.Name = "___na8b1b4fe0930de4baff9b552"
        Me.lblCustomerMargins.Size = New System.Drawing.Size(75, 13)
        Me.lblCustomerMargins.TabIndex = 237
        Me.lblCustomerMargins.Tag = "S3a"
        Me.lblCustomerMargins.Text = "Customer Margins"
        '
        'lblAmountSettled
        '
        Me.lblAmountSettled.AutoSize = True
        Me.lblAmountSettled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmountSettled.Location = New System.Drawing.Point(4, 83)
        Me.lblAmountSettled.Name = "___n75046585de3d1d05fdf793a3"
        Me.lblAmountSettled.Size = New System.Drawing.Size(74, 13)
        Me.lblAmountSettled.TabIndex = 232
        Me.lblAmountSettled.Tag = "S3c"
        Me.lblAmountSettled.Text = "Amount Settled"
        '
        'lblUnitsInvolved
        '
        Me.lblUnitsInvolved.AutoSize = True
        Me.lblUnitsInvolved.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnitsInvolved.Location = New System.Drawing.Point(4, 222)
        Me.lblUnitsInvolved.Name = "___n57a811f1ed181bb2fd2786c1"
        Me.lblUnitsInvolved.Size = New System.Drawing.Size(132, 13)
        Me.lblUnitsInvolved.TabIndex = 0
        Me.lblUnitsInvolved.Tag = "S10"
        Me.lblUnitsInvolved.Text = "No of Units involved in Transacti" & _
            "on"
        '
        'txtUnitsInvolved
        '
        Me.txtUnitsInvolved.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.TEXT_ALL
        Me.txtUnitsInvolved.BackColor = System.Drawing.Color.White
        Me.txtUnitsInvolved.Backcolor1 = System.Drawing.Color.White
        Me.txtUnitsInvolved.ConnectToListView = False
        Me.txtUnitsInvolved.CustomInputTypeString = Nothing
        Me.txtUnitsInvolved.EnterColor = System.Drawing.Color.White
        Me.txtUnitsInvolved.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtUnitsInvolved.EnterForeColor = System.Drawing.Color.Black
        Me.txtUnitsInvolved.ForeColor = System.Drawing.Color.Black
        Me.txtUnitsInvolved.HelpString = ""
        Me.txtUnitsInvolved.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NumericWithMinus
        Me.txtUnitsInvolved.IsValidated = False
        Me.txtUnitsInvolved.LeaveColor = System.Drawing.Color.White
        Me.txtUnitsInvolved.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUnitsInvolved.LeaveForeColor = System.Drawing.Color.Black
        Me.txtUnitsInvolved.ListView = Nothing
        Me.txtUnitsInvolved.Location = New System.Drawing.Point(216, 219)
        Me.txtUnitsInvolved.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUnitsInvolved.MandatoryField = False
        Me.txtUnitsInvolved.Max = CType(9.99999999999999E+16, Decimal)
        Me.txtUnitsInvolved.MaxLength = 50
        Me.txtUnitsInvolved.Min = CType(-9.99999999999999E+16, Decimal)
        Me.txtUnitsInvolved.Name = "___ndf5a59a3fc11519aaa5e9566"
        Me.txtUnitsInvolved.OnEnterBackMoveFocus = True
        Me.txtUnitsInvolved.OnLeftRightMoveFocus = True
        Me.txtUnitsInvolved.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.AMOUNT__ZECIMAL
        Me.txtUnitsInvolved.RegularExpression = Nothing
        Me.txtUnitsInvolved.RegularExpressionErrorMessage = Nothing
        Me.txtUnitsInvolved.SearchColumnIndex = 0
        Me.txtUnitsInvolved.ShowHelp = False
        Me.txtUnitsInvolved.ShowMessage = False
        Me.txtUnitsInvolved.Size = New System.Drawing.Size(296, 20)
        Me.txtUnitsInvolved.TabIndex = 14
        '
        'lblMandatory13
        '
        Me.lblMandatory13.AutoSize = True
        Me.lblMandatory13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMandatory13.ForeColor = System.Drawing.Color.Red
        Me.lblMandatory13.Location = New System.Drawing.Point(143, 174)
        Me.lblMandatory13.Name = "___n4e354948009000152409650b"
        Me.lblMandatory13.Size = New System.Drawing.Size(11, 13)
        Me.lblMandatory13.TabIndex = 17
        Me.lblMandatory13.Text = "*"
        '
        'dgvCustomers
        '
        Me.dgvCustomers.AllowUserToAddRows = False
        Me.dgvCustomers.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.dgvCustomers.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvCustomers.ChangeEscape = False
        Me.dgvCustomers.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCustomers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.dgvCustomers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCustomers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSelect, Me.colAccNum, Me.CalendarColumn1, Me.CalendarColumn2, Me.colDesignatedFIs, Me.colHoldingType, Me.colClientDetails, Me.colClientReferenceNo, Me.colTransactionStatus})
        Me.dgvCustomers.DataColumns = Nothing
        Me.dgvCustomers.DataColumnsTable = Nothing
        Me.dgvCustomers.DataConnection = Nothing
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCustomers.DefaultCellStyle = DataGridViewCellStyle22
        Me.dgvCustomers.Location = New System.Drawing.Point(2, 368)
        Me.dgvCustomers.Name = "___ndffc5883aeb580c84ea339b2"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCustomers.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.dgvCustomers.RowHeadersVisible = False
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.NullValue = Nothing
        Me.dgvCustomers.RowsDefaultCellStyle = DataGridViewCellStyle24
        Me.dgvCustomers.RowTemplate.Height = 1
        Me.dgvCustomers.Size = New System.Drawing.Size(433, 1)
        Me.dgvCustomers.TabIndex = 94
        '
        'colSelect
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle25.NullValue = False
        Me.colSelect.DefaultCellStyle = DataGridViewCellStyle25
        Me.colSelect.HeaderText = "Select"
        Me.colSelect.Name = "chksel"
        Me.colSelect.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colSelect.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colSelect.Width = 44
        '
        'colAccNum
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.Black
        Me.colAccNum.DefaultCellStyle = DataGridViewCellStyle26
        Me.colAccNum.HeaderText = "Acc. No."
        Me.colAccNum.Name = "txtAccNum"
        Me.colAccNum.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colAccNum.Width = 80
        '
        'CalendarColumn1
        '
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.Black
        Me.CalendarColumn1.DefaultCellStyle = DataGridViewCellStyle27
        Me.CalendarColumn1.HeaderText = "Date Acquired"
        Me.CalendarColumn1.Name = "dtAcquired"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CalendarColumn1.Width = 85
        '
        'CalendarColumn2
        '
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.Black
        Me.CalendarColumn2.DefaultCellStyle = DataGridViewCellStyle28
        Me.CalendarColumn2.HeaderText = "Date Matured"
        Me.CalendarColumn2.Name = "dtMatured"
        Me.CalendarColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'colDesignatedFIs
        '
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.Black
        Me.colDesignatedFIs.DefaultCellStyle = DataGridViewCellStyle29
        Me.colDesignatedFIs.HeaderText = "Designated FIs"
        Me.colDesignatedFIs.Name = "Designated_FIs"
        '
        'colHoldingType
        '
        Me.colHoldingType.HeaderText = "Type of Holding"
        Me.colHoldingType.Items.AddRange(New Object() {"Individual", "Company"})
        Me.colHoldingType.Name = "txtHolding__Type"
        Me.colHoldingType.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colHoldingType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colHoldingType.Width = 78
        '
        'colClientDetails
        '
        Me.colClientDetails.HeaderText = "Client Details"
        Me.colClientDetails.Name = "CDDS"
        Me.colClientDetails.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colClientDetails.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colClientDetails.Text = "  Edit"
        Me.colClientDetails.UseColumnTextForButtonValue = True
        Me.colClientDetails.Width = 82
        '
        'colClientReferenceNo
        '
        Me.colClientReferenceNo.HeaderText = "Client Reference No"
        Me.colClientReferenceNo.Name = "txtClientReferenceNo"
        Me.colClientReferenceNo.Visible = False
        '
        'colTransactionStatus
        '
        Me.colTransactionStatus.HeaderText = "Transaction __Status"
        Me.colTransactionStatus.Name = "txtTransaction_Status"
        Me.colTransactionStatus.Visible = False
        '
        'txtHidden
        '
        Me.txtHidden.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.TEXT_ALL
        Me.txtHidden.BackColor = System.Drawing.Color.LightGray
        Me.txtHidden.Backcolor1 = System.Drawing.Color.LightGray
        Me.txtHidden.ConnectToListView = False
        Me.txtHidden.CustomInputTypeString = Nothing
        Me.txtHidden.Enabled = False
        Me.txtHidden.EnterColor = System.Drawing.Color.White
        Me.txtHidden.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtHidden.EnterForeColor = System.Drawing.Color.Black
        Me.txtHidden.ForeColor = System.Drawing.Color.Black
        Me.txtHidden.HelpString = ""
        Me.txtHidden.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Phone
        Me.txtHidden.IsValidated = False
        Me.txtHidden.LeaveColor = System.Drawing.Color.White
        Me.txtHidden.LeaveFocusColor = System.Drawing.Color.White
        Me.txtHidden.LeaveForeColor = System.Drawing.Color.Black
        Me.txtHidden.ListView = Nothing
        Me.txtHidden.Location = New System.Drawing.Point(1, 330)
        Me.txtHidden.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtHidden.MandatoryField = False
        Me.txtHidden.Max = CType(9.99999999999999E+16, Decimal)
        Me.txtHidden.MaxLength = 50
        Me.txtHidden.Min = CType(-9.99999999999999E+16, Decimal)
        Me.txtHidden.Name = "___n8d7f7d4d96368539325e532f"
        Me.txtHidden.OnEnterBackMoveFocus = True
        Me.txtHidden.OnLeftRightMoveFocus = True
        Me.txtHidden.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.AMOUNT__ZECIMAL
        Me.txtHidden.ReadOnly = False
        Me.txtHidden.RegularExpression = Nothing
        Me.txtHidden.RegularExpressionErrorMessage = Nothing
        Me.txtHidden.SearchColumnIndex = 0
        Me.txtHidden.ShowHelp = False
        Me.txtHidden.ShowMessage = False
        Me.txtHidden.Size = New System.Drawing.Size(11, 20)
        Me.txtHidden.TabIndex = 258
        Me.txtHidden.Visible = False
        '
        'lblAccountNo
        '
        Me.lblAccountNo.AutoSize = True
        Me.lblAccountNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccountNo.Location = New System.Drawing.Point(4, 39)
        Me.lblAccountNo.Name = "___nbd6e29718aa3b7dd0d1df56c"
        Me.lblAccountNo.Size = New System.Drawing.Size(56, 13)
        Me.lblAccountNo.TabIndex = 2
        Me.lblAccountNo.Tag = "S1b"
        Me.lblAccountNo.Text = "Account No"
        '
        'dtpLockDateFrom
        '
        Me.dtpLockDateFrom.Checked = False
        Me.dtpLockDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpLockDateFrom.Location = New System.Drawing.Point(200, 369)
        Me.dtpLockDateFrom.Name = "___na352b1a99ea9f8e7a2db9014"
        Me.dtpLockDateFrom.ShowCheckBox = True
        Me.dtpLockDateFrom.Size = New System.Drawing.Size(99, 20)
        Me.dtpLockDateFrom.TabIndex = 13
        '
        'dtpLockDateTo
        '
        Me.dtpLockDateTo.Checked = False
        Me.dtpLockDateTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpLockDateTo.Location = New System.Drawing.Point(200, 398)
        Me.dtpLockDateTo.Name = "___n730cf5cef8fe9097fe1f450c"
        Me.dtpLockDateTo.ShowCheckBox = True
        Me.dtpLockDateTo.Size = New System.Drawing.Size(115, 20)
        Me.dtpLockDateTo.TabIndex = 15
        '
        'lblLockDateFrom
        '
        Me.lblLockDateFrom.AutoSize = True
        Me.lblLockDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLockDateFrom.Location = New System.Drawing.Point(6, 376)
        Me.lblLockDateFrom.Name = "___nddc33e37775dda87f02e504e"
        Me.lblLockDateFrom.Size = New System.Drawing.Size(77, 13)
        Me.lblLockDateFrom.TabIndex = 259
        Me.lblLockDateFrom.Tag = "O18"
        Me.lblLockDateFrom.Text = "Lock Date From"
        '
        'lblLockDateTo
        '
        Me.lblLockDateTo.AutoSize = True
        Me.lblLockDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLockDateTo.Location = New System.Drawing.Point(6, 402)
        Me.lblLockDateTo.Name = "___n951a5261ad98036aba4de65a"
        Me.lblLockDateTo.Size = New System.Drawing.Size(61, 13)
        Me.lblLockDateTo.TabIndex = 261
        Me.lblLockDateTo.Tag = "O20"
        Me.lblLockDateTo.Text = "Lock Date To"
        Me.lblLockDateTo.Visible = False
        '
        'lblLocked
        '
        Me.lblLocked.AutoSize = True
        Me.lblLocked.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocked.Location = New System.Drawing.Point(3, 326)
        Me.lblLocked.Name = "___n4a095b18e3bbcbddb68389e0"
        Me.lblLocked.Size = New System.Drawing.Size(37, 13)
        Me.lblLocked.TabIndex = 262
        Me.lblLocked.Tag = "O1"
        Me.lblLocked.Text = "Locked"
        '
        'lblCurrency
        '
        Me.lblCurrency.AutoSize = True
        Me.lblCurrency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency.Location = New System.Drawing.Point(225, 177)
        Me.lblCurrency.Name = "___n34d9ef9208d1b26bc3c7c614"
        Me.lblCurrency.Size = New System.Drawing.Size(17, 13)
        Me.lblCurrency.TabIndex = 263
        Me.lblCurrency.Tag = "S5"
        Me.lblCurrency.Text = "RM "
        '
        'lblSellerPurchaser
        '
        Me.lblSellerPurchaser.AutoSize = True
        Me.lblSellerPurchaser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSellerPurchaser.Location = New System.Drawing.Point(4, 155)
        Me.lblSellerPurchaser.Name = "___n3da5c199770b6698291ece54"
        Me.lblSellerPurchaser.Size = New System.Drawing.Size(115, 13)
        Me.lblSellerPurchaser.TabIndex = 264
        Me.lblSellerPurchaser.Tag = "S10a"
        Me.lblSellerPurchaser.Text = "Seller/Purchaser of Unit(s)"
        '
        'grpOption1
        '
        Me.grpOption1.Controls.Add(Me.rdoLong1)
        Me.grpOption1.Controls.Add(Me.rdoShort1)
        Me.grpOption1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOption1.ForeColor = System.Drawing.Color.Black
        Me.grpOption1.Location = New System.Drawing.Point(215, 15)
        Me.grpOption1.Name = "___nc79b932e1e1da3c0e098e5ad"
        Me.grpOption1.Size = New System.Drawing.Size(295, 41)
        Me.grpOption1.TabIndex = 265
        Me.grpOption1.TabStop = False
        '
        'rdoLong1
        '
        Me.rdoLong1.AutoSize = True
        Me.rdoLong1.Location = New System.Drawing.Point(105, 15)
        Me.rdoLong1.Name = "___nee9040f65c341855e070ff43"
        Me.rdoLong1.Size = New System.Drawing.Size(48, 17)
        Me.rdoLong1.TabIndex = 15
        Me.rdoLong1.Text = "LONG"
        Me.rdoLong1.UseVisualStyleBackColor = True
        '
        'rdoShort1
        '
        Me.rdoShort1.AutoSize = True
        Me.rdoShort1.Checked = True
        Me.rdoShort1.Location = New System.Drawing.Point(11, 16)
        Me.rdoShort1.Name = "___n8655173af1ec080de2dae0c6"
        Me.rdoShort1.Size = New System.Drawing.Size(45, 17)
        Me.rdoShort1.TabIndex = 16
        Me.rdoShort1.TabStop = True
        Me.rdoShort1.Text = "SHORT"
        Me.rdoShort1.UseVisualStyleBackColor = True
        '
        'btnReport
        '
        Me.btnReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReport.Image = Global.NORROTIA.My.Resources.Resources.Report
        Me.btnReport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReport.Location = New System.Drawing.Point(-1000, 5)
        Me.btnReport.Name = "___ndbc1b4c900ffe48d575b5da5"
        Me.btnReport.Size = New System.Drawing.Size(0, 0)
        Me.btnReport.TabIndex = 244
        Me.btnReport.Text = "Report"
        Me.btnReport.UseVisualStyleBackColor = True
        '
        'lblRockDatabase
        '
        Me.lblRockDatabase.AutoSize = True
        Me.lblRockDatabase.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRockDatabase.ForeColor = System.Drawing.Color.Green
        Me.lblRockDatabase.Location = New System.Drawing.Point(123, 469)
        Me.lblRockDatabase.Margin = New System.Windows.Forms.Padding(3, 1, 3, 0)
        Me.lblRockDatabase.Name = "___n084fed08b978af4d7d196a74"
        Me.lblRockDatabase.Size = New System.Drawing.Size(142, 20)
        Me.lblRockDatabase.TabIndex = 246
        Me.lblRockDatabase.Text = "ROCK Database"
        Me.lblRockDatabase.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTrsDatabase
        '
        Me.lblTrsDatabase.AutoSize = True
        Me.lblTrsDatabase.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrsDatabase.ForeColor = System.Drawing.Color.Green
        Me.lblTrsDatabase.Location = New System.Drawing.Point(132, 525)
        Me.lblTrsDatabase.Margin = New System.Windows.Forms.Padding(9, 0, 3, 8)
        Me.lblTrsDatabase.Name = "___ne52d9c508c502347344d8c07"
        Me.lblTrsDatabase.Size = New System.Drawing.Size(133, 20)
        Me.lblTrsDatabase.TabIndex = 247
        Me.lblTrsDatabase.Text = "TRS Database"
        '
        'lblSmartDatabase
        '
        Me.lblSmartDatabase.AutoSize = True
        Me.lblSmartDatabase.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSmartDatabase.ForeColor = System.Drawing.Color.Green
        Me.lblSmartDatabase.Location = New System.Drawing.Point(113, 497)
        Me.lblSmartDatabase.Margin = New System.Windows.Forms.Padding(9, 1, 3, 6)
        Me.lblSmartDatabase.Name = "___ne77b9a9ae9e30b0dbdb6f510"
        Me.lblSmartDatabase.Size = New System.Drawing.Size(152, 20)
        Me.lblSmartDatabase.TabIndex = 248
        Me.lblSmartDatabase.Text = "SMART Database"
        Me.lblSmartDatabase.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSaveAndExit
        '
        Me.btnSaveAndExit.BackColor = System.Drawing.Color.Transparent
        Me.btnSaveAndExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveAndExit.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btnSaveAndExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveAndExit.Location = New System.Drawing.Point(260, 540)
        Me.btnSaveAndExit.Name = "___n67586e98fad27da0b9968bc0"
        Me.btnSaveAndExit.Size = New System.Drawing.Size(161, 23)
        Me.btnSaveAndExit.TabIndex = 249
        Me.btnSaveAndExit.Text = "&Save and Exit"
        Me.btnSaveAndExit.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(427, 540)
        Me.btnExit.Name = "___nca358758f6d27e6cf4527293"
        Me.btnExit.Size = New System.Drawing.Size(86, 23)
        Me.btnExit.TabIndex = 250
        Me.btnExit.Text = "&Exit    "
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'bgwWorker
        '
        Me.bgwWorker.WorkerSupportsCancellation = True
        '
        'cmsGrid
        '
        Me.cmsGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRemoveCustomer})
        Me.cmsGrid.Name = "___n2b4c342f5433ebe591a1da77"
        Me.cmsGrid.Size = New System.Drawing.Size(231, 26)
        '
        'mnuRemoveCustomer
        '
        Me.mnuRemoveCustomer.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.mnuRemoveCustomer.Name = "___n01ba4719c80b6fe911b091a7"
        Me.mnuRemoveCustomer.Size = New System.Drawing.Size(230, 22)
        Me.mnuRemoveCustomer.Text = "Remove Customer's Information"
        '
        'FormADT_1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 569)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormADT_1"
        Me.Text = "Form ADT-1"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.tabMain.ResumeLayout(False)
        Me.tabTransactionView.ResumeLayout(False)
        Me.grpTransaction.ResumeLayout(False)
        Me.grpTransaction.PerformLayout()
        Me.grpOption5.ResumeLayout(False)
        Me.grpOption5.PerformLayout()
        Me.grpOption4.ResumeLayout(False)
        Me.grpOption4.PerformLayout()
        Me.grpOption3.ResumeLayout(False)
        Me.grpOption3.PerformLayout()
        Me.grpOption2.ResumeLayout(False)
        Me.grpOption2.PerformLayout()
        CType(Me.dgvCustomers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOption1.ResumeLayout(False)
        Me.grpOption1.PerformLayout()
        Me.cmsGrid.ResumeLayout(False)
        Me.IncarcareDate = New System.ComponentModel.BackgroundWorker()
        Me.adt1_cmdInsert = New System.Windows.Forms.Button()
        Me.adt1_dg1_DataGridView = New System.Windows.Forms.DataGridView()
        Me.adt1_cmdCancel = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.GNM1 = New System.Windows.Forms.DataGridView()
        Me.tlb_windows = New System.Windows.Forms.Button()
        Me.TextBox25 = New WebControl.WebTextBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.Btn_Checklist = New System.Windows.Forms.Button()
        Me.Toolstripbtn_Version = New System.Windows.Forms.Button()
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.btn_GeneratePDF = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip()
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb_DigiSignBy = New WebControl.WebCombo()
        Me.Txt_date = New System.Windows.Forms.DateTimePicker()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbl_DigiSignBy = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lbl_Dated = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbl_ResoNo = New System.Windows.Forms.Label()
        Me.txt_ResoNo = New WebControl.WebTextBox()
        Me.lbl_Verification = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Txt_Resions = New WebControl.WebTextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblResions = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.reb_jointAddress = New System.Windows.Forms.RadioButton()
        Me.rubjointAuditor = New System.Windows.Forms.RadioButton()
        Me.lbl_Mentation = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rb_subNo = New System.Windows.Forms.RadioButton()
        Me.rb_subYes = New System.Windows.Forms.RadioButton()
        Me.lbl_Membership = New System.Windows.Forms.Label()
        Me.Txt_Membership = New WebControl.WebTextBox()
        Me.grup_Auditor = New System.Windows.Forms.GroupBox()
        Me.reb_casualvancy_No = New System.Windows.Forms.RadioButton()
        Me.rubcasualvancy = New System.Windows.Forms.RadioButton()
        Me.grup_IN_Aud = New System.Windows.Forms.GroupBox()
        Me.Reb_Auditorfrm_NO = New System.Windows.Forms.RadioButton()
        Me.rub_perrson = New System.Windows.Forms.RadioButton()
        Me.lblperson = New System.Windows.Forms.Label()
        Me.lblSrn = New System.Windows.Forms.Label()
        Me.lblcasualvancy = New System.Windows.Forms.Label()
        Me.TxtSRNK = New WebControl.WebTextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.grd_AuditorDetails = New GenericDataGridView.GenericDataGridView()
        Me.txt_auditorApp = New WebControl.WebTextBox()
        Me.lbldateAgm = New System.Windows.Forms.Label()
        Me.Dateappontment = New System.Windows.Forms.DateTimePicker()
        Me.dtp_Dated = New System.Windows.Forms.DateTimePicker()
        Me.lblDateAppointment = New System.Windows.Forms.Label()
        Me.lblNoAuditor = New System.Windows.Forms.Label()
        Me.lbljointAuditor = New System.Windows.Forms.Label()
        Me.lblAgm = New System.Windows.Forms.Label()
        Me.lbl_ChangeInIndusAct = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Reb_AGM_No = New System.Windows.Forms.RadioButton()
        Me.rub_AGM = New System.Windows.Forms.RadioButton()
        Me.dtpTxtmentation = New System.Windows.Forms.DateTimePicker()
        Me.Column2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CmbAuditorName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.btn_DetallsAuditors = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_Attach = New System.Windows.Forms.Button()
        Me.btn_UplTemp = New System.Windows.Forms.Button()
        Me.CheckBox37 = New System.Windows.Forms.CheckBox()
        Me.rdobx6ba = New WebControl.WebCheckBox()
        Me.dgvAuditorDetails = New GenericDataGridView.GenericDataGridView()
        Me.CMB50 = New WebControl.WebCombo()
        Me.chk_trimestrul = New WebControl.WebCheckBox()
        Me.chk_valoareDec = New WebControl.WebCheckBox()
        Me.chk_UnitateBit = New WebControl.WebCheckBox()
        Me.chk_Unitate = New WebControl.WebCheckBox()
        Me.chk_Asociatia = New WebControl.WebCheckBox()
        Me.rbt_DaTrim = New WebControl.WebCheckBox()
        Me.rbt_DaInt = New WebControl.WebCheckBox()
        Me.rbt_NuInt = New WebControl.WebCheckBox()
        Me.adt1_txtCNPAdmin = New System.Windows.Forms.Button()
        Me.txt_nr_tel = New WebControl.WebTextBox()
        Me.rtxt_txt1 = New WebControl.WebTextBox()
        Me.chk_ProcTVa = New WebControl.WebCheckBox()
        Me.rtxt_TxtBdA = New WebControl.WebTextBox()
        Me.cbo_aie = New WebControl.WebCheckBox()
        Me.cboaieA = New WebControl.WebTextBox()
        Me.TextBox32 = New WebControl.WebTextBox()
        Me.CheckBox70 = New System.Windows.Forms.CheckBox()
        Me.CheckBox36 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox71 = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox86 = New System.Windows.Forms.CheckBox()
        Me.TextBox22 = New WebControl.WebTextBox()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.TextBox20 = New WebControl.WebTextBox()
        Me.TextBox21 = New WebControl.WebTextBox()
        Me.DateTimePicker7 = New System.Windows.Forms.DateTimePicker()
        Me.Cboauditortype = New WebControl.WebCombo()
        Me.CmbIns_sub_Comp_particular = New WebControl.WebTextBox()
        PlaceItems()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents IncarcareDate As System.ComponentModel.BackgroundWorker
    Friend WithEvents adt1_cmdInsert As System.Windows.Forms.Button
    Friend WithEvents adt1_dg1_DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents adt1_cmdCancel As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents GNM1 As System.Windows.Forms.DataGridView
    Friend WithEvents tlb_windows As System.Windows.Forms.Button
    Friend WithEvents TextBox25 As WebControl.WebTextBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_Checklist As System.Windows.Forms.Button
    Friend WithEvents Toolstripbtn_Version As System.Windows.Forms.Button
    Friend WithEvents bgwWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents txtUnitsInvolved As WebControl.WebTextBox
    Friend WithEvents dgvCustomers As GenericDataGridView.GenericDataGridView
    Friend WithEvents CheckBox37 As System.Windows.Forms.CheckBox
    Friend WithEvents tabTransactionView As System.Windows.Forms.TabPage
    Friend WithEvents dtpLockDateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpLockDateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents grpTransaction As System.Windows.Forms.GroupBox
    Friend WithEvents lblLockDateFrom As System.Windows.Forms.Label
    Friend WithEvents grpOption5 As System.Windows.Forms.GroupBox
    Friend WithEvents lblLockDateTo As System.Windows.Forms.Label
    Friend WithEvents grpOption4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblLocked As System.Windows.Forms.Label
    Friend WithEvents grpOption3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents grpOption2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSellerPurchaser As System.Windows.Forms.Label
    Friend WithEvents grpOption1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoLong1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoShort1 As System.Windows.Forms.RadioButton
    Friend WithEvents cmsGrid As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnReport As System.Windows.Forms.Button
    Friend WithEvents lblRockDatabase As System.Windows.Forms.Label
    Friend WithEvents lblTrsDatabase As System.Windows.Forms.Label
    Friend WithEvents pnlMain As UIComponents.GradientPanel
    Friend WithEvents lblSmartDatabase As System.Windows.Forms.Label
    Friend WithEvents btnSaveAndExit As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnPrint2 As System.Windows.Forms.Button
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents mnuRemoveCustomer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dtpDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblMandatory1 As System.Windows.Forms.Label
    Friend WithEvents cmbHidden As WebControl.WebCombo
    Friend WithEvents dtpDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblMandatory2 As System.Windows.Forms.Label
    Friend WithEvents lblMandatory3 As System.Windows.Forms.Label
    Friend WithEvents lblMandatory4 As System.Windows.Forms.Label
    Friend WithEvents lblMandatory5 As System.Windows.Forms.Label
    Friend WithEvents lblSharePrice As System.Windows.Forms.Label
    Friend WithEvents lblMandatory6 As System.Windows.Forms.Label
    Friend WithEvents lblMandatory7 As System.Windows.Forms.Label
    Friend WithEvents lblUnrealisedGainLoss As System.Windows.Forms.Label
    Friend WithEvents lblMandatory8 As System.Windows.Forms.Label
    Friend WithEvents lblMandatory9 As System.Windows.Forms.Label
    Friend WithEvents lblMarketExchange As System.Windows.Forms.Label
    Friend WithEvents txtAmount As WebControl.WebTextBox
    Friend WithEvents lblLastTransactedPrice As System.Windows.Forms.Label
    Friend WithEvents lblMandatory10 As System.Windows.Forms.Label
    Friend WithEvents txtUnitHoldings As WebControl.WebTextBox
    Friend WithEvents lblMandatory11 As System.Windows.Forms.Label
    Friend WithEvents lblUnitHoldings As System.Windows.Forms.Label
    Friend WithEvents lblLongShortPosition As System.Windows.Forms.Label
    Friend WithEvents lblMandatory12 As System.Windows.Forms.Label
    Friend WithEvents lblUnitsExpired As System.Windows.Forms.Label
    Friend WithEvents txtUnitsExpired As WebControl.WebTextBox
    Friend WithEvents lblCustomerMargins As System.Windows.Forms.Label
    Friend WithEvents lblAmountSettled As System.Windows.Forms.Label
    Friend WithEvents lblUnitsInvolved As System.Windows.Forms.Label
    Friend WithEvents lblMandatory13 As System.Windows.Forms.Label
    Friend WithEvents txtHidden As WebControl.WebTextBox
    Friend WithEvents lblAccountNo As System.Windows.Forms.Label
    Friend WithEvents rdoLong5 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoShort5 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoLong4 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoShort4 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoLong3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoShort3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoLong2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoShort2 As System.Windows.Forms.RadioButton
    Friend WithEvents colSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colAccNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CalendarColumn1 As WebControlCS.GroupDataGridView.CalendarColumn
    Friend WithEvents CalendarColumn2 As WebControlCS.GroupDataGridView.CalendarColumn
    Friend WithEvents colDesignatedFIs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHoldingType As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colClientDetails As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colClientReferenceNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTransactionStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rdobx6ba As WebControl.WebCheckBox
    Friend WithEvents dgvAuditorDetails As GenericDataGridView.GenericDataGridView
    Friend WithEvents CMB50 As WebControl.WebCombo
    Friend WithEvents chk_trimestrul As WebControl.WebCheckBox
    Friend WithEvents chk_valoareDec As WebControl.WebCheckBox
    Friend WithEvents chk_UnitateBit As WebControl.WebCheckBox
    Friend WithEvents chk_Unitate As WebControl.WebCheckBox
    Friend WithEvents chk_Asociatia As WebControl.WebCheckBox
    Friend WithEvents rbt_DaTrim As WebControl.WebCheckBox
    Friend WithEvents rbt_DaInt As WebControl.WebCheckBox
    Friend WithEvents rbt_NuInt As WebControl.WebCheckBox
    Friend WithEvents adt1_txtCNPAdmin As System.Windows.Forms.Button
    Friend WithEvents txt_nr_tel As WebControl.WebTextBox
    Friend WithEvents rtxt_txt1 As WebControl.WebTextBox
    Friend WithEvents chk_ProcTVa As WebControl.WebCheckBox
    Friend WithEvents rtxt_TxtBdA As WebControl.WebTextBox
    Friend WithEvents cbo_aie As WebControl.WebCheckBox
    Friend WithEvents cboaieA As WebControl.WebTextBox
    Friend WithEvents TextBox32 As WebControl.WebTextBox
    Friend WithEvents CheckBox70 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox36 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox71 As System.Windows.Forms.CheckBox
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox86 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox22 As WebControl.WebTextBox
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox20 As WebControl.WebTextBox
    Friend WithEvents TextBox21 As WebControl.WebTextBox
    Friend WithEvents DateTimePicker7 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Cboauditortype As WebControl.WebCombo
    Friend WithEvents CmbIns_sub_Comp_particular As WebControl.WebTextBox
End Class
