Partial Class frm_ShareAllotment
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim BalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ShareAllotment))
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.btnCollapseFilter = New System.Windows.Forms.Button()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.btnExpandFilter = New System.Windows.Forms.Button()
        Me.grpFilterBox = New System.Windows.Forms.GroupBox()
        Me.pnlFilters = New System.Windows.Forms.Panel()
        Me.txtFDateTo = New WebControl.WebTextBox()
        Me.txtFDateFrom = New WebControl.WebTextBox()
        Me.txtHeader2 = New WebControl.WebTextBox()
        Me.txtheader3 = New WebControl.WebTextBox()
        Me.dgvAllotment = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.colid = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colFromTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFromMemName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFromADSInQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFromAllot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFromToQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colentityid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colparid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colpointer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GradientPanel3 = New System.Windows.Forms.Panel()
        Me.lblMandatoryCaption = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chk_crossReference = New System.Windows.Forms.CheckBox()
        Me.cmdshowFilter = New System.Windows.Forms.CheckBox()
        Me.dgvShareAllotmentTo = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.colShareID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMemName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colADSInQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Allot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colToQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colremarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FooterPanel2 = New System.Windows.Forms.Panel()
        Me.lblTotAdsInQty = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdDownToTo = New System.Windows.Forms.Button()
        Me.lblShareAllotmentTo = New System.Windows.Forms.Label()
        Me.gpgInput1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtIDList = New WebControl.WebTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GradientPanel5 = New System.Windows.Forms.Panel()
        Me.lblCaption = New System.Windows.Forms.Label()
        Me.cmdCloseList = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtShareDesc = New WebControl.WebTextBox()
        Me.lblShare = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtAuditedNumberofShares = New WebControl.WebTextBox()
        Me.chkActive = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblEntityType = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblNFVShareCapital = New System.Windows.Forms.Label()
        Me.lblVotingRightsCapital = New System.Windows.Forms.Label()
        Me.DtRegistrationDate = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblPreferenceShareCapital = New System.Windows.Forms.Label()
        Me.txtRegistrationno = New WebControl.WebTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtTRN_No = New WebControl.WebTextBox()
        Me.lbllegalstatus = New System.Windows.Forms.Label()
        Me.Combolegalstatus = New WebControl.WebCombo()
        Me.txtNFVSharesDesc = New WebControl.WebTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.DtEstablishmentDate = New System.Windows.Forms.DateTimePicker()
        Me.txtSharequery = New WebControl.WebTextBox()
        Me.txtVotingRightdesc = New WebControl.WebTextBox()
        Me.txtPreferenceDesc = New WebControl.WebTextBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.btndelete = New System.Windows.Forms.Button()
        Me.btnexceltemplate = New System.Windows.Forms.Button()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.GradientPanel1.SuspendLayout()
        Me.grpFilterBox.SuspendLayout
        Me.pnlFilters.SuspendLayout
        CType(Me.dgvAllotment,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GradientPanel3.SuspendLayout
        CType(Me.dgvShareAllotmentTo,System.ComponentModel.ISupportInitialize).BeginInit
        Me.FooterPanel2.SuspendLayout
        Me.gpgInput1.SuspendLayout
        Me.Panel2.SuspendLayout
        Me.GradientPanel5.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.SuspendLayout
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.btnCollapseFilter)
        Me.GradientPanel1.Controls.Add(Me.lblHeader)
        Me.GradientPanel1.Controls.Add(Me.btnExpandFilter)
        Me.GradientPanel1.Controls.Add(Me.grpFilterBox)
        Me.GradientPanel1.Controls.Add(Me.cmdDownToTo)
        Me.GradientPanel1.Controls.Add(Me.lblShareAllotmentTo)
        Me.GradientPanel1.Controls.Add(Me.gpgInput1)
        Me.GradientPanel1.Controls.Add(Me.lblTitle)
        Me.GradientPanel1.Controls.Add(Me.btnsave)
        Me.GradientPanel1.Controls.Add(Me.btndelete)
        Me.GradientPanel1.Controls.Add(Me.btnexceltemplate)
        Me.GradientPanel1.Controls.Add(Me.btncancel)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.None
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(554, 788)
        Me.GradientPanel1.TabIndex = 0
        '
        'btnCollapseFilter
        '
        Me.btnCollapseFilter.BackColor = System.Drawing.Color.Transparent
        Me.btnCollapseFilter.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnCollapseFilter.Image = Global.NORROTIA.My.Resources.icons.Report
        Me.btnCollapseFilter.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnCollapseFilter.Location = New System.Drawing.Point(520, 1)
        Me.btnCollapseFilter.Name = "btnCollapseFilter"
        Me.btnCollapseFilter.Size = New System.Drawing.Size(20, 20)
        Me.btnCollapseFilter.TabIndex = 36
        Me.btnCollapseFilter.Text = "  "
        Me.btnCollapseFilter.UseVisualStyleBackColor = false
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = true
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.Maroon
        Me.lblHeader.Location = New System.Drawing.Point(4, 4)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(20, 13)
        Me.lblHeader.TabIndex = 18
        Me.lblHeader.Tag = ""
        Me.lblHeader.Text = "Raw"
        '
        'btnExpandFilter
        '
        Me.btnExpandFilter.BackColor = System.Drawing.Color.Transparent
        Me.btnExpandFilter.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnExpandFilter.Image = Global.NORROTIA.My.Resources.icons.Up
        Me.btnExpandFilter.Location = New System.Drawing.Point(496, 2)
        Me.btnExpandFilter.Name = "btnExpandFilter"
        Me.btnExpandFilter.Size = New System.Drawing.Size(18, 18)
        Me.btnExpandFilter.TabIndex = 32
        Me.btnExpandFilter.Text = "@"
        Me.btnExpandFilter.UseVisualStyleBackColor = false
        '
        'grpFilterBox
        '
        Me.grpFilterBox.Controls.Add(Me.pnlFilters)
        Me.grpFilterBox.Controls.Add(Me.dgvAllotment)
        Me.grpFilterBox.Controls.Add(Me.GradientPanel3)
        Me.grpFilterBox.Controls.Add(Me.dgvShareAllotmentTo)
        Me.grpFilterBox.Controls.Add(Me.FooterPanel2)
        Me.grpFilterBox.Location = New System.Drawing.Point(2, 21)
        Me.grpFilterBox.Name = "grpFilterBox"
        Me.grpFilterBox.Size = New System.Drawing.Size(540, 123)
        Me.grpFilterBox.TabIndex = 35
        Me.grpFilterBox.TabStop = false
        Me.grpFilterBox.Text = "Filters"
        '
        'pnlFilters
        '
        Me.pnlFilters.Controls.Add(Me.txtFDateTo)
        Me.pnlFilters.Controls.Add(Me.txtFDateFrom)
        Me.pnlFilters.Controls.Add(Me.txtHeader2)
        Me.pnlFilters.Controls.Add(Me.txtheader3)
        Me.pnlFilters.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFilters.Location = New System.Drawing.Point(3, 16)
        Me.pnlFilters.Name = "pnlFilters"
        Me.pnlFilters.Size = New System.Drawing.Size(534, 21)
        Me.pnlFilters.TabIndex = 47
        '
        'txtFDateTo
        '
        Me.txtFDateTo.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.ENUM_LONGDATE
        Me.txtFDateTo.BackColor = System.Drawing.Color.LightGray
        Me.txtFDateTo.Backcolor1 = System.Drawing.Color.LightGray
        Me.txtFDateTo.ConnectToListView = false
        Me.txtFDateTo.CustomInputTypeString = Nothing
        Me.txtFDateTo.Enabled = false
        Me.txtFDateTo.EnterColor = System.Drawing.Color.White
        Me.txtFDateTo.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtFDateTo.EnterForeColor = System.Drawing.Color.Black
        Me.txtFDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtFDateTo.ForeColor = System.Drawing.Color.Black
        Me.txtFDateTo.HelpString = ""
        Me.txtFDateTo.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ENUM_DATE
        Me.txtFDateTo.IsValidated = false
        Me.txtFDateTo.LeaveColor = System.Drawing.Color.White
        Me.txtFDateTo.LeaveFocusColor = System.Drawing.Color.White
        Me.txtFDateTo.LeaveForeColor = System.Drawing.Color.Black
        Me.txtFDateTo.ListView = Nothing
        Me.txtFDateTo.Location = New System.Drawing.Point(315, 4)
        Me.txtFDateTo.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtFDateTo.MandatoryField = false
        Me.txtFDateTo.Max = CType(100000000000000,Long)
        Me.txtFDateTo.Min = CType(0,Long)
        Me.txtFDateTo.Name = "txtFDateTo"
        Me.txtFDateTo.OnEnterBackMoveFocus = false
        Me.txtFDateTo.OnLeftRightMoveFocus = false
        Me.txtFDateTo.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ENUM_PRECISIONTYPE04
        Me.txtFDateTo.ReadOnly = false
        Me.txtFDateTo.RegularExpression = Nothing
        Me.txtFDateTo.RegularExpressionErrorMessage = Nothing
        Me.txtFDateTo.SearchColumnIndex = 0
        Me.txtFDateTo.ShowHelp = false
        Me.txtFDateTo.ShowMessage = false
        Me.txtFDateTo.Size = New System.Drawing.Size(177, 18)
        Me.txtFDateTo.TabIndex = 0
        Me.txtFDateTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFDateFrom
        '
        Me.txtFDateFrom.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.ENUM_LONGDATE
        Me.txtFDateFrom.BackColor = System.Drawing.Color.LightGray
        Me.txtFDateFrom.Backcolor1 = System.Drawing.Color.LightGray
        Me.txtFDateFrom.ConnectToListView = false
        Me.txtFDateFrom.CustomInputTypeString = Nothing
        Me.txtFDateFrom.Enabled = false
        Me.txtFDateFrom.EnterColor = System.Drawing.Color.White
        Me.txtFDateFrom.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtFDateFrom.EnterForeColor = System.Drawing.Color.Black
        Me.txtFDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtFDateFrom.ForeColor = System.Drawing.Color.Black
        Me.txtFDateFrom.HelpString = ""
        Me.txtFDateFrom.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ENUM_DATE
        Me.txtFDateFrom.IsValidated = false
        Me.txtFDateFrom.LeaveColor = System.Drawing.Color.White
        Me.txtFDateFrom.LeaveFocusColor = System.Drawing.Color.White
        Me.txtFDateFrom.LeaveForeColor = System.Drawing.Color.Black
        Me.txtFDateFrom.ListView = Nothing
        Me.txtFDateFrom.Location = New System.Drawing.Point(102, 4)
        Me.txtFDateFrom.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtFDateFrom.MandatoryField = false
        Me.txtFDateFrom.Max = CType(100000000000000,Long)
        Me.txtFDateFrom.Min = CType(0,Long)
        Me.txtFDateFrom.Name = "txtFDateFrom"
        Me.txtFDateFrom.OnEnterBackMoveFocus = false
        Me.txtFDateFrom.OnLeftRightMoveFocus = false
        Me.txtFDateFrom.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ENUM_PRECISIONTYPE04
        Me.txtFDateFrom.ReadOnly = false
        Me.txtFDateFrom.RegularExpression = Nothing
        Me.txtFDateFrom.RegularExpressionErrorMessage = Nothing
        Me.txtFDateFrom.SearchColumnIndex = 0
        Me.txtFDateFrom.ShowHelp = false
        Me.txtFDateFrom.ShowMessage = false
        Me.txtFDateFrom.Size = New System.Drawing.Size(177, 18)
        Me.txtFDateFrom.TabIndex = 0
        Me.txtFDateFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHeader2
        '
        Me.txtHeader2.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NO_FORMAT
        Me.txtHeader2.BackColor = System.Drawing.Color.LightGray
        Me.txtHeader2.Backcolor1 = System.Drawing.Color.LightGray
        Me.txtHeader2.ConnectToListView = false
        Me.txtHeader2.CustomInputTypeString = Nothing
        Me.txtHeader2.Enabled = false
        Me.txtHeader2.EnterColor = System.Drawing.Color.White
        Me.txtHeader2.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtHeader2.EnterForeColor = System.Drawing.Color.Black
        Me.txtHeader2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtHeader2.ForeColor = System.Drawing.Color.Black
        Me.txtHeader2.HelpString = ""
        Me.txtHeader2.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ENUM_ANYTHING
        Me.txtHeader2.IsValidated = false
        Me.txtHeader2.LeaveColor = System.Drawing.Color.White
        Me.txtHeader2.LeaveFocusColor = System.Drawing.Color.White
        Me.txtHeader2.LeaveForeColor = System.Drawing.Color.Black
        Me.txtHeader2.ListView = Nothing
        Me.txtHeader2.Location = New System.Drawing.Point(4, 5)
        Me.txtHeader2.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtHeader2.MandatoryField = false
        Me.txtHeader2.Max = CType(100000000000000,Long)
        Me.txtHeader2.Min = CType(0,Long)
        Me.txtHeader2.Name = "txtHeader2"
        Me.txtHeader2.OnEnterBackMoveFocus = false
        Me.txtHeader2.OnLeftRightMoveFocus = false
        Me.txtHeader2.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ENUM_PRECISIONTYPE04
        Me.txtHeader2.ReadOnly = false
        Me.txtHeader2.RegularExpression = Nothing
        Me.txtHeader2.RegularExpressionErrorMessage = Nothing
        Me.txtHeader2.SearchColumnIndex = 0
        Me.txtHeader2.ShowHelp = false
        Me.txtHeader2.ShowMessage = false
        Me.txtHeader2.Size = New System.Drawing.Size(89, 18)
        Me.txtHeader2.TabIndex = 0
        Me.txtHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtheader3
        '
        Me.txtheader3.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NO_FORMAT
        Me.txtheader3.BackColor = System.Drawing.Color.LightGray
        Me.txtheader3.Backcolor1 = System.Drawing.Color.LightGray
        Me.txtheader3.ConnectToListView = false
        Me.txtheader3.CustomInputTypeString = Nothing
        Me.txtheader3.Enabled = false
        Me.txtheader3.EnterColor = System.Drawing.Color.White
        Me.txtheader3.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtheader3.EnterForeColor = System.Drawing.Color.Black
        Me.txtheader3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtheader3.ForeColor = System.Drawing.Color.Black
        Me.txtheader3.HelpString = ""
        Me.txtheader3.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ENUM_ANYTHING
        Me.txtheader3.IsValidated = false
        Me.txtheader3.LeaveColor = System.Drawing.Color.White
        Me.txtheader3.LeaveFocusColor = System.Drawing.Color.White
        Me.txtheader3.LeaveForeColor = System.Drawing.Color.Black
        Me.txtheader3.ListView = Nothing
        Me.txtheader3.Location = New System.Drawing.Point(186, 5)
        Me.txtheader3.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtheader3.MandatoryField = false
        Me.txtheader3.Max = CType(100000000000000,Long)
        Me.txtheader3.Min = CType(0,Long)
        Me.txtheader3.Name = "txtheader3"
        Me.txtheader3.OnEnterBackMoveFocus = false
        Me.txtheader3.OnLeftRightMoveFocus = false
        Me.txtheader3.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ENUM_PRECISIONTYPE04
        Me.txtheader3.ReadOnly = false
        Me.txtheader3.RegularExpression = Nothing
        Me.txtheader3.RegularExpressionErrorMessage = Nothing
        Me.txtheader3.SearchColumnIndex = 0
        Me.txtheader3.ShowHelp = false
        Me.txtheader3.ShowMessage = false
        Me.txtheader3.Size = New System.Drawing.Size(113, 18)
        Me.txtheader3.TabIndex = 46
        Me.txtheader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dgvAllotment
        '
        Me.dgvAllotment.AllowUserToAddRows = false
        Me.dgvAllotment.AllowUserToDeleteRows = false
        Me.dgvAllotment.AllowUserToResizeRows = false
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.dgvAllotment.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvAllotment.ChangeEscape = false
        Me.dgvAllotment.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAllotment.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvAllotment.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colid, Me.colFromTitle, Me.colFromMemName, Me.colFromADSInQty, Me.colFromAllot, Me.colFromToQty, Me.colentityid, Me.colparid, Me.colpointer})
        Me.dgvAllotment.DataColumns = Nothing
        Me.dgvAllotment.DataColumnsTable = Nothing
        Me.dgvAllotment.DataConnection = Nothing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAllotment.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvAllotment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAllotment.Location = New System.Drawing.Point(3, 16)
        Me.dgvAllotment.Name = "dgvAllotment"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAllotment.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvAllotment.RowHeadersVisible = false
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle5.NullValue = Nothing
        Me.dgvAllotment.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvAllotment.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAllotment.Size = New System.Drawing.Size(534, 45)
        Me.dgvAllotment.TabIndex = 14
        '
        'colid
        '
        Me.colid.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.NullValue = false
        Me.colid.DefaultCellStyle = DataGridViewCellStyle6
        Me.colid.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.colid.HeaderText = "Check"
        Me.colid.Name = "colid"
        Me.colid.Width = 40
        '
        'colFromTitle
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        Me.colFromTitle.DefaultCellStyle = DataGridViewCellStyle7
        Me.colFromTitle.HeaderText = "Title"
        Me.colFromTitle.Name = "colFromTitle"
        Me.colFromTitle.Width = 80
        '
        'colFromMemName
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        Me.colFromMemName.DefaultCellStyle = DataGridViewCellStyle8
        Me.colFromMemName.HeaderText = "Name"
        Me.colFromMemName.Name = "colFromMemName"
        Me.colFromMemName.Width = 180
        '
        'colFromADSInQty
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        Me.colFromADSInQty.DefaultCellStyle = DataGridViewCellStyle9
        Me.colFromADSInQty.HeaderText = "AdsInQty"
        Me.colFromADSInQty.Name = "colFromADSInQty"
        Me.colFromADSInQty.Width = 60
        '
        'colFromAllot
        '
        Me.colFromAllot.HeaderText = "Allot"
        Me.colFromAllot.Name = "colFromAllot"
        Me.colFromAllot.Width = 60
        '
        'colFromToQty
        '
        Me.colFromToQty.HeaderText = "ToQty"
        Me.colFromToQty.Name = "colFromToQty"
        Me.colFromToQty.Width = 60
        '
        'colentityid
        '
        Me.colentityid.FillWeight = 10!
        Me.colentityid.HeaderText = "Entity ID"
        Me.colentityid.Name = "colentityid"
        Me.colentityid.Visible = false
        Me.colentityid.Width = 60
        '
        'colparid
        '
        Me.colparid.FillWeight = 10!
        Me.colparid.HeaderText = "Party ID"
        Me.colparid.Name = "colparid"
        Me.colparid.Visible = false
        Me.colparid.Width = 60
        '
        'colpointer
        '
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        Me.colpointer.DefaultCellStyle = DataGridViewCellStyle10
        Me.colpointer.FillWeight = 10!
        Me.colpointer.HeaderText = "Share ID"
        Me.colpointer.Name = "colpointer"
        Me.colpointer.Visible = false
        Me.colpointer.Width = 10
        '
        'GradientPanel3
        '
        Me.GradientPanel3.Controls.Add(Me.lblMandatoryCaption)
        Me.GradientPanel3.Controls.Add(Me.Label3)
        Me.GradientPanel3.Controls.Add(Me.chk_crossReference)
        Me.GradientPanel3.Controls.Add(Me.cmdshowFilter)
        Me.GradientPanel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GradientPanel3.Location = New System.Drawing.Point(3, 111)
        Me.GradientPanel3.Name = "GradientPanel3"
        Me.GradientPanel3.Size = New System.Drawing.Size(534, 16)
        Me.GradientPanel3.TabIndex = 46
        '
        'lblMandatoryCaption
        '
        Me.lblMandatoryCaption.AutoSize = true
        Me.lblMandatoryCaption.Location = New System.Drawing.Point(247, 1)
        Me.lblMandatoryCaption.Name = "lblMandatoryCaption"
        Me.lblMandatoryCaption.Size = New System.Drawing.Size(94, 13)
        Me.lblMandatoryCaption.TabIndex = 56
        Me.lblMandatoryCaption.Text = "Mandatory Fields"
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(237, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(12, 13)
        Me.Label3.TabIndex = 57
        Me.Label3.Tag = "Pointer"
        Me.Label3.Text = "*"
        '
        'chk_crossReference
        '
        Me.chk_crossReference.AutoSize = true
        Me.chk_crossReference.Location = New System.Drawing.Point(473, 0)
        Me.chk_crossReference.Name = "chk_crossReference"
        Me.chk_crossReference.Size = New System.Drawing.Size(53, 17)
        Me.chk_crossReference.TabIndex = 12
        Me.chk_crossReference.Text = "Filter"
        Me.chk_crossReference.UseVisualStyleBackColor = true
        '
        'cmdshowFilter
        '
        Me.cmdshowFilter.AutoSize = true
        Me.cmdshowFilter.Location = New System.Drawing.Point(5, 0)
        Me.cmdshowFilter.Name = "cmdshowFilter"
        Me.cmdshowFilter.Size = New System.Drawing.Size(59, 17)
        Me.cmdshowFilter.TabIndex = 11
        Me.cmdshowFilter.Text = "Details"
        Me.cmdshowFilter.UseVisualStyleBackColor = true
        '
        'dgvShareAllotmentTo
        '
        Me.dgvShareAllotmentTo.AllowUserToAddRows = false
        Me.dgvShareAllotmentTo.AllowUserToDeleteRows = false
        Me.dgvShareAllotmentTo.AllowUserToResizeRows = false
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        Me.dgvShareAllotmentTo.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvShareAllotmentTo.ChangeEscape = false
        Me.dgvShareAllotmentTo.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvShareAllotmentTo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvShareAllotmentTo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colShareID, Me.coltitle, Me.colMemName, Me.colADSInQty, Me.Col_Allot, Me.colToQty, Me.colremarks})
        Me.dgvShareAllotmentTo.DataColumns = Nothing
        Me.dgvShareAllotmentTo.DataColumnsTable = Nothing
        Me.dgvShareAllotmentTo.DataConnection = Nothing
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvShareAllotmentTo.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgvShareAllotmentTo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dgvShareAllotmentTo.Location = New System.Drawing.Point(3, 51)
        Me.dgvShareAllotmentTo.Name = "dgvShareAllotmentTo"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvShareAllotmentTo.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvShareAllotmentTo.RowHeadersVisible = false
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle15.NullValue = Nothing
        Me.dgvShareAllotmentTo.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvShareAllotmentTo.Size = New System.Drawing.Size(534, 60)
        Me.dgvShareAllotmentTo.TabIndex = 32
        '
        'colShareID
        '
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
        Me.colShareID.DefaultCellStyle = DataGridViewCellStyle16
        Me.colShareID.FillWeight = 10!
        Me.colShareID.HeaderText = "Share ID"
        Me.colShareID.Name = "colShareID"
        Me.colShareID.Visible = false
        Me.colShareID.Width = 10
        '
        'coltitle
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        Me.coltitle.DefaultCellStyle = DataGridViewCellStyle17
        Me.coltitle.HeaderText = "Title"
        Me.coltitle.Name = "coltitle"
        Me.coltitle.Width = 80
        '
        'colMemName
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        Me.colMemName.DefaultCellStyle = DataGridViewCellStyle18
        Me.colMemName.HeaderText = "Name"
        Me.colMemName.Name = "colMemName"
        Me.colMemName.Width = 180
        '
        'colADSInQty
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
        Me.colADSInQty.DefaultCellStyle = DataGridViewCellStyle19
        Me.colADSInQty.HeaderText = "AdsInQty"
        Me.colADSInQty.Name = "colADSInQty"
        Me.colADSInQty.Width = 60
        '
        'Col_Allot
        '
        Me.Col_Allot.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Col_Allot.HeaderText = "Allot"
        Me.Col_Allot.Name = "Col_Allot"
        '
        'colToQty
        '
        Me.colToQty.HeaderText = "ToQty"
        Me.colToQty.Name = "colToQty"
        Me.colToQty.Width = 60
        '
        'colremarks
        '
        Me.colremarks.HeaderText = "Remarks"
        Me.colremarks.Name = "colremarks"
        Me.colremarks.Width = 80
        '
        'FooterPanel2
        '
        Me.FooterPanel2.Controls.Add(Me.lblTotAdsInQty)
        Me.FooterPanel2.Controls.Add(Me.Label6)
        Me.FooterPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FooterPanel2.Location = New System.Drawing.Point(3, 21)
        Me.FooterPanel2.Name = "FooterPanel2"
        Me.FooterPanel2.Size = New System.Drawing.Size(534, 30)
        Me.FooterPanel2.TabIndex = 30
        '
        'lblTotAdsInQty
        '
        Me.lblTotAdsInQty.AutoSize = true
        Me.lblTotAdsInQty.Location = New System.Drawing.Point(38, 7)
        Me.lblTotAdsInQty.Name = "lblTotAdsInQty"
        Me.lblTotAdsInQty.Size = New System.Drawing.Size(83, 13)
        Me.lblTotAdsInQty.TabIndex = 36
        Me.lblTotAdsInQty.Text = "AdsInQty Total:"
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(122, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(12, 13)
        Me.Label6.TabIndex = 37
        Me.Label6.Tag = "Pointer"
        Me.Label6.Text = "*"
        '
        'cmdDownToTo
        '
        Me.cmdDownToTo.BackColor = System.Drawing.Color.Transparent
        Me.cmdDownToTo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdDownToTo.Image = Global.NORROTIA.My.Resources.icons.Down
        Me.cmdDownToTo.Location = New System.Drawing.Point(5, 3)
        Me.cmdDownToTo.Name = "cmdDownToTo"
        Me.cmdDownToTo.Size = New System.Drawing.Size(25, 25)
        Me.cmdDownToTo.TabIndex = 29
        Me.cmdDownToTo.Text = "  "
        Me.cmdDownToTo.UseVisualStyleBackColor = false
        '
        'lblShareAllotmentTo
        '
        Me.lblShareAllotmentTo.AutoSize = true
        Me.lblShareAllotmentTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblShareAllotmentTo.ForeColor = System.Drawing.Color.Maroon
        Me.lblShareAllotmentTo.Location = New System.Drawing.Point(7, 9)
        Me.lblShareAllotmentTo.Name = "lblShareAllotmentTo"
        Me.lblShareAllotmentTo.Size = New System.Drawing.Size(20, 13)
        Me.lblShareAllotmentTo.TabIndex = 18
        Me.lblShareAllotmentTo.Tag = ""
        Me.lblShareAllotmentTo.Text = "Share Allotment To"
        '
        'gpgInput1
        '
        Me.gpgInput1.Controls.Add(Me.Panel2)
        Me.gpgInput1.Controls.Add(Me.Panel1)
        Me.gpgInput1.Controls.Add(Me.Label10)
        Me.gpgInput1.Controls.Add(Me.txtAuditedNumberofShares)
        Me.gpgInput1.Controls.Add(Me.chkActive)
        Me.gpgInput1.Controls.Add(Me.Label17)
        Me.gpgInput1.Controls.Add(Me.lblEntityType)
        Me.gpgInput1.Controls.Add(Me.Label18)
        Me.gpgInput1.Controls.Add(Me.lblNFVShareCapital)
        Me.gpgInput1.Controls.Add(Me.lblVotingRightsCapital)
        Me.gpgInput1.Controls.Add(Me.DtRegistrationDate)
        Me.gpgInput1.Controls.Add(Me.Label9)
        Me.gpgInput1.Controls.Add(Me.Label8)
        Me.gpgInput1.Controls.Add(Me.lblPreferenceShareCapital)
        Me.gpgInput1.Controls.Add(Me.txtRegistrationno)
        Me.gpgInput1.Controls.Add(Me.Label7)
        Me.gpgInput1.Controls.Add(Me.txtTRN_No)
        Me.gpgInput1.Controls.Add(Me.lbllegalstatus)
        Me.gpgInput1.Controls.Add(Me.Combolegalstatus)
        Me.gpgInput1.Controls.Add(Me.txtNFVSharesDesc)
        Me.gpgInput1.Controls.Add(Me.Label11)
        Me.gpgInput1.Controls.Add(Me.Label1)
        Me.gpgInput1.Controls.Add(Me.lblMsg)
        Me.gpgInput1.Controls.Add(Me.DtEstablishmentDate)
        Me.gpgInput1.Controls.Add(Me.txtSharequery)
        Me.gpgInput1.Controls.Add(Me.txtVotingRightdesc)
        Me.gpgInput1.Controls.Add(Me.txtPreferenceDesc)
        Me.gpgInput1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.gpgInput1.Location = New System.Drawing.Point(3, 143)
        Me.gpgInput1.Name = "gpgInput1"
        Me.gpgInput1.Size = New System.Drawing.Size(544, 539)
        Me.gpgInput1.TabIndex = 35
        Me.gpgInput1.TabStop = false
        Me.gpgInput1.Text = "Filters"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.txtIDList)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.GradientPanel5)
        Me.Panel2.Location = New System.Drawing.Point(25, 202)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.Panel2.Size = New System.Drawing.Size(2, 1)
        Me.Panel2.TabIndex = 71
        Me.Panel2.Visible = false
        '
        'txtIDList
        '
        Me.txtIDList.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NO_FORMAT
        Me.txtIDList.BackColor = System.Drawing.Color.White
        Me.txtIDList.Backcolor1 = System.Drawing.Color.White
        Me.txtIDList.ConnectToListView = false
        Me.txtIDList.CustomInputTypeString = Nothing
        Me.txtIDList.EnterColor = System.Drawing.Color.White
        Me.txtIDList.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtIDList.EnterForeColor = System.Drawing.Color.Black
        Me.txtIDList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtIDList.ForeColor = System.Drawing.Color.Black
        Me.txtIDList.HelpString = ""
        Me.txtIDList.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ENUM_ANYTHING
        Me.txtIDList.IsValidated = false
        Me.txtIDList.LeaveColor = System.Drawing.Color.White
        Me.txtIDList.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIDList.LeaveForeColor = System.Drawing.Color.Black
        Me.txtIDList.ListView = Nothing
        Me.txtIDList.Location = New System.Drawing.Point(0, 0)
        Me.txtIDList.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtIDList.MandatoryField = false
        Me.txtIDList.Max = CType(100000000000000,Long)
        Me.txtIDList.Min = CType(0,Long)
        Me.txtIDList.Name = "txtIDList"
        Me.txtIDList.OnEnterBackMoveFocus = false
        Me.txtIDList.OnLeftRightMoveFocus = false
        Me.txtIDList.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ENUM_PRECISIONTYPE04
        Me.txtIDList.RegularExpression = Nothing
        Me.txtIDList.RegularExpressionErrorMessage = Nothing
        Me.txtIDList.SearchColumnIndex = 0
        Me.txtIDList.ShowHelp = false
        Me.txtIDList.ShowMessage = false
        Me.txtIDList.Size = New System.Drawing.Size(1, 1)
        Me.txtIDList.TabIndex = 0
        Me.txtIDList.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Location = New System.Drawing.Point(3, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "ID List"
        '
        'GradientPanel5
        '
        Me.GradientPanel5.BackColor = System.Drawing.Color.Silver
        Me.GradientPanel5.Controls.Add(Me.lblCaption)
        Me.GradientPanel5.Controls.Add(Me.cmdCloseList)
        Me.GradientPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GradientPanel5.Location = New System.Drawing.Point(3, 172)
        Me.GradientPanel5.Name = "GradientPanel5"
        Me.GradientPanel5.Size = New System.Drawing.Size(538, 42)
        Me.GradientPanel5.TabIndex = 39
        '
        'lblCaption
        '
        Me.lblCaption.AutoSize = true
        Me.lblCaption.Location = New System.Drawing.Point(13, 20)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(125, 13)
        Me.lblCaption.TabIndex = 21
        Me.lblCaption.Text = "ShareCapital Query"
        '
        'cmdCloseList
        '
        Me.cmdCloseList.BackColor = System.Drawing.Color.Red
        Me.cmdCloseList.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdCloseList.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdCloseList.ForeColor = System.Drawing.Color.White
        Me.cmdCloseList.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCloseList.Location = New System.Drawing.Point(142, 197)
        Me.cmdCloseList.Name = "cmdCloseList"
        Me.cmdCloseList.Size = New System.Drawing.Size(78, 18)
        Me.cmdCloseList.TabIndex = 28
        Me.cmdCloseList.Text = "Close List"
        Me.cmdCloseList.UseVisualStyleBackColor = false
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtShareDesc)
        Me.Panel1.Controls.Add(Me.lblShare)
        Me.Panel1.Location = New System.Drawing.Point(3, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.Panel1.Size = New System.Drawing.Size(538, 31)
        Me.Panel1.TabIndex = 30
        '
        'txtShareDesc
        '
        Me.txtShareDesc.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NO_FORMAT
        Me.txtShareDesc.BackColor = System.Drawing.Color.White
        Me.txtShareDesc.Backcolor1 = System.Drawing.Color.LightGray
        Me.txtShareDesc.ConnectToListView = false
        Me.txtShareDesc.CustomInputTypeString = Nothing
        Me.txtShareDesc.Enabled = false
        Me.txtShareDesc.EnterColor = System.Drawing.Color.White
        Me.txtShareDesc.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtShareDesc.EnterForeColor = System.Drawing.Color.Black
        Me.txtShareDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtShareDesc.ForeColor = System.Drawing.Color.Black
        Me.txtShareDesc.HelpString = ""
        Me.txtShareDesc.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ENUM_ANYTHING
        Me.txtShareDesc.IsValidated = false
        Me.txtShareDesc.LeaveColor = System.Drawing.Color.White
        Me.txtShareDesc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtShareDesc.LeaveForeColor = System.Drawing.Color.Black
        Me.txtShareDesc.ListView = Nothing
        Me.txtShareDesc.Location = New System.Drawing.Point(119, 9)
        Me.txtShareDesc.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtShareDesc.MandatoryField = false
        Me.txtShareDesc.Max = CType(100000000000000,Long)
        Me.txtShareDesc.Min = CType(0,Long)
        Me.txtShareDesc.Name = "txtShareDesc"
        Me.txtShareDesc.OnEnterBackMoveFocus = false
        Me.txtShareDesc.OnLeftRightMoveFocus = false
        Me.txtShareDesc.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ENUM_PRECISIONTYPE04
        Me.txtShareDesc.RegularExpression = Nothing
        Me.txtShareDesc.RegularExpressionErrorMessage = Nothing
        Me.txtShareDesc.SearchColumnIndex = 0
        Me.txtShareDesc.ShowHelp = false
        Me.txtShareDesc.ShowMessage = false
        Me.txtShareDesc.Size = New System.Drawing.Size(300, 18)
        Me.txtShareDesc.TabIndex = 22
        Me.txtShareDesc.Text = "0"
        Me.txtShareDesc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblShare
        '
        Me.lblShare.AutoSize = true
        Me.lblShare.Location = New System.Drawing.Point(2, 9)
        Me.lblShare.Name = "lblShare"
        Me.lblShare.Size = New System.Drawing.Size(276, 13)
        Me.lblShare.TabIndex = 21
        Me.lblShare.Text = "Issued and Fully Paid up Capital Upto Last BalanceSheet"
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label10.Location = New System.Drawing.Point(23, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 13)
        Me.Label10.TabIndex = 22
        Me.Label10.Tag = "pointer"
        Me.Label10.Text = "Registration No."
        '
        'txtAuditedNumberofShares
        '
        Me.txtAuditedNumberofShares.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NO_FORMAT
        Me.txtAuditedNumberofShares.BackColor = System.Drawing.Color.LightGray
        Me.txtAuditedNumberofShares.Backcolor1 = System.Drawing.Color.LightGray
        Me.txtAuditedNumberofShares.ConnectToListView = false
        Me.txtAuditedNumberofShares.CustomInputTypeString = Nothing
        Me.txtAuditedNumberofShares.Enabled = false
        Me.txtAuditedNumberofShares.EnterColor = System.Drawing.Color.White
        Me.txtAuditedNumberofShares.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtAuditedNumberofShares.EnterForeColor = System.Drawing.Color.Black
        Me.txtAuditedNumberofShares.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtAuditedNumberofShares.ForeColor = System.Drawing.Color.Black
        Me.txtAuditedNumberofShares.HelpString = ""
        Me.txtAuditedNumberofShares.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ENUM_ANYTHING
        Me.txtAuditedNumberofShares.IsValidated = false
        Me.txtAuditedNumberofShares.LeaveColor = System.Drawing.Color.White
        Me.txtAuditedNumberofShares.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAuditedNumberofShares.LeaveForeColor = System.Drawing.Color.Black
        Me.txtAuditedNumberofShares.ListView = Nothing
        Me.txtAuditedNumberofShares.Location = New System.Drawing.Point(118, 79)
        Me.txtAuditedNumberofShares.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAuditedNumberofShares.MandatoryField = false
        Me.txtAuditedNumberofShares.Max = CType(100000000000000,Long)
        Me.txtAuditedNumberofShares.Min = CType(0,Long)
        Me.txtAuditedNumberofShares.Name = "txtAuditedNumberofShares"
        Me.txtAuditedNumberofShares.OnEnterBackMoveFocus = false
        Me.txtAuditedNumberofShares.OnLeftRightMoveFocus = false
        Me.txtAuditedNumberofShares.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ENUM_PRECISIONTYPE04
        Me.txtAuditedNumberofShares.ReadOnly = true
        Me.txtAuditedNumberofShares.RegularExpression = Nothing
        Me.txtAuditedNumberofShares.RegularExpressionErrorMessage = Nothing
        Me.txtAuditedNumberofShares.SearchColumnIndex = 0
        Me.txtAuditedNumberofShares.ShowHelp = false
        Me.txtAuditedNumberofShares.ShowMessage = false
        Me.txtAuditedNumberofShares.Size = New System.Drawing.Size(102, 18)
        Me.txtAuditedNumberofShares.TabIndex = 35
        Me.txtAuditedNumberofShares.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkActive
        '
        Me.chkActive.AutoSize = true
        Me.chkActive.Location = New System.Drawing.Point(401, 513)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Size = New System.Drawing.Size(56, 17)
        Me.chkActive.TabIndex = 13
        Me.chkActive.Text = "Active"
        Me.chkActive.UseVisualStyleBackColor = true
        '
        'Label17
        '
        Me.Label17.AutoSize = true
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label17.Location = New System.Drawing.Point(222, 104)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 13)
        Me.Label17.TabIndex = 42
        Me.Label17.Tag = "pointer"
        Me.Label17.Text = "Other "
        '
        'lblEntityType
        '
        Me.lblEntityType.AutoSize = true
        Me.lblEntityType.Location = New System.Drawing.Point(32, 87)
        Me.lblEntityType.Name = "lblEntityType"
        Me.lblEntityType.Size = New System.Drawing.Size(60, 13)
        Me.lblEntityType.TabIndex = 70
        Me.lblEntityType.Text = "Entity Type"
        '
        'Label18
        '
        Me.Label18.AutoSize = true
        Me.Label18.Location = New System.Drawing.Point(337, 460)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 13)
        Me.Label18.TabIndex = 41
        Me.Label18.Text = "Plc to:"
        '
        'lblNFVShareCapital
        '
        Me.lblNFVShareCapital.AutoSize = true
        Me.lblNFVShareCapital.Location = New System.Drawing.Point(32, 147)
        Me.lblNFVShareCapital.Name = "lblNFVShareCapital"
        Me.lblNFVShareCapital.Size = New System.Drawing.Size(43, 13)
        Me.lblNFVShareCapital.TabIndex = 19
        Me.lblNFVShareCapital.Text = "NFV%"
        '
        'lblVotingRightsCapital
        '
        Me.lblVotingRightsCapital.AutoSize = true
        Me.lblVotingRightsCapital.Location = New System.Drawing.Point(32, 125)
        Me.lblVotingRightsCapital.Name = "lblVotingRightsCapital"
        Me.lblVotingRightsCapital.Size = New System.Drawing.Size(60, 13)
        Me.lblVotingRightsCapital.TabIndex = 20
        Me.lblVotingRightsCapital.Text = "VotRi Shr%"
        '
        'DtRegistrationDate
        '
        Me.DtRegistrationDate.Checked = false
        Me.DtRegistrationDate.CustomFormat = "dd/MM/yyyy"
        Me.DtRegistrationDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtRegistrationDate.Location = New System.Drawing.Point(118, 40)
        Me.DtRegistrationDate.Name = "DtRegistrationDate"
        Me.DtRegistrationDate.ShowCheckBox = true
        Me.DtRegistrationDate.Size = New System.Drawing.Size(102, 20)
        Me.DtRegistrationDate.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(221, 42)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(12, 13)
        Me.Label9.TabIndex = 55
        Me.Label9.Tag = "Pointer"
        Me.Label9.Text = "*"
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(221, 61)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(12, 13)
        Me.Label8.TabIndex = 54
        Me.Label8.Tag = "Pointer"
        Me.Label8.Text = "*"
        '
        'lblPreferenceShareCapital
        '
        Me.lblPreferenceShareCapital.AutoSize = true
        Me.lblPreferenceShareCapital.Location = New System.Drawing.Point(32, 169)
        Me.lblPreferenceShareCapital.Name = "lblPreferenceShareCapital"
        Me.lblPreferenceShareCapital.Size = New System.Drawing.Size(46, 13)
        Me.lblPreferenceShareCapital.TabIndex = 21
        Me.lblPreferenceShareCapital.Text = "Pref.%"
        '
        'txtRegistrationno
        '
        Me.txtRegistrationno.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NO_FORMAT
        Me.txtRegistrationno.BackColor = System.Drawing.Color.White
        Me.txtRegistrationno.Backcolor1 = System.Drawing.Color.White
        Me.txtRegistrationno.ConnectToListView = false
        Me.txtRegistrationno.CustomInputTypeString = Nothing
        Me.txtRegistrationno.Enabled = false
        Me.txtRegistrationno.EnterColor = System.Drawing.Color.White
        Me.txtRegistrationno.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtRegistrationno.EnterForeColor = System.Drawing.Color.Black
        Me.txtRegistrationno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtRegistrationno.ForeColor = System.Drawing.Color.Black
        Me.txtRegistrationno.HelpString = ""
        Me.txtRegistrationno.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ENUM_ANYTHING
        Me.txtRegistrationno.IsValidated = false
        Me.txtRegistrationno.LeaveColor = System.Drawing.Color.White
        Me.txtRegistrationno.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRegistrationno.LeaveForeColor = System.Drawing.Color.Black
        Me.txtRegistrationno.ListView = Nothing
        Me.txtRegistrationno.Location = New System.Drawing.Point(118, 59)
        Me.txtRegistrationno.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtRegistrationno.MandatoryField = false
        Me.txtRegistrationno.Max = CType(100000000000000,Long)
        Me.txtRegistrationno.Min = CType(0,Long)
        Me.txtRegistrationno.Name = "txtRegistrationno"
        Me.txtRegistrationno.OnEnterBackMoveFocus = false
        Me.txtRegistrationno.OnLeftRightMoveFocus = false
        Me.txtRegistrationno.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ENUM_PRECISIONTYPE04
        Me.txtRegistrationno.RegularExpression = Nothing
        Me.txtRegistrationno.RegularExpressionErrorMessage = Nothing
        Me.txtRegistrationno.SearchColumnIndex = 0
        Me.txtRegistrationno.ShowHelp = false
        Me.txtRegistrationno.ShowMessage = false
        Me.txtRegistrationno.Size = New System.Drawing.Size(102, 18)
        Me.txtRegistrationno.TabIndex = 0
        Me.txtRegistrationno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(221, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(12, 13)
        Me.Label7.TabIndex = 53
        Me.Label7.Tag = "Pointer"
        Me.Label7.Text = "*"
        '
        'txtTRN_No
        '
        Me.txtTRN_No.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NO_FORMAT
        Me.txtTRN_No.BackColor = System.Drawing.Color.White
        Me.txtTRN_No.Backcolor1 = System.Drawing.Color.White
        Me.txtTRN_No.ConnectToListView = false
        Me.txtTRN_No.CustomInputTypeString = Nothing
        Me.txtTRN_No.EnterColor = System.Drawing.Color.White
        Me.txtTRN_No.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtTRN_No.EnterForeColor = System.Drawing.Color.Black
        Me.txtTRN_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtTRN_No.ForeColor = System.Drawing.Color.Black
        Me.txtTRN_No.HelpString = ""
        Me.txtTRN_No.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ENUM_ANYTHING
        Me.txtTRN_No.IsValidated = false
        Me.txtTRN_No.LeaveColor = System.Drawing.Color.White
        Me.txtTRN_No.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTRN_No.LeaveForeColor = System.Drawing.Color.Black
        Me.txtTRN_No.ListView = Nothing
        Me.txtTRN_No.Location = New System.Drawing.Point(118, 18)
        Me.txtTRN_No.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtTRN_No.MandatoryField = false
        Me.txtTRN_No.Max = CType(100000000000000,Long)
        Me.txtTRN_No.MaxLength = 20
        Me.txtTRN_No.Min = CType(0,Long)
        Me.txtTRN_No.Name = "txtTRN_No"
        Me.txtTRN_No.OnEnterBackMoveFocus = false
        Me.txtTRN_No.OnLeftRightMoveFocus = false
        Me.txtTRN_No.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ENUM_PRECISIONTYPE04
        Me.txtTRN_No.RegularExpression = Nothing
        Me.txtTRN_No.RegularExpressionErrorMessage = Nothing
        Me.txtTRN_No.SearchColumnIndex = 0
        Me.txtTRN_No.ShowHelp = false
        Me.txtTRN_No.ShowMessage = false
        Me.txtTRN_No.Size = New System.Drawing.Size(102, 18)
        Me.txtTRN_No.TabIndex = 19
        Me.txtTRN_No.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbllegalstatus
        '
        Me.lbllegalstatus.AutoSize = true
        Me.lbllegalstatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbllegalstatus.Location = New System.Drawing.Point(32, 104)
        Me.lbllegalstatus.Name = "lbllegalstatus"
        Me.lbllegalstatus.Size = New System.Drawing.Size(79, 13)
        Me.lbllegalstatus.TabIndex = 17
        Me.lbllegalstatus.Tag = "pointer"
        Me.lbllegalstatus.Text = "Legal Status"
        '
        'Combolegalstatus
        '
        Me.Combolegalstatus.BackColor = System.Drawing.Color.White
        BalloonToolTip1.BackColor = CType(-2147483624,Long)
        BalloonToolTip1.Centered = false
        BalloonToolTip1.DelayTime = 500
        BalloonToolTip1.ForeColor = CType(-2147483625,Long)
        BalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.None
        BalloonToolTip1.PopupOnDemand = false
        BalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        BalloonToolTip1.TipFont = Nothing
        BalloonToolTip1.TipText = Nothing
        BalloonToolTip1.Title = Nothing
        BalloonToolTip1.VisibleTime = 2000
        Me.Combolegalstatus.BaloonToolTip = BalloonToolTip1
        Me.Combolegalstatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combolegalstatus.EnterColor = System.Drawing.Color.Lavender
        Me.Combolegalstatus.EnterForeColor = System.Drawing.Color.Black
        Me.Combolegalstatus.ForeColor = System.Drawing.Color.Black
        Me.Combolegalstatus.FormattingEnabled = true
        Me.Combolegalstatus.LeaveColor = System.Drawing.Color.White
        Me.Combolegalstatus.LeaveForeColor = System.Drawing.Color.Black
        Me.Combolegalstatus.Location = New System.Drawing.Point(118, 100)
        Me.Combolegalstatus.Name = "Combolegalstatus"
        Me.Combolegalstatus.Size = New System.Drawing.Size(102, 21)
        Me.Combolegalstatus.TabIndex = 2
        '
        'txtNFVSharesDesc
        '
        Me.txtNFVSharesDesc.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NO_FORMAT
        Me.txtNFVSharesDesc.BackColor = System.Drawing.Color.LightGray
        Me.txtNFVSharesDesc.Backcolor1 = System.Drawing.Color.LightGray
        Me.txtNFVSharesDesc.ConnectToListView = false
        Me.txtNFVSharesDesc.CustomInputTypeString = Nothing
        Me.txtNFVSharesDesc.Enabled = false
        Me.txtNFVSharesDesc.EnterColor = System.Drawing.Color.White
        Me.txtNFVSharesDesc.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtNFVSharesDesc.EnterForeColor = System.Drawing.Color.Black
        Me.txtNFVSharesDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtNFVSharesDesc.ForeColor = System.Drawing.Color.Black
        Me.txtNFVSharesDesc.HelpString = ""
        Me.txtNFVSharesDesc.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ENUM_ANYTHING
        Me.txtNFVSharesDesc.IsValidated = false
        Me.txtNFVSharesDesc.LeaveColor = System.Drawing.Color.White
        Me.txtNFVSharesDesc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNFVSharesDesc.LeaveForeColor = System.Drawing.Color.Black
        Me.txtNFVSharesDesc.ListView = Nothing
        Me.txtNFVSharesDesc.Location = New System.Drawing.Point(118, 145)
        Me.txtNFVSharesDesc.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtNFVSharesDesc.MandatoryField = false
        Me.txtNFVSharesDesc.Max = CType(100000000000000,Long)
        Me.txtNFVSharesDesc.Min = CType(0,Long)
        Me.txtNFVSharesDesc.Name = "txtNFVSharesDesc"
        Me.txtNFVSharesDesc.OnEnterBackMoveFocus = false
        Me.txtNFVSharesDesc.OnLeftRightMoveFocus = false
        Me.txtNFVSharesDesc.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ENUM_PRECISIONTYPE04
        Me.txtNFVSharesDesc.ReadOnly = true
        Me.txtNFVSharesDesc.RegularExpression = Nothing
        Me.txtNFVSharesDesc.RegularExpressionErrorMessage = Nothing
        Me.txtNFVSharesDesc.SearchColumnIndex = 0
        Me.txtNFVSharesDesc.ShowHelp = false
        Me.txtNFVSharesDesc.ShowMessage = false
        Me.txtNFVSharesDesc.Size = New System.Drawing.Size(102, 18)
        Me.txtNFVSharesDesc.TabIndex = 33
        Me.txtNFVSharesDesc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label11.Location = New System.Drawing.Point(32, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 13)
        Me.Label11.TabIndex = 43
        Me.Label11.Tag = "pointer"
        Me.Label11.Text = "TRN_No:"
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(383, 460)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 13)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "   (Not  applicable  for  Plc)   "
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = true
        Me.lblMsg.Location = New System.Drawing.Point(315, 202)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(18, 13)
        Me.lblMsg.TabIndex = 34
        Me.lblMsg.Text = "Qty"
        '
        'DtEstablishmentDate
        '
        Me.DtEstablishmentDate.Checked = false
        Me.DtEstablishmentDate.CustomFormat = "dd/MM/yyyy"
        Me.DtEstablishmentDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtEstablishmentDate.Location = New System.Drawing.Point(118, 18)
        Me.DtEstablishmentDate.Name = "DtEstablishmentDate"
        Me.DtEstablishmentDate.ShowCheckBox = true
        Me.DtEstablishmentDate.Size = New System.Drawing.Size(102, 20)
        Me.DtEstablishmentDate.TabIndex = 1
        '
        'txtSharequery
        '
        Me.txtSharequery.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NO_FORMAT
        Me.txtSharequery.BackColor = System.Drawing.Color.White
        Me.txtSharequery.Backcolor1 = System.Drawing.Color.White
        Me.txtSharequery.ConnectToListView = false
        Me.txtSharequery.CustomInputTypeString = Nothing
        Me.txtSharequery.Enabled = false
        Me.txtSharequery.EnterColor = System.Drawing.Color.White
        Me.txtSharequery.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtSharequery.EnterForeColor = System.Drawing.Color.Black
        Me.txtSharequery.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtSharequery.ForeColor = System.Drawing.Color.Black
        Me.txtSharequery.HelpString = ""
        Me.txtSharequery.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ENUM_ANYTHING
        Me.txtSharequery.IsValidated = false
        Me.txtSharequery.LeaveColor = System.Drawing.Color.White
        Me.txtSharequery.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSharequery.LeaveForeColor = System.Drawing.Color.Black
        Me.txtSharequery.ListView = Nothing
        Me.txtSharequery.Location = New System.Drawing.Point(119, 20)
        Me.txtSharequery.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtSharequery.MandatoryField = false
        Me.txtSharequery.Max = CType(100000000000000,Long)
        Me.txtSharequery.Min = CType(0,Long)
        Me.txtSharequery.Name = "txtSharequery"
        Me.txtSharequery.OnEnterBackMoveFocus = false
        Me.txtSharequery.OnLeftRightMoveFocus = false
        Me.txtSharequery.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ENUM_PRECISIONTYPE04
        Me.txtSharequery.RegularExpression = Nothing
        Me.txtSharequery.RegularExpressionErrorMessage = Nothing
        Me.txtSharequery.SearchColumnIndex = 0
        Me.txtSharequery.ShowHelp = false
        Me.txtSharequery.ShowMessage = false
        Me.txtSharequery.Size = New System.Drawing.Size(300, 18)
        Me.txtSharequery.TabIndex = 22
        Me.txtSharequery.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVotingRightdesc
        '
        Me.txtVotingRightdesc.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NO_FORMAT
        Me.txtVotingRightdesc.BackColor = System.Drawing.Color.LightGray
        Me.txtVotingRightdesc.Backcolor1 = System.Drawing.Color.LightGray
        Me.txtVotingRightdesc.ConnectToListView = false
        Me.txtVotingRightdesc.CustomInputTypeString = Nothing
        Me.txtVotingRightdesc.Enabled = false
        Me.txtVotingRightdesc.EnterColor = System.Drawing.Color.White
        Me.txtVotingRightdesc.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtVotingRightdesc.EnterForeColor = System.Drawing.Color.Black
        Me.txtVotingRightdesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtVotingRightdesc.ForeColor = System.Drawing.Color.Black
        Me.txtVotingRightdesc.HelpString = ""
        Me.txtVotingRightdesc.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ENUM_ANYTHING
        Me.txtVotingRightdesc.IsValidated = false
        Me.txtVotingRightdesc.LeaveColor = System.Drawing.Color.White
        Me.txtVotingRightdesc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtVotingRightdesc.LeaveForeColor = System.Drawing.Color.Black
        Me.txtVotingRightdesc.ListView = Nothing
        Me.txtVotingRightdesc.Location = New System.Drawing.Point(118, 123)
        Me.txtVotingRightdesc.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtVotingRightdesc.MandatoryField = false
        Me.txtVotingRightdesc.Max = CType(100000000000000,Long)
        Me.txtVotingRightdesc.Min = CType(0,Long)
        Me.txtVotingRightdesc.Name = "txtVotingRightdesc"
        Me.txtVotingRightdesc.OnEnterBackMoveFocus = false
        Me.txtVotingRightdesc.OnLeftRightMoveFocus = false
        Me.txtVotingRightdesc.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ENUM_PRECISIONTYPE04
        Me.txtVotingRightdesc.ReadOnly = true
        Me.txtVotingRightdesc.RegularExpression = Nothing
        Me.txtVotingRightdesc.RegularExpressionErrorMessage = Nothing
        Me.txtVotingRightdesc.SearchColumnIndex = 0
        Me.txtVotingRightdesc.ShowHelp = false
        Me.txtVotingRightdesc.ShowMessage = false
        Me.txtVotingRightdesc.Size = New System.Drawing.Size(102, 18)
        Me.txtVotingRightdesc.TabIndex = 32
        Me.txtVotingRightdesc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPreferenceDesc
        '
        Me.txtPreferenceDesc.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NO_FORMAT
        Me.txtPreferenceDesc.BackColor = System.Drawing.Color.LightGray
        Me.txtPreferenceDesc.Backcolor1 = System.Drawing.Color.LightGray
        Me.txtPreferenceDesc.ConnectToListView = false
        Me.txtPreferenceDesc.CustomInputTypeString = Nothing
        Me.txtPreferenceDesc.Enabled = false
        Me.txtPreferenceDesc.EnterColor = System.Drawing.Color.White
        Me.txtPreferenceDesc.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtPreferenceDesc.EnterForeColor = System.Drawing.Color.Black
        Me.txtPreferenceDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtPreferenceDesc.ForeColor = System.Drawing.Color.Black
        Me.txtPreferenceDesc.HelpString = ""
        Me.txtPreferenceDesc.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ENUM_ANYTHING
        Me.txtPreferenceDesc.IsValidated = false
        Me.txtPreferenceDesc.LeaveColor = System.Drawing.Color.White
        Me.txtPreferenceDesc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPreferenceDesc.LeaveForeColor = System.Drawing.Color.Black
        Me.txtPreferenceDesc.ListView = Nothing
        Me.txtPreferenceDesc.Location = New System.Drawing.Point(118, 167)
        Me.txtPreferenceDesc.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtPreferenceDesc.MandatoryField = false
        Me.txtPreferenceDesc.Max = CType(100000000000000,Long)
        Me.txtPreferenceDesc.Min = CType(0,Long)
        Me.txtPreferenceDesc.Name = "txtPreferenceDesc"
        Me.txtPreferenceDesc.OnEnterBackMoveFocus = false
        Me.txtPreferenceDesc.OnLeftRightMoveFocus = false
        Me.txtPreferenceDesc.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ENUM_PRECISIONTYPE04
        Me.txtPreferenceDesc.ReadOnly = true
        Me.txtPreferenceDesc.RegularExpression = Nothing
        Me.txtPreferenceDesc.RegularExpressionErrorMessage = Nothing
        Me.txtPreferenceDesc.SearchColumnIndex = 0
        Me.txtPreferenceDesc.ShowHelp = false
        Me.txtPreferenceDesc.ShowMessage = false
        Me.txtPreferenceDesc.Size = New System.Drawing.Size(102, 18)
        Me.txtPreferenceDesc.TabIndex = 31
        Me.txtPreferenceDesc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = true
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Green
        Me.lblTitle.Location = New System.Drawing.Point(150, 4)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(100, 13)
        Me.lblTitle.TabIndex = 37
        Me.lblTitle.Text = "Share Allotment"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnsave
        '
        Me.btnsave.BackColor = System.Drawing.Color.Transparent
        Me.btnsave.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnsave.Image = Global.NORROTIA.My.Resources.icons.save
        Me.btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsave.Location = New System.Drawing.Point(59, 757)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(104, 23)
        Me.btnsave.TabIndex = 15
        Me.btnsave.Text = "Save"
        Me.btnsave.UseVisualStyleBackColor = false
        '
        'btndelete
        '
        Me.btndelete.BackColor = System.Drawing.Color.Transparent
        Me.btndelete.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btndelete.Image = Global.NORROTIA.My.Resources.icons.close
        Me.btndelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btndelete.Location = New System.Drawing.Point(298, 706)
        Me.btndelete.Name = "btndelete"
        Me.btndelete.Size = New System.Drawing.Size(110, 23)
        Me.btndelete.TabIndex = 16
        Me.btndelete.Text = "Delete"
        Me.btndelete.UseVisualStyleBackColor = false
        '
        'btnexceltemplate
        '
        Me.btnexceltemplate.BackColor = System.Drawing.Color.Transparent
        Me.btnexceltemplate.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnexceltemplate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnexceltemplate.Location = New System.Drawing.Point(307, 66)
        Me.btnexceltemplate.Name = "btnexceltemplate"
        Me.btnexceltemplate.Size = New System.Drawing.Size(115, 23)
        Me.btnexceltemplate.TabIndex = 66
        Me.btnexceltemplate.Text = "Export Template"
        Me.btnexceltemplate.UseVisualStyleBackColor = false
        '
        'btncancel
        '
        Me.btncancel.BackColor = System.Drawing.Color.Transparent
        Me.btncancel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btncancel.Image = Global.NORROTIA.My.Resources.icons.NewDoc
        Me.btncancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncancel.Location = New System.Drawing.Point(429, 785)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(121, 25)
        Me.btncancel.TabIndex = 36
        Me.btncancel.Text = "Create New"
        Me.btncancel.UseVisualStyleBackColor = false
        '
        'frm_ShareAllotment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(554, 788)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "frm_ShareAllotment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Share Allotment"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GradientPanel1.ResumeLayout(false)
        Me.GradientPanel1.PerformLayout
        Me.grpFilterBox.ResumeLayout(false)
        Me.pnlFilters.ResumeLayout(false)
        Me.pnlFilters.PerformLayout
        CType(Me.dgvAllotment,System.ComponentModel.ISupportInitialize).EndInit
        Me.GradientPanel3.ResumeLayout(false)
        Me.GradientPanel3.PerformLayout
        CType(Me.dgvShareAllotmentTo,System.ComponentModel.ISupportInitialize).EndInit
        Me.FooterPanel2.ResumeLayout(false)
        Me.FooterPanel2.PerformLayout
        Me.gpgInput1.ResumeLayout(false)
        Me.gpgInput1.PerformLayout
        Me.Panel2.ResumeLayout(false)
        Me.Panel2.PerformLayout
        Me.GradientPanel5.ResumeLayout(false)
        Me.GradientPanel5.PerformLayout
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.ResumeLayout(false)
        Me.txtCodeBook = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCodeBook)
        Me.dtgrdCapitalAllot = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.dtgrdCapitalAllot)
        Me.btnNew = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnNew)
        Me.dtgrdCapitalDetails = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.dtgrdCapitalDetails)
        Me.cmbCapitalType = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbCapitalType)
        Me.btnClear = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnClear)
        Me.chkCapitalDataFromAkta = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkCapitalDataFromAkta)
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnClose)
        Me.chkSelectAll = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkSelectAll)
        Me.__ne77b9a9ae9e30b0dbdb6f510 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__ne77b9a9ae9e30b0dbdb6f510)
        Me.__necabcf9456f655b8133caeb0 = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.__necabcf9456f655b8133caeb0)
        Me.__n4e354948009000152409650b = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.__n4e354948009000152409650b)
        Me.__n62c5e5f8411632eb7f39af42 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n62c5e5f8411632eb7f39af42)
        Me.__n67586e98fad27da0b9968bc0 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n67586e98fad27da0b9968bc0)
        Me.__ndffc5883aeb580c84ea339b2 = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.__ndffc5883aeb580c84ea339b2)
        Me.__n4d7b3ef7300acf70c892d832 = New WebControl.WebCombo()
        Me.Controls.Add(Me.__n4d7b3ef7300acf70c892d832)
        Me.__nc555eab45d08845ae9f10d45 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__nc555eab45d08845ae9f10d45)
        Me.__n88a570240d07fd1ed883b7b9 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n88a570240d07fd1ed883b7b9)
        Me.__n084fed08b978af4d7d196a74 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n084fed08b978af4d7d196a74)
        Me.__n332078622e9d44ebffd2e1df = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n332078622e9d44ebffd2e1df)
        Me.grdIssuedShare = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.grdIssuedShare)
        Me.grdShareAllotment = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.grdShareAllotment)
        Me.btn_Up = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Up)
        Me._SaveNote = New System.Windows.Forms.Button()
        Me.Controls.Add(Me._SaveNote)
        Me.chkSingleCertificate = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkSingleCertificate)
        Me.btnHideCertificate = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnHideCertificate)
        Me.txtShareTotal = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShareTotal)
        Me.chkAllotAll = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkAllotAll)
        Me.btnMoveUp = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnMoveUp)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.cmdSaveExit = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdSaveExit)
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label119)
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.CmdExit)
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdSave)
        Me.txtDocNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDocNo)
        Me.dtpDoc = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpDoc)
        Me.cmbSBMtype = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbSBMtype)
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdAdd)
        Me.DtpAllotDt = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DtpAllotDt)
        Me.txtAllotno = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAllotno)
        Me.txtShrNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtShrNo)
        Me.txtOrdno = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOrdno)
        Me.txtOrdaccptdt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtOrdaccptdt)
        Me.txtCertNofrom = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCertNofrom)
        Me.txtCertNoto = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCertNoto)
        Me.chkDistNo = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkDistNo)
        Me.txtAllotment = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAllotment)
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label20)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Panel3)
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label22)
        Me.cmdShow = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdShow)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Panel4)
        Me.txtDistNoFrom = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDistNoFrom)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label19)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox2)
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Panel5)
        Me.txtAuthShare = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAuthShare)
        Me.txtPaidUpShare = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPaidUpShare)
        Me.txtPaidAmount = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPaidAmount)
        Me.txtSBMtotvariable = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSBMtotvariable)
        Me.gvAllot = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.gvAllot)
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label103)
        Me.chkAccptOrdCopy = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkAccptOrdCopy)
        Me.chkMeetExtract = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkMeetExtract)
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Panel8)
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cmd_add = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Cmd_add)
        Me.cmd_delete = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmd_delete)
        Me.remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label23)
        Me.cmdclose = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdclose)
        Me.GpBox_PanelHolder = New UIComponents.GradientPanel()
        Me.GpBoxSTotal = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GpBoxSTotal)
        Me.btn_New = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_New)
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.txt_BoardMeetingNumber = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_BoardMeetingNumber)
        Me.dtpDateofBoardMeeting = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpDateofBoardMeeting)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label21)
        Me.cmb_CategoryOfShare = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_CategoryOfShare)
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label27)
        Me.btn_ShareApplicationMaster = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_ShareApplicationMaster)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.dtp_DateofAllotment = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateofAllotment)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.txt_AuthorisedShareCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AuthorisedShareCapital)
        Me.txt_ExactlyAllotedShare = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ExactlyAllotedShare)
        Me.txt_ExactlyAllotedShareCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ExactlyAllotedShareCapital)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.txt_NoofAuthoriseshares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NoofAuthoriseshares)
        Me.txt_ActualShrAllotted = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ActualShrAllotted)
        Me.txt_ShareTobeAllotted = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ShareTobeAllotted)
        Me.chk_SCSetting = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_SCSetting)
        Me.pnl_ShareCertificateSetting = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnl_ShareCertificateSetting)
        Me.txt_ShareCertificateSetting = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ShareCertificateSetting)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.pnl_SCSetting_Top = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnl_SCSetting_Top)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.btn_Close_pnl_SCSetting = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close_pnl_SCSetting)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.pnl_ShrCertSett_Lbl = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnl_ShrCertSett_Lbl)
        Me.txt_NoofShareperCertificate = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NoofShareperCertificate)
        Me.GroupBox_Outer = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox_Outer)
        Me.pnl_AllotPending_Total = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnl_AllotPending_Total)
        Me.txt_Total_OfNoofShareToBeAlloted = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Total_OfNoofShareToBeAlloted)
        Me.txt_Total_AmtToBe_AdjAlt_orCal = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Total_AmtToBe_AdjAlt_orCal)
        Me.txt_Total_AmtToBe_Refund = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Total_AmtToBe_Refund)
        Me.txt_Total_OfActualNoofShareAlloted = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Total_OfActualNoofShareAlloted)
        Me.grd_ShareAllot = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.grd_ShareAllot)
        Me.pnl_AllotPending_Label = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnl_AllotPending_Label)
        Me.lbl_PendingHeading = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PendingHeading)
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label26)
        Me.Chk_sltall = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.Chk_sltall)
        Me.Chk_ShrAppl_isEql_Allot = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.Chk_ShrAppl_isEql_Allot)
        Me.grd_ShareAlloted = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.grd_ShareAlloted)
        Me.pnl_AllotedShareLabel = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnl_AllotedShareLabel)
        Me.lbl_AllotedHeading = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_AllotedHeading)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label24)
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_Mup = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Mup)
        Me.btn_Mdown = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Mdown)
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SequanceNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button1)
        Me.txtCapitalAllot = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCapitalAllot)
        Me.txtCapitalAllotPrice = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCapitalAllotPrice)
        Me.txtCapitalRemain = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCapitalRemain)
        Me.pnlCapitalDetails = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnlCapitalDetails)
        Me.lnkCapitalPanel = New WebControl.WebTextBox()
        Me.Controls.Add(Me.lnkCapitalPanel)
        Me.btnEditItem = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnEditItem)
        Me.btnDeleteItem = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnDeleteItem)
        Me.pnlFounder = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnlFounder)
        Me.pnlWasa2Mn = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnlWasa2Mn)
        Me.btnDeleteCapitalDetails = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnDeleteCapitalDetails)
        Me.lnkFounderPanel = New WebControl.WebTextBox()
        Me.Controls.Add(Me.lnkFounderPanel)
        Me.Gv_List = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.Gv_List)
        Me.__n01ba4719c80b6fe911b091a7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n01ba4719c80b6fe911b091a7)
        Me.__nef6cbd2161eaea7943ce8693 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.__nef6cbd2161eaea7943ce8693)
        Me.__nf299791cddd3d6664f667084 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.__nf299791cddd3d6664f667084)
        Me.__nf9535535516e208e35e9c0e7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nf9535535516e208e35e9c0e7)
        Me.__na12871fee210fb8619291eae = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__na12871fee210fb8619291eae)
        Me.__n9652595f37edd08c51dfa265 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n9652595f37edd08c51dfa265)
        Me.__n1f18d650d205d71d934c3646 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n1f18d650d205d71d934c3646)
        Me.__nffe679bb831c95b67dc17819 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.__nffe679bb831c95b67dc17819)
        Me.__n50cff72c8e550546d661ec23 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n50cff72c8e550546d661ec23)
        Me.__n7cb7c4547cf2653590d7a9ac = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n7cb7c4547cf2653590d7a9ac)
        Me.__n452ba1ddef80246c48be7690 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n452ba1ddef80246c48be7690)
        Me.__n68aa2e2ee5dff96e3355e6c7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n68aa2e2ee5dff96e3355e6c7)
        Me.__nd2b626dae0c97499d0cc2bdc = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nd2b626dae0c97499d0cc2bdc)
        Me.__n5c6037e17112ad2502ced33a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n5c6037e17112ad2502ced33a)
        Me.__n76041893ded822cad95e7825 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n76041893ded822cad95e7825)
        Me.__nd26b715881de3752c4e857a1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nd26b715881de3752c4e857a1)
        Me.__ndf5a59a3fc11519aaa5e9566 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.__ndf5a59a3fc11519aaa5e9566)
        Me.__nbd4fc42a21f1f860a1030e6e = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nbd4fc42a21f1f860a1030e6e)
        Me.txtSharesPerCertificate = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSharesPerCertificate)
        Me.pnlCertificate = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnlCertificate)
        Me.txtAmountPaid = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAmountPaid)
        Me.txtPicked = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPicked)
        Me.txtAdjusted = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAdjusted)
        Me.txtNotAdjusted = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNotAdjusted)
        Me.txtGrossTotal = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtGrossTotal)
        Me.mcb_YearEnd = New WebControl.WebCombo()
        Me.Controls.Add(Me.mcb_YearEnd)
        '
        'The allotment inputs the save reads, placed beside the panel's own inputs, each with its label
        '
        Dim captions() As String = {"Category of Share", "Board Meeting Number", "Date of Board Meeting", "Date of Allotment", "Shares to be Allotted", "Shares Allotted", "Shares per Certificate"}
        Dim inputs() As System.Windows.Forms.Control = {Me.__n4d7b3ef7300acf70c892d832, Me.__n01ba4719c80b6fe911b091a7, Me.__nef6cbd2161eaea7943ce8693, Me.__nf299791cddd3d6664f667084, Me.__n9652595f37edd08c51dfa265, Me.__n1f18d650d205d71d934c3646, Me.__nf9535535516e208e35e9c0e7}
        For i As Integer = 0 To inputs.Length - 1
            Dim lbl As New System.Windows.Forms.Label With {.AutoSize = True, .BackColor = System.Drawing.Color.Transparent, .Font = New System.Drawing.Font("Tahoma", 8.0!), .Location = New System.Drawing.Point(650, 13 + 28 * i), .Text = captions(i)}
            Me.GradientPanel1.Controls.Add(lbl)
            inputs(i).Font = New System.Drawing.Font("Tahoma", 8.0!)
            inputs(i).Location = New System.Drawing.Point(800, 10 + 28 * i)
            inputs(i).Size = New System.Drawing.Size(200, 21)
            inputs(i).TabIndex = 200 + i
            Me.GradientPanel1.Controls.Add(inputs(i))
            inputs(i).BringToFront()
        Next
        Me.__nef6cbd2161eaea7943ce8693.ShowCheckBox = True
        Me.__nef6cbd2161eaea7943ce8693.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.__nef6cbd2161eaea7943ce8693.CustomFormat = "dd/MM/yyyy"
        Me.__nf299791cddd3d6664f667084.ShowCheckBox = True
        Me.__nf299791cddd3d6664f667084.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.__nf299791cddd3d6664f667084.CustomFormat = "dd/MM/yyyy"
        Me.__nffe679bb831c95b67dc17819.Text = "Single certificate"
        Me.__nffe679bb831c95b67dc17819.Location = New System.Drawing.Point(1010, 180)
        Me.__nffe679bb831c95b67dc17819.AutoSize = True
        Me.GradientPanel1.Controls.Add(Me.__nffe679bb831c95b67dc17819)
        Me.__nffe679bb831c95b67dc17819.BringToFront()
        Me.__necabcf9456f655b8133caeb0.Location = New System.Drawing.Point(650, 210)
        Me.__necabcf9456f655b8133caeb0.Size = New System.Drawing.Size(560, 220)
        Me.__ndffc5883aeb580c84ea339b2.Location = New System.Drawing.Point(650, 440)
        Me.__ndffc5883aeb580c84ea339b2.Size = New System.Drawing.Size(560, 180)
        Me.__ndffc5883aeb580c84ea339b2.ReadOnly = True
        For Each g As System.Windows.Forms.DataGridView In {Me.__necabcf9456f655b8133caeb0, Me.__ndffc5883aeb580c84ea339b2}
            g.AllowUserToAddRows = False
            g.Columns.Add(New System.Windows.Forms.DataGridViewCheckBoxColumn With {.HeaderText = "Allot", .Width = 40})
            For Each h As String In {"Application No", "Applicant", "Folio / Serial", "Shares"}
                g.Columns(g.Columns.Add(h.Replace(" ", ""), h)).ReadOnly = True
            Next
            Me.GradientPanel1.Controls.Add(g)
            g.BringToFront()
        Next
        ' Save, Delete and Create New sit under the grids they act on.
        Me.btnsave.Location = New System.Drawing.Point(650, 630)
        Me.btndelete.Location = New System.Drawing.Point(770, 630)
        Me.btncancel.Location = New System.Drawing.Point(890, 630)
        For Each b As System.Windows.Forms.Button In {Me.btnsave, Me.btndelete, Me.btncancel}
            b.BringToFront()
        Next
End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents btnCollapseFilter As System.Windows.Forms.Button
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents btnExpandFilter As System.Windows.Forms.Button
    Friend WithEvents grpFilterBox As System.Windows.Forms.GroupBox
    Friend WithEvents pnlFilters As System.Windows.Forms.Panel
    Friend WithEvents txtFDateTo As WebControl.WebTextBox
    Friend WithEvents txtFDateFrom As WebControl.WebTextBox
    Friend WithEvents txtHeader2 As WebControl.WebTextBox
    Friend WithEvents txtheader3 As WebControl.WebTextBox
    Friend WithEvents dgvAllotment As GenericDataGridView.GenericDataGridView
    Friend WithEvents colid As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colFromTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFromMemName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFromADSInQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFromAllot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFromToQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colentityid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colparid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpointer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GradientPanel3 As System.Windows.Forms.Panel
    Friend WithEvents lblMandatoryCaption As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chk_crossReference As System.Windows.Forms.CheckBox
    Friend WithEvents cmdshowFilter As System.Windows.Forms.CheckBox
    Friend WithEvents dgvShareAllotmentTo As GenericDataGridView.GenericDataGridView
    Friend WithEvents colShareID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMemName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colADSInQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Allot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colToQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colremarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FooterPanel2 As System.Windows.Forms.Panel
    Friend WithEvents lblTotAdsInQty As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdDownToTo As System.Windows.Forms.Button
    Friend WithEvents lblShareAllotmentTo As System.Windows.Forms.Label
    Friend WithEvents gpgInput1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtIDList As WebControl.WebTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GradientPanel5 As System.Windows.Forms.Panel
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents cmdCloseList As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtShareDesc As WebControl.WebTextBox
    Friend WithEvents lblShare As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtAuditedNumberofShares As WebControl.WebTextBox
    Friend WithEvents chkActive As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblEntityType As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblNFVShareCapital As System.Windows.Forms.Label
    Friend WithEvents lblVotingRightsCapital As System.Windows.Forms.Label
    Friend WithEvents DtRegistrationDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblPreferenceShareCapital As System.Windows.Forms.Label
    Friend WithEvents txtRegistrationno As WebControl.WebTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTRN_No As WebControl.WebTextBox
    Friend WithEvents lbllegalstatus As System.Windows.Forms.Label
    Friend WithEvents Combolegalstatus As WebControl.WebCombo
    Friend WithEvents txtNFVSharesDesc As WebControl.WebTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents DtEstablishmentDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtSharequery As WebControl.WebTextBox
    Friend WithEvents txtVotingRightdesc As WebControl.WebTextBox
    Friend WithEvents txtPreferenceDesc As WebControl.WebTextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents btndelete As System.Windows.Forms.Button
    Friend WithEvents btnexceltemplate As System.Windows.Forms.Button
    Friend WithEvents btncancel As System.Windows.Forms.Button
    Friend WithEvents txtCodeBook As WebControl.WebTextBox
    Friend WithEvents dtgrdCapitalAllot As System.Windows.Forms.DataGridView
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents dtgrdCapitalDetails As System.Windows.Forms.DataGridView
    Friend WithEvents cmbCapitalType As WebControl.WebCombo
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents chkCapitalDataFromAkta As System.Windows.Forms.CheckBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents __ne77b9a9ae9e30b0dbdb6f510 As System.Windows.Forms.Button
    Friend WithEvents __necabcf9456f655b8133caeb0 As System.Windows.Forms.DataGridView
    Friend WithEvents __n4e354948009000152409650b As System.Windows.Forms.CheckBox
    Friend WithEvents __n62c5e5f8411632eb7f39af42 As System.Windows.Forms.Button
    Friend WithEvents __n67586e98fad27da0b9968bc0 As System.Windows.Forms.Button
    Friend WithEvents __ndffc5883aeb580c84ea339b2 As System.Windows.Forms.DataGridView
    Friend WithEvents __n4d7b3ef7300acf70c892d832 As WebControl.WebCombo
    Friend WithEvents __nc555eab45d08845ae9f10d45 As System.Windows.Forms.Button
    Friend WithEvents __n88a570240d07fd1ed883b7b9 As System.Windows.Forms.Button
    Friend WithEvents __n084fed08b978af4d7d196a74 As System.Windows.Forms.Button
    Friend WithEvents __n332078622e9d44ebffd2e1df As System.Windows.Forms.Button
    Friend WithEvents grdIssuedShare As System.Windows.Forms.DataGridView
    Friend WithEvents grdShareAllotment As System.Windows.Forms.DataGridView
    Friend WithEvents btn_Up As System.Windows.Forms.Button
    Friend WithEvents _SaveNote As System.Windows.Forms.Button
    Friend WithEvents chkSingleCertificate As System.Windows.Forms.CheckBox
    Friend WithEvents btnHideCertificate As System.Windows.Forms.Button
    Friend WithEvents txtShareTotal As WebControl.WebTextBox
    Friend WithEvents chkAllotAll As System.Windows.Forms.CheckBox
    Friend WithEvents btnMoveUp As System.Windows.Forms.Button
    Friend WithEvents txtCapitalAllot As WebControl.WebTextBox
    Friend WithEvents txtCapitalAllotPrice As WebControl.WebTextBox
    Friend WithEvents txtCapitalRemain As WebControl.WebTextBox
    Friend WithEvents pnlCapitalDetails As System.Windows.Forms.Panel
    Friend WithEvents lnkCapitalPanel As WebControl.WebTextBox
    Friend WithEvents btnEditItem As System.Windows.Forms.Button
    Friend WithEvents btnDeleteItem As System.Windows.Forms.Button
    Friend WithEvents pnlFounder As System.Windows.Forms.Panel
    Friend WithEvents pnlWasa2Mn As System.Windows.Forms.Panel
    Friend WithEvents btnDeleteCapitalDetails As System.Windows.Forms.Button
    Friend WithEvents lnkFounderPanel As WebControl.WebTextBox
    Friend WithEvents Gv_List As GenericDataGridView.GenericDataGridView
    Friend WithEvents __n01ba4719c80b6fe911b091a7 As WebControl.WebTextBox
    Friend WithEvents __nef6cbd2161eaea7943ce8693 As System.Windows.Forms.DateTimePicker
    Friend WithEvents __nf299791cddd3d6664f667084 As System.Windows.Forms.DateTimePicker
    Friend WithEvents __nf9535535516e208e35e9c0e7 As WebControl.WebTextBox
    Friend WithEvents __na12871fee210fb8619291eae As WebControl.WebTextBox
    Friend WithEvents __n9652595f37edd08c51dfa265 As WebControl.WebTextBox
    Friend WithEvents __n1f18d650d205d71d934c3646 As WebControl.WebTextBox
    Friend WithEvents __nffe679bb831c95b67dc17819 As WebControl.WebCheckBox
    Friend WithEvents __n50cff72c8e550546d661ec23 As WebControl.WebTextBox
    Friend WithEvents __n7cb7c4547cf2653590d7a9ac As WebControl.WebTextBox
    Friend WithEvents __n452ba1ddef80246c48be7690 As WebControl.WebTextBox
    Friend WithEvents __n68aa2e2ee5dff96e3355e6c7 As WebControl.WebTextBox
    Friend WithEvents __nd2b626dae0c97499d0cc2bdc As WebControl.WebTextBox
    Friend WithEvents __n5c6037e17112ad2502ced33a As WebControl.WebTextBox
    Friend WithEvents __n76041893ded822cad95e7825 As WebControl.WebTextBox
    Friend WithEvents __nd26b715881de3752c4e857a1 As WebControl.WebTextBox
    Friend WithEvents __ndf5a59a3fc11519aaa5e9566 As WebControl.WebCheckBox
    Friend WithEvents __nbd4fc42a21f1f860a1030e6e As WebControl.WebTextBox
    Friend WithEvents txtSharesPerCertificate As WebControl.WebTextBox
    Friend WithEvents pnlCertificate As System.Windows.Forms.Panel
    Friend WithEvents txtAmountPaid As WebControl.WebTextBox
    Friend WithEvents txtPicked As WebControl.WebTextBox
    Friend WithEvents txtAdjusted As WebControl.WebTextBox
    Friend WithEvents txtNotAdjusted As WebControl.WebTextBox
    Friend WithEvents txtGrossTotal As WebControl.WebTextBox
    Friend WithEvents mcb_YearEnd As WebControl.WebCombo
End Class
