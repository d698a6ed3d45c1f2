Partial Class frm_SharePaymentDetail
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim BalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_SharePaymentDetail))
        Me._GradientPanel1 = New UIComponents.GradientPanel()
        Me._btnInsertCMPNY = New System.Windows.Forms.Button()
        Me._GroupBox3 = New System.Windows.Forms.GroupBox()
        Me._ChoiceSplit = New System.Windows.Forms.CheckBox()
        Me._ChoiceNoSplit = New System.Windows.Forms.CheckBox()
        Me._grdShareAllocation = New GenericDataGridView.GenericDataGridView(Me.components)
        Me._Shares_X002E_Id = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me._Shares_X002E_ScheduleId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._Shares_X002E_Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._Shares_X002E_ArithmeticLogicId_X002E_Label = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._GCP_X002E_ComplexName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._Shares_Allocated_X002E_NoOfShares = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._GCP_X002E_ConceptNameValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._GCP_X002E_LabelValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._GCTName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._GCTGCT_X002E_LabelCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._CNTXT_X002E_EndDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._DelFlag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._GroupBox1 = New System.Windows.Forms.GroupBox()
        Me._Label4 = New System.Windows.Forms.Label()
        Me._lblShareholderIdentity = New System.Windows.Forms.Label()
        Me._GroupBox16 = New System.Windows.Forms.GroupBox()
        Me._Label7 = New System.Windows.Forms.Label()
        Me._txtUnitPrice_X002E_Value = New WebControl.WebTextBox()
        Me._txtNoOfShares_X002E_Value = New WebControl.WebTextBox()
        Me._Label6 = New System.Windows.Forms.Label()
        Me._Label9 = New System.Windows.Forms.Label()
        Me._Label5 = New System.Windows.Forms.Label()
        Me._GroupBox11 = New System.Windows.Forms.GroupBox()
        Me._ChoiceSharesAllotted = New System.Windows.Forms.RadioButton()
        Me._ChoiceConsiderationPayable = New System.Windows.Forms.RadioButton()
        Me._Label2 = New System.Windows.Forms.Label()
        Me._Label1 = New System.Windows.Forms.Label()
        Me._GroupBox10 = New System.Windows.Forms.GroupBox()
        Me._Label11 = New System.Windows.Forms.Label()
        Me._Label8 = New System.Windows.Forms.Label()
        Me._Label14 = New System.Windows.Forms.Label()
        Me._Share_X002E_AllotmentDateFrom_X002E_Value = New System.Windows.Forms.DateTimePicker()
        Me._Share_X002E_AllotmentDateTo_X002E_Value = New System.Windows.Forms.DateTimePicker()
        Me._Label16 = New System.Windows.Forms.Label()
        Me._Label17 = New System.Windows.Forms.Label()
        Me._Label18 = New System.Windows.Forms.Label()
        Me.chkShare_X002E_Issue_X002E_ChoiceIssued_X002E_Value = New System.Windows.Forms.CheckBox()
        Me._Share_X002E_AllotmentDate_X002E_Value = New System.Windows.Forms.DateTimePicker()
        Me._chkShare_X002E_Public_X002E_Choice_X002E_Value = New System.Windows.Forms.CheckBox()
        Me._chkShare_X002E_Prvt_X002E_Choice_X002E_Value = New System.Windows.Forms.CheckBox()
        Me._Label24 = New System.Windows.Forms.Label()
        Me._Share_X002E_AllotmentDateAsAt_X002E_Value = New System.Windows.Forms.DateTimePicker()
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c = New WebControl.WebTextBox()
        Me._Label22 = New System.Windows.Forms.Label()
        Me._Label20 = New System.Windows.Forms.Label()
        Me._Label21 = New System.Windows.Forms.Label()
        Me._cboConsiderationType = New WebControl.WebCombo()
        Me._Label3 = New System.Windows.Forms.Label()
        Me._btnClose = New System.Windows.Forms.Button()
        Me._btnSave = New System.Windows.Forms.Button()
        Me._GradientPanel1.SuspendLayout()
        Me._GroupBox3.SuspendLayout()
        CType(Me._grdShareAllocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._GroupBox1.SuspendLayout()
        Me._GroupBox16.SuspendLayout()
        Me._GroupBox11.SuspendLayout()
        Me._GroupBox10.SuspendLayout()
        Me.SuspendLayout()
        '
        '_GradientPanel1
        '
        Me._GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me._GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me._GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._GradientPanel1.Controls.Add(Me._btnInsertCMPNY)
        Me._GradientPanel1.Controls.Add(Me._GroupBox3)
        Me._GradientPanel1.Controls.Add(Me._GroupBox1)
        Me._GradientPanel1.Controls.Add(Me._Label3)
        Me._GradientPanel1.Controls.Add(Me._btnClose)
        Me._GradientPanel1.Controls.Add(Me._btnSave)
        Me._GradientPanel1.CornerType = UIComponents.CornerType.ALL_RECTANGLE
        Me._GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me._GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me._GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me._GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me._GradientPanel1.Name = "_GradientPanel1"
        Me._GradientPanel1.Size = New System.Drawing.Size(850, 680)
        Me._GradientPanel1.TabIndex = 0
        '
        '_btnInsertCMPNY
        '
        Me._btnInsertCMPNY.BackColor = System.Drawing.Color.Transparent
        Me._btnInsertCMPNY.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._btnInsertCMPNY.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me._btnInsertCMPNY.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._btnInsertCMPNY.Location = New System.Drawing.Point(16, 120)
        Me._btnInsertCMPNY.Name = "_btnInsertCMPNY"
        Me._btnInsertCMPNY.Size = New System.Drawing.Size(145, 24)
        Me._btnInsertCMPNY.TabIndex = 9
        Me._btnInsertCMPNY.Text = "Insert Consideration"
        Me._btnInsertCMPNY.UseVisualStyleBackColor = False
        '
        '_GroupBox3
        '
        Me._GroupBox3.Controls.Add(Me._ChoiceSplit)
        Me._GroupBox3.Controls.Add(Me._ChoiceNoSplit)
        Me._GroupBox3.Controls.Add(Me._grdShareAllocation)
        Me._GroupBox3.Location = New System.Drawing.Point(8, 144)
        Me._GroupBox3.Name = "_GroupBox3"
        Me._GroupBox3.Size = New System.Drawing.Size(832, 80)
        Me._GroupBox3.TabIndex = 1
        Me._GroupBox3.TabStop = False
        Me._GroupBox3.Text = "Consideration"
        '
        '_ChoiceSplit
        '
        Me._ChoiceSplit.AutoSize = True
        Me._ChoiceSplit.Location = New System.Drawing.Point(224, -72)
        Me._ChoiceSplit.Name = "_ChoiceSplit"
        Me._ChoiceSplit.Size = New System.Drawing.Size(234, 20)
        Me._ChoiceSplit.TabIndex = 9
        Me._ChoiceSplit.Text = "Split to Share Allocation by Shareholders"
        Me._ChoiceSplit.UseVisualStyleBackColor = True
        '
        '_ChoiceNoSplit
        '
        Me._ChoiceNoSplit.AutoSize = True
        Me._ChoiceNoSplit.Location = New System.Drawing.Point(224, -104)
        Me._ChoiceNoSplit.Name = "_ChoiceNoSplit"
        Me._ChoiceNoSplit.Size = New System.Drawing.Size(205, 20)
        Me._ChoiceNoSplit.TabIndex = 8
        Me._ChoiceNoSplit.Text = "Do Not Split to Share Allocation"
        Me._ChoiceNoSplit.UseVisualStyleBackColor = True
        '
        '_grdShareAllocation
        '
        Me._grdShareAllocation.AllowUserToAddRows = False
        Me._grdShareAllocation.AllowUserToDeleteRows = False
        Me._grdShareAllocation.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me._grdShareAllocation.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me._grdShareAllocation.ChangeEscape = False
        Me._grdShareAllocation.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me._grdShareAllocation.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me._grdShareAllocation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me._grdShareAllocation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me._Shares_X002E_Id, Me._Shares_X002E_ScheduleId, Me._Shares_X002E_Description, Me._Shares_X002E_ArithmeticLogicId_X002E_Label, Me._GCP_X002E_ComplexName, Me._Shares_Allocated_X002E_NoOfShares, Me._GCP_X002E_ConceptNameValue, Me._GCP_X002E_LabelValue, Me._GCTName, Me._GCTGCT_X002E_LabelCol, Me._CNTXT_X002E_EndDate, Me._DelFlag})
        Me._grdShareAllocation.DataColumns = Nothing
        Me._grdShareAllocation.DataColumnsTable = Nothing
        Me._grdShareAllocation.DataConnection = Nothing
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me._grdShareAllocation.DefaultCellStyle = DataGridViewCellStyle7
        Me._grdShareAllocation.Location = New System.Drawing.Point(9, 24)
        Me._grdShareAllocation.Name = "_grdShareAllocation"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me._grdShareAllocation.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me._grdShareAllocation.RowHeadersVisible = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.NullValue = Nothing
        Me._grdShareAllocation.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me._grdShareAllocation.Size = New System.Drawing.Size(816, 48)
        Me._grdShareAllocation.TabIndex = 0
        '
        '_Shares_X002E_Id
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.NullValue = False
        Me._Shares_X002E_Id.DefaultCellStyle = DataGridViewCellStyle5
        Me._Shares_X002E_Id.Frozen = True
        Me._Shares_X002E_Id.HeaderText = ""
        Me._Shares_X002E_Id.Name = "_Shares_X002E_Id"
        Me._Shares_X002E_Id.Width = 30
        '
        '_Shares_X002E_ScheduleId
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        Me._Shares_X002E_ScheduleId.DefaultCellStyle = DataGridViewCellStyle6
        Me._Shares_X002E_ScheduleId.Frozen = True
        Me._Shares_X002E_ScheduleId.HeaderText = "Schedule Id"
        Me._Shares_X002E_ScheduleId.Name = "_Shares_X002E_ScheduleId"
        Me._Shares_X002E_ScheduleId.ReadOnly = True
        Me._Shares_X002E_ScheduleId.Width = 80
        '
        '_Shares_X002E_Description
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
        Me._Shares_X002E_Description.DefaultCellStyle = DataGridViewCellStyle19
        Me._Shares_X002E_Description.Frozen = True
        Me._Shares_X002E_Description.HeaderText = "Description"
        Me._Shares_X002E_Description.Name = "_Shares_X002E_Description"
        Me._Shares_X002E_Description.ReadOnly = True
        '
        '_Shares_X002E_ArithmeticLogicId_X002E_Label
        '
        Me._Shares_X002E_ArithmeticLogicId_X002E_Label.Frozen = True
        Me._Shares_X002E_ArithmeticLogicId_X002E_Label.HeaderText = "Label"
        Me._Shares_X002E_ArithmeticLogicId_X002E_Label.Name = "_Shares_X002E_ArithmeticLogicId_X002E_Label"
        Me._Shares_X002E_ArithmeticLogicId_X002E_Label.ReadOnly = True
        '
        '_GCP_X002E_ComplexName
        '
        Me._GCP_X002E_ComplexName.Frozen = True
        Me._GCP_X002E_ComplexName.HeaderText = "Complex"
        Me._GCP_X002E_ComplexName.Name = "_GCP_X002E_ComplexName"
        Me._GCP_X002E_ComplexName.ReadOnly = True
        '
        '_Shares_Allocated_X002E_NoOfShares
        '
        Me._Shares_Allocated_X002E_NoOfShares.FillWeight = 150.0!
        Me._Shares_Allocated_X002E_NoOfShares.Frozen = True
        Me._Shares_Allocated_X002E_NoOfShares.HeaderText = "No. of Shares Allocated"
        Me._Shares_Allocated_X002E_NoOfShares.Name = "_Shares_Allocated_X002E_NoOfShares"
        Me._Shares_Allocated_X002E_NoOfShares.ReadOnly = True
        Me._Shares_Allocated_X002E_NoOfShares.Visible = False
        Me._Shares_Allocated_X002E_NoOfShares.Width = 150
        '
        '_GCP_X002E_ConceptNameValue
        '
        Me._GCP_X002E_ConceptNameValue.FillWeight = 150.0!
        Me._GCP_X002E_ConceptNameValue.Frozen = True
        Me._GCP_X002E_ConceptNameValue.HeaderText = "No. of Shares Allocated"
        Me._GCP_X002E_ConceptNameValue.Name = "_GCP_X002E_ConceptNameValue"
        Me._GCP_X002E_ConceptNameValue.ReadOnly = True
        Me._GCP_X002E_ConceptNameValue.Visible = False
        Me._GCP_X002E_ConceptNameValue.Width = 150
        '
        '_GCP_X002E_LabelValue
        '
        Me._GCP_X002E_LabelValue.FillWeight = 80.0!
        Me._GCP_X002E_LabelValue.HeaderText = "Share Class"
        Me._GCP_X002E_LabelValue.Name = "_GCP_X002E_LabelValue"
        Me._GCP_X002E_LabelValue.ReadOnly = True
        Me._GCP_X002E_LabelValue.Visible = False
        Me._GCP_X002E_LabelValue.Width = 80
        '
        '_GCTName
        '
        Me._GCTName.HeaderText = "No. of Shares Allocated"
        Me._GCTName.Name = "_GCTName"
        Me._GCTName.ReadOnly = True
        '
        '_GCTGCT_X002E_LabelCol
        '
        Me._GCTGCT_X002E_LabelCol.HeaderText = "Share Class"
        Me._GCTGCT_X002E_LabelCol.Name = "_GCTGCT_X002E_LabelCol"
        '
        '_CNTXT_X002E_EndDate
        '
        Me._CNTXT_X002E_EndDate.HeaderText = "EndDate"
        Me._CNTXT_X002E_EndDate.Name = "_CNTXT_X002E_EndDate"
        Me._CNTXT_X002E_EndDate.ReadOnly = True
        '
        '_DelFlag
        '
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        Me._DelFlag.DefaultCellStyle = DataGridViewCellStyle3
        Me._DelFlag.FillWeight = 50.0!
        Me._DelFlag.HeaderText = "Separator"
        Me._DelFlag.Name = "_DelFlag"
        Me._DelFlag.Visible = False
        Me._DelFlag.Width = 50
        '
        '_GroupBox1
        '
        Me._GroupBox1.Controls.Add(Me._Label4)
        Me._GroupBox1.Controls.Add(Me._lblShareholderIdentity)
        Me._GroupBox1.Controls.Add(Me._GroupBox16)
        Me._GroupBox1.Controls.Add(Me._Label9)
        Me._GroupBox1.Controls.Add(Me._Label5)
        Me._GroupBox1.Controls.Add(Me._GroupBox11)
        Me._GroupBox1.Controls.Add(Me._Label2)
        Me._GroupBox1.Controls.Add(Me._Label1)
        Me._GroupBox1.Controls.Add(Me._GroupBox10)
        Me._GroupBox1.Controls.Add(Me._Label24)
        Me._GroupBox1.Controls.Add(Me._Share_X002E_AllotmentDateAsAt_X002E_Value)
        Me._GroupBox1.Controls.Add(Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c)
        Me._GroupBox1.Controls.Add(Me._Label22)
        Me._GroupBox1.Controls.Add(Me._Label20)
        Me._GroupBox1.Controls.Add(Me._Label21)
        Me._GroupBox1.Controls.Add(Me._cboConsiderationType)
        Me._GroupBox1.Location = New System.Drawing.Point(8, 240)
        Me._GroupBox1.Name = "_GroupBox1"
        Me._GroupBox1.Size = New System.Drawing.Size(832, 408)
        Me._GroupBox1.TabIndex = 2
        Me._GroupBox1.TabStop = False
        '
        '_Label4
        '
        Me._Label4.AutoSize = True
        Me._Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label4.Location = New System.Drawing.Point(8, 376)
        Me._Label4.Name = "_Label4"
        Me._Label4.Size = New System.Drawing.Size(109, 16)
        Me._Label4.TabIndex = 15
        Me._Label4.Text = "Name of Company"
        '
        '_lblShareholderIdentity
        '
        Me._lblShareholderIdentity.AutoSize = True
        Me._lblShareholderIdentity.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblShareholderIdentity.Location = New System.Drawing.Point(8, 352)
        Me._lblShareholderIdentity.Name = "_lblShareholderIdentity"
        Me._lblShareholderIdentity.Size = New System.Drawing.Size(176, 16)
        Me._lblShareholderIdentity.TabIndex = 16
        Me._lblShareholderIdentity.Text = "Identification/Resident/Registration"
        '
        '_GroupBox16
        '
        Me._GroupBox16.Controls.Add(Me._Label7)
        Me._GroupBox16.Controls.Add(Me._txtUnitPrice_X002E_Value)
        Me._GroupBox16.Controls.Add(Me._txtNoOfShares_X002E_Value)
        Me._GroupBox16.Controls.Add(Me._Label6)
        Me._GroupBox16.Location = New System.Drawing.Point(8, 16)
        Me._GroupBox16.Name = "_GroupBox16"
        Me._GroupBox16.Size = New System.Drawing.Size(816, 80)
        Me._GroupBox16.TabIndex = 0
        Me._GroupBox16.TabStop = False
        Me._GroupBox16.Text = "Shares Allotted"
        '
        '_Label7
        '
        Me._Label7.AutoSize = True
        Me._Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label7.Location = New System.Drawing.Point(312, 48)
        Me._Label7.Name = "_Label7"
        Me._Label7.Size = New System.Drawing.Size(20, 16)
        Me._Label7.TabIndex = 3
        Me._Label7.Tag = "MANDATORY"
        Me._Label7.Text = "RM"
        '
        '_txtUnitPrice_X002E_Value
        '
        Me._txtUnitPrice_X002E_Value.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.AF_NUMBERS
        Me._txtUnitPrice_X002E_Value.BackColor = System.Drawing.Color.LightGray
        Me._txtUnitPrice_X002E_Value.Backcolor1 = System.Drawing.Color.LightGray
        Me._txtUnitPrice_X002E_Value.ConnectToListView = False
        Me._txtUnitPrice_X002E_Value.CustomInputTypeString = Nothing
        Me._txtUnitPrice_X002E_Value.Enabled = False
        Me._txtUnitPrice_X002E_Value.EnterColor = System.Drawing.Color.White
        Me._txtUnitPrice_X002E_Value.EnterFocusColor = System.Drawing.Color.Lavender
        Me._txtUnitPrice_X002E_Value.EnterForeColor = System.Drawing.Color.Black
        Me._txtUnitPrice_X002E_Value.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtUnitPrice_X002E_Value.ForeColor = System.Drawing.Color.Black
        Me._txtUnitPrice_X002E_Value.HelpString = ""
        Me._txtUnitPrice_X002E_Value.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.CUSTOM
        Me._txtUnitPrice_X002E_Value.IsValidated = False
        Me._txtUnitPrice_X002E_Value.LeaveColor = System.Drawing.Color.White
        Me._txtUnitPrice_X002E_Value.LeaveFocusColor = System.Drawing.Color.White
        Me._txtUnitPrice_X002E_Value.LeaveForeColor = System.Drawing.Color.Black
        Me._txtUnitPrice_X002E_Value.ListView = Nothing
        Me._txtUnitPrice_X002E_Value.Location = New System.Drawing.Point(352, 40)
        Me._txtUnitPrice_X002E_Value.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me._txtUnitPrice_X002E_Value.MandatoryField = False
        Me._txtUnitPrice_X002E_Value.Max = 9.99999999999999E+18R
        Me._txtUnitPrice_X002E_Value.Min = -9.99999999999999E+18R
        Me._txtUnitPrice_X002E_Value.Name = "_txtUnitPrice_X002E_Value"
        Me._txtUnitPrice_X002E_Value.OnEnterBackMoveFocus = False
        Me._txtUnitPrice_X002E_Value.OnLeftRightMoveFocus = False
        Me._txtUnitPrice_X002E_Value.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.WT_DEFINEPRECISION
        Me._txtUnitPrice_X002E_Value.ReadOnly = False
        Me._txtUnitPrice_X002E_Value.RegularExpression = Nothing
        Me._txtUnitPrice_X002E_Value.RegularExpressionErrorMessage = Nothing
        Me._txtUnitPrice_X002E_Value.SearchColumnIndex = 0
        Me._txtUnitPrice_X002E_Value.ShowHelp = True
        Me._txtUnitPrice_X002E_Value.ShowMessage = False
        Me._txtUnitPrice_X002E_Value.Size = New System.Drawing.Size(120, 20)
        Me._txtUnitPrice_X002E_Value.TabIndex = 1
        Me._txtUnitPrice_X002E_Value.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        '_txtNoOfShares_X002E_Value
        '
        Me._txtNoOfShares_X002E_Value.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.AF_NUMBERS
        Me._txtNoOfShares_X002E_Value.BackColor = System.Drawing.Color.LightGray
        Me._txtNoOfShares_X002E_Value.Backcolor1 = System.Drawing.Color.LightGray
        Me._txtNoOfShares_X002E_Value.ConnectToListView = False
        Me._txtNoOfShares_X002E_Value.CustomInputTypeString = Nothing
        Me._txtNoOfShares_X002E_Value.Enabled = False
        Me._txtNoOfShares_X002E_Value.EnterColor = System.Drawing.Color.White
        Me._txtNoOfShares_X002E_Value.EnterFocusColor = System.Drawing.Color.Lavender
        Me._txtNoOfShares_X002E_Value.EnterForeColor = System.Drawing.Color.Black
        Me._txtNoOfShares_X002E_Value.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtNoOfShares_X002E_Value.ForeColor = System.Drawing.Color.Black
        Me._txtNoOfShares_X002E_Value.HelpString = ""
        Me._txtNoOfShares_X002E_Value.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.CUSTOM
        Me._txtNoOfShares_X002E_Value.IsValidated = False
        Me._txtNoOfShares_X002E_Value.LeaveColor = System.Drawing.Color.White
        Me._txtNoOfShares_X002E_Value.LeaveFocusColor = System.Drawing.Color.White
        Me._txtNoOfShares_X002E_Value.LeaveForeColor = System.Drawing.Color.Black
        Me._txtNoOfShares_X002E_Value.ListView = Nothing
        Me._txtNoOfShares_X002E_Value.Location = New System.Drawing.Point(144, 40)
        Me._txtNoOfShares_X002E_Value.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me._txtNoOfShares_X002E_Value.MandatoryField = False
        Me._txtNoOfShares_X002E_Value.Max = 9.99999999999999E+18R
        Me._txtNoOfShares_X002E_Value.Min = -9.99999999999999E+18R
        Me._txtNoOfShares_X002E_Value.Name = "_txtNoOfShares_X002E_Value"
        Me._txtNoOfShares_X002E_Value.OnEnterBackMoveFocus = False
        Me._txtNoOfShares_X002E_Value.OnLeftRightMoveFocus = False
        Me._txtNoOfShares_X002E_Value.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.WT_DEFINEPRECISION
        Me._txtNoOfShares_X002E_Value.ReadOnly = False
        Me._txtNoOfShares_X002E_Value.RegularExpression = Nothing
        Me._txtNoOfShares_X002E_Value.RegularExpressionErrorMessage = Nothing
        Me._txtNoOfShares_X002E_Value.SearchColumnIndex = 0
        Me._txtNoOfShares_X002E_Value.ShowHelp = True
        Me._txtNoOfShares_X002E_Value.ShowMessage = False
        Me._txtNoOfShares_X002E_Value.Size = New System.Drawing.Size(120, 20)
        Me._txtNoOfShares_X002E_Value.TabIndex = 0
        Me._txtNoOfShares_X002E_Value.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        '_Label6
        '
        Me._Label6.AutoSize = True
        Me._Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label6.Location = New System.Drawing.Point(488, 48)
        Me._Label6.Name = "_Label6"
        Me._Label6.Size = New System.Drawing.Size(20, 16)
        Me._Label6.TabIndex = 2
        Me._Label6.Tag = "MANDATORY"
        Me._Label6.Text = "RM"
        '
        '_Label9
        '
        Me._Label9.AutoSize = True
        Me._Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label9.Location = New System.Drawing.Point(264, 48)
        Me._Label9.Name = "_Label9"
        Me._Label9.Size = New System.Drawing.Size(16, 16)
        Me._Label9.TabIndex = 1
        Me._Label9.Text = "@"
        '
        '_Label5
        '
        Me._Label5.AutoSize = True
        Me._Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label5.Location = New System.Drawing.Point(16, 48)
        Me._Label5.Name = "_Label5"
        Me._Label5.Size = New System.Drawing.Size(103, 16)
        Me._Label5.TabIndex = 0
        Me._Label5.Text = "No. of Shares Alot"
        '
        '_GroupBox11
        '
        Me._GroupBox11.Controls.Add(Me._ChoiceSharesAllotted)
        Me._GroupBox11.Controls.Add(Me._ChoiceConsiderationPayable)
        Me._GroupBox11.Location = New System.Drawing.Point(200, 320)
        Me._GroupBox11.Name = "_GroupBox11"
        Me._GroupBox11.Size = New System.Drawing.Size(624, 24)
        Me._GroupBox11.TabIndex = 11
        Me._GroupBox11.TabStop = False
        '
        '_ChoiceSharesAllotted
        '
        Me._ChoiceSharesAllotted.AutoSize = True
        Me._ChoiceSharesAllotted.Location = New System.Drawing.Point(312, 8)
        Me._ChoiceSharesAllotted.Name = "_ChoiceSharesAllotted"
        Me._ChoiceSharesAllotted.Size = New System.Drawing.Size(223, 20)
        Me._ChoiceSharesAllotted.TabIndex = 1
        Me._ChoiceSharesAllotted.TabStop = True
        Me._ChoiceSharesAllotted.Text = "Equivalent to Number of Shares Allotted"
        Me._ChoiceSharesAllotted.UseVisualStyleBackColor = True
        '
        '_ChoiceConsiderationPayable
        '
        Me._ChoiceConsiderationPayable.AutoSize = True
        Me._ChoiceConsiderationPayable.Location = New System.Drawing.Point(0, 8)
        Me._ChoiceConsiderationPayable.Name = "_ChoiceConsiderationPayable"
        Me._ChoiceConsiderationPayable.Size = New System.Drawing.Size(136, 20)
        Me._ChoiceConsiderationPayable.TabIndex = 0
        Me._ChoiceConsiderationPayable.TabStop = True
        Me._ChoiceConsiderationPayable.Text = "Actual Consideration"
        Me._ChoiceConsiderationPayable.UseVisualStyleBackColor = True
        '
        '_Label2
        '
        Me._Label2.AutoSize = True
        Me._Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2.Location = New System.Drawing.Point(8, 312)
        Me._Label2.Name = "_Label2"
        Me._Label2.Size = New System.Drawing.Size(165, 16)
        Me._Label2.TabIndex = 10
        Me._Label2.Text = "Equivalent to Actual Consideration"
        '
        '_Label1
        '
        Me._Label1.AutoSize = True
        Me._Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1.Location = New System.Drawing.Point(8, 336)
        Me._Label1.Name = "_Label1"
        Me._Label1.Size = New System.Drawing.Size(182, 16)
        Me._Label1.TabIndex = 14
        Me._Label1.Text = "Equivalent to No. of Shares Allotted"
        '
        '_GroupBox10
        '
        Me._GroupBox10.Controls.Add(Me._Label11)
        Me._GroupBox10.Controls.Add(Me._Label8)
        Me._GroupBox10.Controls.Add(Me._Label14)
        Me._GroupBox10.Controls.Add(Me._Share_X002E_AllotmentDateFrom_X002E_Value)
        Me._GroupBox10.Controls.Add(Me._Share_X002E_AllotmentDateTo_X002E_Value)
        Me._GroupBox10.Controls.Add(Me._Label16)
        Me._GroupBox10.Controls.Add(Me._Label17)
        Me._GroupBox10.Controls.Add(Me._Label18)
        Me._GroupBox10.Controls.Add(Me.chkShare_X002E_Issue_X002E_ChoiceIssued_X002E_Value)
        Me._GroupBox10.Controls.Add(Me._Share_X002E_AllotmentDate_X002E_Value)
        Me._GroupBox10.Controls.Add(Me._chkShare_X002E_Public_X002E_Choice_X002E_Value)
        Me._GroupBox10.Controls.Add(Me._chkShare_X002E_Prvt_X002E_Choice_X002E_Value)
        Me._GroupBox10.Location = New System.Drawing.Point(8, 104)
        Me._GroupBox10.Name = "_GroupBox10"
        Me._GroupBox10.Size = New System.Drawing.Size(816, 200)
        Me._GroupBox10.TabIndex = 1
        Me._GroupBox10.TabStop = False
        Me._GroupBox10.Text = "Share Allotment"
        '
        '_Label11
        '
        Me._Label11.AutoSize = True
        Me._Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label11.Location = New System.Drawing.Point(24, 144)
        Me._Label11.Name = "_Label11"
        Me._Label11.Size = New System.Drawing.Size(131, 16)
        Me._Label11.TabIndex = 8
        Me._Label11.Tag = "MANDATORY"
        Me._Label11.Text = "Class of Share Allotted"
        '
        '_Label8
        '
        Me._Label8.AutoSize = True
        Me._Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label8.Location = New System.Drawing.Point(24, 88)
        Me._Label8.Name = "_Label8"
        Me._Label8.Size = New System.Drawing.Size(63, 16)
        Me._Label8.TabIndex = 4
        Me._Label8.Tag = "MANDATORY"
        Me._Label8.Text = "Allotted as"
        '
        '_Label14
        '
        Me._Label14.AutoSize = True
        Me._Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label14.Location = New System.Drawing.Point(184, 112)
        Me._Label14.Name = "_Label14"
        Me._Label14.Size = New System.Drawing.Size(36, 16)
        Me._Label14.TabIndex = 5
        Me._Label14.Tag = "MANDATORY"
        Me._Label14.Text = "Date "
        '
        '_Share_X002E_AllotmentDateFrom_X002E_Value
        '
        Me._Share_X002E_AllotmentDateFrom_X002E_Value.Checked = False
        Me._Share_X002E_AllotmentDateFrom_X002E_Value.CustomFormat = "dd-MMM-yyyy"
        Me._Share_X002E_AllotmentDateFrom_X002E_Value.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me._Share_X002E_AllotmentDateFrom_X002E_Value.Location = New System.Drawing.Point(520, 56)
        Me._Share_X002E_AllotmentDateFrom_X002E_Value.Name = "_Share_X002E_AllotmentDateFrom_X002E_Value"
        Me._Share_X002E_AllotmentDateFrom_X002E_Value.ShowCheckBox = True
        Me._Share_X002E_AllotmentDateFrom_X002E_Value.Size = New System.Drawing.Size(136, 20)
        Me._Share_X002E_AllotmentDateFrom_X002E_Value.TabIndex = 35
        '
        '_Share_X002E_AllotmentDateTo_X002E_Value
        '
        Me._Share_X002E_AllotmentDateTo_X002E_Value.Checked = False
        Me._Share_X002E_AllotmentDateTo_X002E_Value.CustomFormat = "dd-MMM-yyyy"
        Me._Share_X002E_AllotmentDateTo_X002E_Value.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me._Share_X002E_AllotmentDateTo_X002E_Value.Location = New System.Drawing.Point(520, 168)
        Me._Share_X002E_AllotmentDateTo_X002E_Value.Name = "_Share_X002E_AllotmentDateTo_X002E_Value"
        Me._Share_X002E_AllotmentDateTo_X002E_Value.ShowCheckBox = True
        Me._Share_X002E_AllotmentDateTo_X002E_Value.Size = New System.Drawing.Size(136, 20)
        Me._Share_X002E_AllotmentDateTo_X002E_Value.TabIndex = 34
        '
        '_Label16
        '
        Me._Label16.AutoSize = True
        Me._Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label16.Location = New System.Drawing.Point(184, 16)
        Me._Label16.Name = "_Label16"
        Me._Label16.Size = New System.Drawing.Size(145, 16)
        Me._Label16.TabIndex = 3
        Me._Label16.Tag = "MANDATORY"
        Me._Label16.Text = "Public/Private Limited"
        '
        '_Label17
        '
        Me._Label17.AutoSize = True
        Me._Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label17.Location = New System.Drawing.Point(472, 16)
        Me._Label17.Name = "_Label17"
        Me._Label17.Size = New System.Drawing.Size(36, 16)
        Me._Label17.TabIndex = 2
        Me._Label17.Tag = "MANDATORY"
        Me._Label17.Text = "Date "
        '
        '_Label18
        '
        Me._Label18.AutoSize = True
        Me._Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label18.Location = New System.Drawing.Point(24, 16)
        Me._Label18.Name = "_Label18"
        Me._Label18.Size = New System.Drawing.Size(69, 16)
        Me._Label18.TabIndex = 1
        Me._Label18.Tag = "MANDATORY"
        Me._Label18.Text = "Share Issue"
        '
        'chkShare_X002E_Issue_X002E_ChoiceIssued_X002E_Value
        '
        Me.chkShare_X002E_Issue_X002E_ChoiceIssued_X002E_Value.AutoSize = True
        Me.chkShare_X002E_Issue_X002E_ChoiceIssued_X002E_Value.Enabled = False
        Me.chkShare_X002E_Issue_X002E_ChoiceIssued_X002E_Value.Location = New System.Drawing.Point(160, 112)
        Me.chkShare_X002E_Issue_X002E_ChoiceIssued_X002E_Value.Name = "chkShare_X002E_Issue_X002E_ChoiceIssued_X002E_Value"
        Me.chkShare_X002E_Issue_X002E_ChoiceIssued_X002E_Value.Size = New System.Drawing.Size(62, 20)
        Me.chkShare_X002E_Issue_X002E_ChoiceIssued_X002E_Value.TabIndex = 20
        Me.chkShare_X002E_Issue_X002E_ChoiceIssued_X002E_Value.Text = "Issued"
        Me.chkShare_X002E_Issue_X002E_ChoiceIssued_X002E_Value.UseVisualStyleBackColor = True
        '
        '_Share_X002E_AllotmentDate_X002E_Value
        '
        Me._Share_X002E_AllotmentDate_X002E_Value.Checked = False
        Me._Share_X002E_AllotmentDate_X002E_Value.CustomFormat = "dd-MMM-yyyy"
        Me._Share_X002E_AllotmentDate_X002E_Value.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me._Share_X002E_AllotmentDate_X002E_Value.Location = New System.Drawing.Point(520, 8)
        Me._Share_X002E_AllotmentDate_X002E_Value.Name = "_Share_X002E_AllotmentDate_X002E_Value"
        Me._Share_X002E_AllotmentDate_X002E_Value.ShowCheckBox = True
        Me._Share_X002E_AllotmentDate_X002E_Value.Size = New System.Drawing.Size(136, 20)
        Me._Share_X002E_AllotmentDate_X002E_Value.TabIndex = 19
        '
        '_chkShare_X002E_Public_X002E_Choice_X002E_Value
        '
        Me._chkShare_X002E_Public_X002E_Choice_X002E_Value.AutoSize = True
        Me._chkShare_X002E_Public_X002E_Choice_X002E_Value.Enabled = False
        Me._chkShare_X002E_Public_X002E_Choice_X002E_Value.Location = New System.Drawing.Point(160, 40)
        Me._chkShare_X002E_Public_X002E_Choice_X002E_Value.Name = "_chkShare_X002E_Public_X002E_Choice_X002E_Value"
        Me._chkShare_X002E_Public_X002E_Choice_X002E_Value.Size = New System.Drawing.Size(62, 20)
        Me._chkShare_X002E_Public_X002E_Choice_X002E_Value.TabIndex = 18
        Me._chkShare_X002E_Public_X002E_Choice_X002E_Value.Text = "Public"
        Me._chkShare_X002E_Public_X002E_Choice_X002E_Value.UseVisualStyleBackColor = True
        '
        '_chkShare_X002E_Prvt_X002E_Choice_X002E_Value
        '
        Me._chkShare_X002E_Prvt_X002E_Choice_X002E_Value.AutoSize = True
        Me._chkShare_X002E_Prvt_X002E_Choice_X002E_Value.Enabled = False
        Me._chkShare_X002E_Prvt_X002E_Choice_X002E_Value.Location = New System.Drawing.Point(160, 16)
        Me._chkShare_X002E_Prvt_X002E_Choice_X002E_Value.Name = "_chkShare_X002E_Prvt_X002E_Choice_X002E_Value"
        Me._chkShare_X002E_Prvt_X002E_Choice_X002E_Value.Size = New System.Drawing.Size(62, 20)
        Me._chkShare_X002E_Prvt_X002E_Choice_X002E_Value.TabIndex = 17
        Me._chkShare_X002E_Prvt_X002E_Choice_X002E_Value.Text = "Private"
        Me._chkShare_X002E_Prvt_X002E_Choice_X002E_Value.UseVisualStyleBackColor = True
        '
        '_Label24
        '
        Me._Label24.AutoSize = True
        Me._Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label24.Location = New System.Drawing.Point(472, 112)
        Me._Label24.Name = "_Label24"
        Me._Label24.Size = New System.Drawing.Size(36, 16)
        Me._Label24.TabIndex = 32
        Me._Label24.Text = "Date "
        '
        '_Share_X002E_AllotmentDateAsAt_X002E_Value
        '
        Me._Share_X002E_AllotmentDateAsAt_X002E_Value.Checked = False
        Me._Share_X002E_AllotmentDateAsAt_X002E_Value.CustomFormat = "dd-MMM-yyyy"
        Me._Share_X002E_AllotmentDateAsAt_X002E_Value.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me._Share_X002E_AllotmentDateAsAt_X002E_Value.Location = New System.Drawing.Point(520, 112)
        Me._Share_X002E_AllotmentDateAsAt_X002E_Value.Name = "_Share_X002E_AllotmentDateAsAt_X002E_Value"
        Me._Share_X002E_AllotmentDateAsAt_X002E_Value.ShowCheckBox = True
        Me._Share_X002E_AllotmentDateAsAt_X002E_Value.Size = New System.Drawing.Size(136, 20)
        Me._Share_X002E_AllotmentDateAsAt_X002E_Value.TabIndex = 31
        '
        '_txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c
        '
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.AF_NONE
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.BackColor = System.Drawing.Color.LightGray
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.Backcolor1 = System.Drawing.Color.LightGray
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.ConnectToListView = False
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.CustomInputTypeString = Nothing
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.Enabled = True
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.EnterColor = System.Drawing.Color.White
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.EnterFocusColor = System.Drawing.Color.Lavender
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.EnterForeColor = System.Drawing.Color.Black
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.ForeColor = System.Drawing.Color.Black
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.HelpString = ""
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.CUSTOM
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.IsValidated = False
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.LeaveColor = System.Drawing.Color.White
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.LeaveFocusColor = System.Drawing.Color.White
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.LeaveForeColor = System.Drawing.Color.Black
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.ListView = Nothing
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.Location = New System.Drawing.Point(160, 64)
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.MandatoryField = False
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.Max = 9.99999999999999E+18R
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.Min = -9.99999999999999E+18R
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.Name = "_txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c"
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.OnEnterBackMoveFocus = False
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.OnLeftRightMoveFocus = False
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.WT_NUMERIC
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.ReadOnly = False
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.RegularExpression = Nothing
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.RegularExpressionErrorMessage = Nothing
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.SearchColumnIndex = 0
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.ShowHelp = True
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.ShowMessage = True
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.Size = New System.Drawing.Size(240, 20)
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.TabIndex = 1
        Me._txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        '_Label22
        '
        Me._Label22.AutoSize = True
        Me._Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label22.Location = New System.Drawing.Point(160, 168)
        Me._Label22.Name = "_Label22"
        Me._Label22.Size = New System.Drawing.Size(36, 16)
        Me._Label22.TabIndex = 7
        Me._Label22.Tag = "MANDATORY"
        Me._Label22.Text = "Date "
        '
        '_Label20
        '
        Me._Label20.AutoSize = True
        Me._Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label20.Location = New System.Drawing.Point(472, 168)
        Me._Label20.Name = "_Label20"
        Me._Label20.Size = New System.Drawing.Size(36, 16)
        Me._Label20.TabIndex = 29
        Me._Label20.Tag = "MANDATORY"
        Me._Label20.Text = "Date "
        '
        '_Label21
        '
        Me._Label21.AutoSize = True
        Me._Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label21.Location = New System.Drawing.Point(24, 64)
        Me._Label21.Name = "_Label21"
        Me._Label21.Size = New System.Drawing.Size(120, 16)
        Me._Label21.TabIndex = 1
        Me._Label21.Text = "Description"
        '
        '_cboConsiderationType
        '
        Me._cboConsiderationType.BackColor = System.Drawing.Color.White
        BalloonToolTip1.BackColor = CType(-2147483624, Long)
        BalloonToolTip1.Centered = False
        BalloonToolTip1.DelayTime = 500
        BalloonToolTip1.ForeColor = CType(-2147483625, Long)
        BalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        BalloonToolTip1.PopupOnDemand = False
        BalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        BalloonToolTip1.TipFont = Nothing
        BalloonToolTip1.TipText = Nothing
        BalloonToolTip1.Title = Nothing
        BalloonToolTip1.VisibleTime = 5000
        Me._cboConsiderationType.BaloonToolTip = BalloonToolTip1
        Me._cboConsiderationType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me._cboConsiderationType.EnterColor = System.Drawing.Color.Lavender
        Me._cboConsiderationType.EnterForeColor = System.Drawing.Color.Black
        Me._cboConsiderationType.ForeColor = System.Drawing.Color.Black
        Me._cboConsiderationType.FormattingEnabled = False
        Me._cboConsiderationType.LeaveColor = System.Drawing.Color.White
        Me._cboConsiderationType.LeaveForeColor = System.Drawing.Color.Black
        Me._cboConsiderationType.Location = New System.Drawing.Point(160, 136)
        Me._cboConsiderationType.Name = "_cboConsiderationType"
        Me._cboConsiderationType.Size = New System.Drawing.Size(144, 20)
        Me._cboConsiderationType.TabIndex = 22
        '
        '_Label3
        '
        Me._Label3.AutoSize = True
        Me._Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3.ForeColor = System.Drawing.Color.Green
        Me._Label3.Location = New System.Drawing.Point(3, 29)
        Me._Label3.Margin = New System.Windows.Forms.Padding(3, 15, 3, 15)
        Me._Label3.Name = "_Label3"
        Me._Label3.Size = New System.Drawing.Size(286, 18)
        Me._Label3.TabIndex = 4
        Me._Label3.Text = "Add / Modify Particulars of Share Allotment"
        Me._Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_btnClose
        '
        Me._btnClose.BackColor = System.Drawing.Color.Transparent
        Me._btnClose.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._btnClose.Image = Global.NORROTIA.My.Resources.Resources.close
        Me._btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._btnClose.Location = New System.Drawing.Point(632, 656)
        Me._btnClose.Name = "_btnClose"
        Me._btnClose.Size = New System.Drawing.Size(208, 24)
        Me._btnClose.TabIndex = 18
        Me._btnClose.Text = "Close (without Save)"
        Me._btnClose.UseVisualStyleBackColor = False
        '
        '_btnSave
        '
        Me._btnSave.BackColor = System.Drawing.Color.Transparent
        Me._btnSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._btnSave.Image = Global.NORROTIA.My.Resources.Resources.save
        Me._btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._btnSave.Location = New System.Drawing.Point(536, 656)
        Me._btnSave.Name = "_btnSave"
        Me._btnSave.Size = New System.Drawing.Size(96, 24)
        Me._btnSave.TabIndex = 17
        Me._btnSave.Text = "Save"
        Me._btnSave.UseVisualStyleBackColor = False
        '
        'frm_SharePaymentDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(850, 680)
        Me.Controls.Add(Me._GradientPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_SharePaymentDetail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add / Modify Particulars of Share Allotment"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me._GradientPanel1.ResumeLayout(False)
        Me._GradientPanel1.PerformLayout()
        Me._GroupBox3.ResumeLayout(False)
        Me._GroupBox3.PerformLayout()
        CType(Me._grdShareAllocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me._GroupBox1.ResumeLayout(False)
        Me._GroupBox1.PerformLayout()
        Me._GroupBox16.ResumeLayout(False)
        Me._GroupBox16.PerformLayout()
        Me._GroupBox11.ResumeLayout(False)
        Me._GroupBox11.PerformLayout()
        Me._GroupBox10.ResumeLayout(False)
        Me._GroupBox10.PerformLayout()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnCalculate)
        Me.chkFullyPaid = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkFullyPaid)
        Me.chkPartlyPaid = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkPartlyPaid)
        Me.chkNotPaid = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkNotPaid)
        Me.chkCashPayment = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkCashPayment)
        Me.chkChequePayment = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkChequePayment)
        Me.dtpPaymentDueDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpPaymentDueDate)
        Me.dtpPaymentDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpPaymentDate)
        Me.dtpReceiptDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpReceiptDate)
        Me.grdPayment = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.grdPayment)
        Me.cmbNextPay = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbNextPay)
        Me.btnBack = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnBack)
        Me.btnNextRecord = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnNextRecord)
        Me.btnOk = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnOk)
        Me.chkitv1 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkitv1)
        Me.chkipev1 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkipev1)
        Me.chkirv1 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkirv1)
        Me.ChkAll = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.ChkAll)
        Me.dgvNextPayment = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.dgvNextPayment)
        Me.cboNextPayment = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboNextPayment)
        Me.rdoAltNP_PayDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.rdoAltNP_PayDate)
        Me.rdoAltNP_PayFlagDate1 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.rdoAltNP_PayFlagDate1)
        Me.rdoAltNP_PayFlagDate2 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.rdoAltNP_PayFlagDate2)
        Me.gpnlTitle = New UIComponents.GradientPanel()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnFind)
        Me.dgvPaymentDetail = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.dgvPaymentDetail)
        Me.txtAllotmentSerialNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAllotmentSerialNo)
        Me.lblMemberName = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblMemberName)
        Me.cmbVoucherNo = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbVoucherNo)
        Me.lblErrorNote = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblErrorNote)
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnAdd)
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnCancel)
        Me.dtpPayDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpPayDate)
        Me.dtpResolutionDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpResolutionDate)
        Me.ckbEditPDA = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.ckbEditPDA)
        Me.ckbEditPayDate = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.ckbEditPayDate)
        Me.ckbAllowEditing = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.ckbAllowEditing)
        Me.dtpEndPDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpEndPDate)
        Me.dtpStartPDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpStartPDate)
        Me.ckbUserFind4 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.ckbUserFind4)
        Me.ckbUserFind3 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.ckbUserFind3)
        Me.rbtDearnessalllowance = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rbtDearnessalllowance)
        Me.rbtDividend = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rbtDividend)
        Me.lblError = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblError)
        Me.TextBox1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox1)
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox6)
        Me.txtPercentage = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPercentage)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.lblTotalAmount = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblTotalAmount)
        Me.chkTrustStatus = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgvtxtBankName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtxtBranchName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtxtTrustType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtxtPercentage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtxtPayMode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtxtPayAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtxtCheckNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtxtReceiptNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtxtCheckDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtxtVoucherNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvtxtAccVoucherID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.btn_New = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_New)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox3)
        Me.grd_SPaymentDetail = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.grd_SPaymentDetail)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.txt_BoardMeetingNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_BoardMeetingNo)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label18)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label17)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.cmb_CategoryOfShare = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_CategoryOfShare)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.dtp_DateOf1stCall = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOf1stCall)
        Me.dtpDateofBoardMeeting = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpDateofBoardMeeting)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.chk_3rdCall_Amt = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_3rdCall_Amt)
        Me.chk_2ndCall_Amt = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_2ndCall_Amt)
        Me.chk_1stCall_Amt = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_1stCall_Amt)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox2)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.dtp_DateOf3rdCall = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOf3rdCall)
        Me.dtp_DateOf2ndCall = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOf2ndCall)
        Me.chk_AmtDueIsEqualToAmtPaid = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_AmtDueIsEqualToAmtPaid)
        Me.chk_Select_All = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_Select_All)
        Me.rdb_IsPaidUp_No = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rdb_IsPaidUp_No)
        Me.rdb_IsPaidUp_Yes = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rdb_IsPaidUp_Yes)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.lbl_PaymentType = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PaymentType)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox4)
        Me.lbl_PayDetails = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PayDetails)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.txt_NominalValue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NominalValue)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.GpBox_PerShare = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GpBox_PerShare)
        Me.txt_PremiumVal = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PremiumVal)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.lbl_PayDetails_Atpar = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PayDetails_Atpar)
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmountDue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmountPaid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rdoNewIssue = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.rdoNewIssue)
        Me.rdoExistingIssue = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.rdoExistingIssue)
        Me.pnlIssueDetail = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnlIssueDetail)
        Me.lblIssueType = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblIssueType)
        Me.btnAllotmentStatus = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnAllotmentStatus)
        Me.txtTotalCalPrice = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtTotalCalPrice)
        Me.cmbAuthCapitalNo = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbAuthCapitalNo)
        Me.txtOtherAllotedDate = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOtherAllotedDate)
        Me.dtpOtherAllotedDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpOtherAllotedDate)
        Me.txtPrice = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPrice)
        Me.txtPremium = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPremium)
        Me.grdAdvance_sharemonthly = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdAdvance_othershare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdAdvance_Loan_Interest = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdAdvance_Life_Insurance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdAdvance_Other_Insurance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdAdvance_Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.enmAction = New AxDSOFramer.AxFramerControl()
        Me.Controls.Add(Me.enmAction)
        Me.R11Xxvn = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.R11Xxvn)
        Me.R11Fxvn = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.R11Fxvn)
        Me.R11OOxvn = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.R11OOxvn)
        Me.dtpAltNP_PayDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpAltNP_PayDate)
        Me.chkAltNP_PayFlagDate1 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkAltNP_PayFlagDate1)
        Me.chkAltNP_PayFlagDate2 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkAltNP_PayFlagDate2)
        Me.chkAltNP_CallInvestment = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkAltNP_CallInvestment)
        Me.chkAltNP_NOCallInvestment = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkAltNP_NOCallInvestment)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents _GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents _btnInsertCMPNY As System.Windows.Forms.Button
    Friend WithEvents _GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents _ChoiceSplit As System.Windows.Forms.CheckBox
    Friend WithEvents _ChoiceNoSplit As System.Windows.Forms.CheckBox
    Friend WithEvents _grdShareAllocation As GenericDataGridView.GenericDataGridView
    Friend WithEvents _Shares_X002E_Id As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents _Shares_X002E_ScheduleId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _Shares_X002E_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _Shares_X002E_ArithmeticLogicId_X002E_Label As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _GCP_X002E_ComplexName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _Shares_Allocated_X002E_NoOfShares As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _GCP_X002E_ConceptNameValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _GCP_X002E_LabelValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _GCTName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _GCTGCT_X002E_LabelCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _CNTXT_X002E_EndDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _DelFlag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label4 As System.Windows.Forms.Label
    Friend WithEvents _lblShareholderIdentity As System.Windows.Forms.Label
    Friend WithEvents _GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label7 As System.Windows.Forms.Label
    Friend WithEvents _txtUnitPrice_X002E_Value As WebControl.WebTextBox
    Friend WithEvents _txtNoOfShares_X002E_Value As WebControl.WebTextBox
    Friend WithEvents _Label6 As System.Windows.Forms.Label
    Friend WithEvents _Label9 As System.Windows.Forms.Label
    Friend WithEvents _Label5 As System.Windows.Forms.Label
    Friend WithEvents _GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents _ChoiceSharesAllotted As System.Windows.Forms.RadioButton
    Friend WithEvents _ChoiceConsiderationPayable As System.Windows.Forms.RadioButton
    Friend WithEvents _Label2 As System.Windows.Forms.Label
    Friend WithEvents _Label1 As System.Windows.Forms.Label
    Friend WithEvents _GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label11 As System.Windows.Forms.Label
    Friend WithEvents _Label8 As System.Windows.Forms.Label
    Friend WithEvents _Label14 As System.Windows.Forms.Label
    Friend WithEvents _Share_X002E_AllotmentDateFrom_X002E_Value As System.Windows.Forms.DateTimePicker
    Friend WithEvents _Share_X002E_AllotmentDateTo_X002E_Value As System.Windows.Forms.DateTimePicker
    Friend WithEvents _Label16 As System.Windows.Forms.Label
    Friend WithEvents _Label17 As System.Windows.Forms.Label
    Friend WithEvents _Label18 As System.Windows.Forms.Label
    Friend WithEvents chkShare_X002E_Issue_X002E_ChoiceIssued_X002E_Value As System.Windows.Forms.CheckBox
    Friend WithEvents _Share_X002E_AllotmentDate_X002E_Value As System.Windows.Forms.DateTimePicker
    Friend WithEvents _chkShare_X002E_Public_X002E_Choice_X002E_Value As System.Windows.Forms.CheckBox
    Friend WithEvents _chkShare_X002E_Prvt_X002E_Choice_X002E_Value As System.Windows.Forms.CheckBox
    Friend WithEvents _Label24 As System.Windows.Forms.Label
    Friend WithEvents _Share_X002E_AllotmentDateAsAt_X002E_Value As System.Windows.Forms.DateTimePicker
    Friend WithEvents _txtShare_X002E_Issue_X002E_TypeOfShareIssued_X002E_c As WebControl.WebTextBox
    Friend WithEvents _Label22 As System.Windows.Forms.Label
    Friend WithEvents _Label20 As System.Windows.Forms.Label
    Friend WithEvents _Label21 As System.Windows.Forms.Label
    Friend WithEvents _cboConsiderationType As WebControl.WebCombo
    Friend WithEvents _Label3 As System.Windows.Forms.Label
    Friend WithEvents _btnClose As System.Windows.Forms.Button
    Friend WithEvents _btnSave As System.Windows.Forms.Button

    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents chkFullyPaid As System.Windows.Forms.CheckBox
    Friend WithEvents chkPartlyPaid As System.Windows.Forms.CheckBox
    Friend WithEvents chkNotPaid As System.Windows.Forms.CheckBox
    Friend WithEvents chkCashPayment As System.Windows.Forms.CheckBox
    Friend WithEvents chkChequePayment As System.Windows.Forms.CheckBox
    Friend WithEvents dtpPaymentDueDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpPaymentDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpReceiptDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents grdPayment As System.Windows.Forms.DataGridView
    Friend WithEvents cmbNextPay As WebControl.WebCombo
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnNextRecord As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents chkitv1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkipev1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkirv1 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAll As System.Windows.Forms.CheckBox
    Friend WithEvents dgvNextPayment As System.Windows.Forms.DataGridView
    Friend WithEvents cboNextPayment As WebControl.WebCombo
    Friend WithEvents rdoAltNP_PayDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents rdoAltNP_PayFlagDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents rdoAltNP_PayFlagDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents rdoNewIssue As System.Windows.Forms.DateTimePicker
    Friend WithEvents rdoExistingIssue As System.Windows.Forms.DateTimePicker
    Friend WithEvents pnlIssueDetail As System.Windows.Forms.Panel
    Friend WithEvents lblIssueType As System.Windows.Forms.Label
    Friend WithEvents btnAllotmentStatus As System.Windows.Forms.Button
    Friend WithEvents txtTotalCalPrice As WebControl.WebTextBox
    Friend WithEvents cmbAuthCapitalNo As WebControl.WebCombo
    Friend WithEvents txtOtherAllotedDate As WebControl.WebTextBox
    Friend WithEvents dtpOtherAllotedDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtPrice As WebControl.WebTextBox
    Friend WithEvents txtPremium As WebControl.WebTextBox
    Friend WithEvents grdAdvance_sharemonthly As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grdAdvance_othershare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grdAdvance_Loan_Interest As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grdAdvance_Life_Insurance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grdAdvance_Other_Insurance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grdAdvance_Total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents enmAction As AxDSOFramer.AxFramerControl
    Friend WithEvents R11Xxvn As WebControl.WebCheckBox
    Friend WithEvents R11Fxvn As WebControl.WebCheckBox
    Friend WithEvents R11OOxvn As WebControl.WebCheckBox
    Friend WithEvents dtpAltNP_PayDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkAltNP_PayFlagDate1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAltNP_PayFlagDate2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAltNP_CallInvestment As System.Windows.Forms.CheckBox
    Friend WithEvents chkAltNP_NOCallInvestment As System.Windows.Forms.CheckBox
End Class
