<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_FormMBP1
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
        Me.components = New System.ComponentModel.Container
        Dim BaloonToolTip1 As WebControl.CBalloonToolTip
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle16 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle
        BaloonToolTip1 = New WebControl.CBalloonToolTip
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_FormMBP1))
        Me.GradientPanel2 = New UIComponents.GradientPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn_Update = New System.Windows.Forms.Button
        Me.lbl_Address = New System.Windows.Forms.Label
        Me.txt_Address = New WebControl.WebTextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_DIN = New WebControl.WebTextBox
        Me.btn_GetDetails = New System.Windows.Forms.Button
        Me.grd_NoticeDetails = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New GenericDataGridView.GenericDataGridView.CalendarColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CIN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmb_NameOfDir = New WebControl.WebCombo
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.dtp_Date = New System.Windows.Forms.DateTimePicker
        Me.lbl_Date = New System.Windows.Forms.Label
        Me.txt_Place = New WebControl.WebTextBox
        Me.lbl_Place = New System.Windows.Forms.Label
        Me.lbl_NoticeDetails = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbl_NameOfDir = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.btn_GeneratePDF = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btn_save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.bkw_loaddata = New System.ComponentModel.BackgroundWorker
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GradientPanel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grd_NoticeDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel2
        '
        Me.GradientPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GradientPanel2.Controls.Add(Me.GroupBox1)
        Me.GradientPanel2.Controls.Add(Me.btn_GeneratePDF)
        Me.GradientPanel2.Controls.Add(Me.Label3)
        Me.GradientPanel2.Controls.Add(Me.Label2)
        Me.GradientPanel2.Controls.Add(Me.Label1)
        Me.GradientPanel2.Controls.Add(Me.btn_save)
        Me.GradientPanel2.Controls.Add(Me.btn_Close)
        Me.GradientPanel2.CornerType = UIComponents.CornerType.Rectangular
        Me.GradientPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel2.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel2.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel2.Name = "GradientPanel2"
        Me.GradientPanel2.Size = New System.Drawing.Size(894, 718)
        Me.GradientPanel2.TabIndex = 34
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.GhostWhite
        Me.GroupBox1.Controls.Add(Me.btn_Update)
        Me.GroupBox1.Controls.Add(Me.lbl_Address)
        Me.GroupBox1.Controls.Add(Me.txt_Address)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txt_DIN)
        Me.GroupBox1.Controls.Add(Me.btn_GetDetails)
        Me.GroupBox1.Controls.Add(Me.grd_NoticeDetails)
        Me.GroupBox1.Controls.Add(Me.cmb_NameOfDir)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.dtp_Date)
        Me.GroupBox1.Controls.Add(Me.lbl_Date)
        Me.GroupBox1.Controls.Add(Me.txt_Place)
        Me.GroupBox1.Controls.Add(Me.lbl_Place)
        Me.GroupBox1.Controls.Add(Me.lbl_NoticeDetails)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lbl_NameOfDir)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label70)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 47)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(849, 574)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btn_Update
        '
        Me.btn_Update.Location = New System.Drawing.Point(389, 523)
        Me.btn_Update.Name = "btn_Update"
        Me.btn_Update.Size = New System.Drawing.Size(117, 30)
        Me.btn_Update.TabIndex = 28
        Me.btn_Update.Text = "Add to List"
        Me.btn_Update.UseVisualStyleBackColor = True
        '
        'lbl_Address
        '
        Me.lbl_Address.AutoSize = True
        Me.lbl_Address.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Address.Location = New System.Drawing.Point(389, 448)
        Me.lbl_Address.Name = "lbl_Address"
        Me.lbl_Address.Size = New System.Drawing.Size(50, 13)
        Me.lbl_Address.TabIndex = 35
        Me.lbl_Address.Tag = "16542"
        Me.lbl_Address.Text = "Address"
        '
        'txt_Address
        '
        Me.txt_Address.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Character
        Me.txt_Address.BackColor = System.Drawing.Color.White
        Me.txt_Address.Backcolor1 = System.Drawing.Color.White
        Me.txt_Address.ConnectToListView = True
        Me.txt_Address.CustomInputTypeString = Nothing
        Me.txt_Address.Enabled = False
        Me.txt_Address.EnterColor = System.Drawing.Color.White
        Me.txt_Address.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Address.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Address.ForeColor = System.Drawing.Color.Black
        Me.txt_Address.HelpString = ""
        Me.txt_Address.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.WebTextBox
        Me.txt_Address.IsValidated = True
        Me.txt_Address.LeaveColor = System.Drawing.Color.White
        Me.txt_Address.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Address.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Address.ListView = Nothing
        Me.txt_Address.Location = New System.Drawing.Point(389, 463)
        Me.txt_Address.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Address.MandatoryField = True
        Me.txt_Address.Max = CType(0, Long)
        Me.txt_Address.Min = CType(0, Long)
        Me.txt_Address.Multiline = True
        Me.txt_Address.Name = "txt_Address"
        Me.txt_Address.OnEnterBackMoveFocus = False
        Me.txt_Address.OnLeftRightMoveFocus = False
        Me.txt_Address.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_Address.RegularExpression = Nothing
        Me.txt_Address.RegularExpressionErrorMessage = Nothing
        Me.txt_Address.SearchColumnIndex = 0
        Me.txt_Address.ShowHelp = True
        Me.txt_Address.ShowMessage = True
        Me.txt_Address.Size = New System.Drawing.Size(236, 47)
        Me.txt_Address.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(185, 448)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 13)
        Me.Label6.TabIndex = 32
        Me.Label6.Tag = "16542"
        Me.Label6.Text = "PAN"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 448)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(135, 13)
        Me.Label4.TabIndex = 35
        Me.Label4.Tag = "16542"
        Me.Label4.Text = "Name of individual"
        '
        'txt_DIN
        '
        Me.txt_DIN.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Character
        Me.txt_DIN.BackColor = System.Drawing.Color.White
        Me.txt_DIN.Backcolor1 = System.Drawing.Color.White
        Me.txt_DIN.ConnectToListView = True
        Me.txt_DIN.CustomInputTypeString = Nothing
        Me.txt_DIN.Enabled = False
        Me.txt_DIN.EnterColor = System.Drawing.Color.White
        Me.txt_DIN.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_DIN.EnterForeColor = System.Drawing.Color.Black
        Me.txt_DIN.ForeColor = System.Drawing.Color.Black
        Me.txt_DIN.HelpString = ""
        Me.txt_DIN.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.WebTextBox
        Me.txt_DIN.IsValidated = True
        Me.txt_DIN.LeaveColor = System.Drawing.Color.White
        Me.txt_DIN.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_DIN.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_DIN.ListView = Nothing
        Me.txt_DIN.Location = New System.Drawing.Point(185, 463)
        Me.txt_DIN.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_DIN.MandatoryField = True
        Me.txt_DIN.Max = CType(0, Long)
        Me.txt_DIN.Min = CType(0, Long)
        Me.txt_DIN.Name = "txt_DIN"
        Me.txt_DIN.OnEnterBackMoveFocus = False
        Me.txt_DIN.OnLeftRightMoveFocus = False
        Me.txt_DIN.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_DIN.ReadOnly = False
        Me.txt_DIN.RegularExpression = Nothing
        Me.txt_DIN.RegularExpressionErrorMessage = Nothing
        Me.txt_DIN.SearchColumnIndex = 0
        Me.txt_DIN.ShowHelp = True
        Me.txt_DIN.ShowMessage = True
        Me.txt_DIN.Size = New System.Drawing.Size(158, 20)
        Me.txt_DIN.TabIndex = 3
        '
        'btn_GetDetails
        '
        Me.btn_GetDetails.Location = New System.Drawing.Point(512, 523)
        Me.btn_GetDetails.Name = "btn_GetDetails"
        Me.btn_GetDetails.Size = New System.Drawing.Size(117, 30)
        Me.btn_GetDetails.TabIndex = 28
        Me.btn_GetDetails.Text = "Update Selected List"
        Me.btn_GetDetails.UseVisualStyleBackColor = True
        '
        'grd_NoticeDetails
        '
        Me.grd_NoticeDetails.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.grd_NoticeDetails.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grd_NoticeDetails.ChangeEscape = True
        Me.grd_NoticeDetails.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_NoticeDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grd_NoticeDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd_NoticeDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column5, Me.Column4, Me.CIN})
        Me.grd_NoticeDetails.DataColumns = Nothing
        Me.grd_NoticeDetails.DataColumnsTable = Nothing
        Me.grd_NoticeDetails.DataConnection = Nothing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_NoticeDetails.DefaultCellStyle = DataGridViewCellStyle3
        Me.grd_NoticeDetails.Location = New System.Drawing.Point(8, 180)
        Me.grd_NoticeDetails.Name = "grd_NoticeDetails"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_NoticeDetails.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.grd_NoticeDetails.RowHeadersVisible = False
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.NullValue = Nothing
        Me.grd_NoticeDetails.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.grd_NoticeDetails.Size = New System.Drawing.Size(756, 193)
        Me.grd_NoticeDetails.TabIndex = 6
        '
        'Column1
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 8.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column1.HeaderText = "Names of Companies"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 300
        '
        'Column2
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column2.HeaderText = "CIN"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 160
        '
        'Column3
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Verdana", 8.0!)
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column3.HeaderText = "Nature of interest"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 120
        '
        'Column5
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Verdana", 8.0!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column5.HeaderText = "Shareholding"
        Me.Column5.Name = "Column5"
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 50
        '
        'Column4
        '
        Me.Column4.HeaderText = "cnt"
        Me.Column4.Name = "Column4"
        Me.Column4.Visible = False
        '
        'CIN
        '
        Me.CIN.HeaderText = "CIN"
        Me.CIN.Name = "CIN"
        Me.CIN.Visible = False
        '
        'cmb_NameOfDir
        '
        Me.cmb_NameOfDir.BackColor = System.Drawing.Color.White
        BaloonToolTip1.BackColor = 12632256
        BaloonToolTip1.Centered = False
        BaloonToolTip1.DelayTime = 2000
        BaloonToolTip1.ForeColor = 0
        BaloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        BaloonToolTip1.PopupOnDemand = False
        BaloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBaloon
        BaloonToolTip1.TipFont = Nothing
        BaloonToolTip1.TipText = Nothing
        BaloonToolTip1.Title = Nothing
        BaloonToolTip1.VisibleTime = 5000
        Me.cmb_NameOfDir.BaloonToolTip = BaloonToolTip1
        Me.cmb_NameOfDir.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_NameOfDir.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_NameOfDir.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_NameOfDir.ForeColor = System.Drawing.Color.Black
        Me.cmb_NameOfDir.FormattingEnabled = False
        Me.cmb_NameOfDir.LeaveColor = System.Drawing.Color.White
        Me.cmb_NameOfDir.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_NameOfDir.Location = New System.Drawing.Point(10, 20)
        Me.cmb_NameOfDir.Name = "cmb_NameOfDir"
        Me.cmb_NameOfDir.Size = New System.Drawing.Size(450, 21)
        Me.cmb_NameOfDir.TabIndex = 1
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Red
        Me.Label41.Location = New System.Drawing.Point(7, 5)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(209, 13)
        Me.Label41.TabIndex = 29
        Me.Label41.Text = "*"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Red
        Me.Label36.Location = New System.Drawing.Point(7, 57)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(209, 13)
        Me.Label36.TabIndex = 31
        Me.Label36.Text = "*"
        '
        'dtp_Date
        '
        Me.dtp_Date.Checked = False
        Me.dtp_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_Date.Location = New System.Drawing.Point(149, 95)
        Me.dtp_Date.Name = "dtp_Date"
        Me.dtp_Date.ShowCheckBox = True
        Me.dtp_Date.Size = New System.Drawing.Size(124, 20)
        Me.dtp_Date.TabIndex = 1
        '
        'lbl_Date
        '
        Me.lbl_Date.AutoSize = True
        Me.lbl_Date.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Date.Location = New System.Drawing.Point(272, 95)
        Me.lbl_Date.Name = "lbl_Date"
        Me.lbl_Date.Size = New System.Drawing.Size(43, 13)
        Me.lbl_Date.TabIndex = 27
        Me.lbl_Date.Tag = "WebLabel1"
        Me.lbl_Date.Text = "Place"
        '
        'txt_Place
        '
        Me.txt_Place.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_Place.BackColor = System.Drawing.Color.White
        Me.txt_Place.Backcolor1 = System.Drawing.Color.White
        Me.txt_Place.ConnectToListView = True
        Me.txt_Place.CustomInputTypeString = Nothing
        Me.txt_Place.EnterColor = System.Drawing.Color.White
        Me.txt_Place.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Place.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Place.ForeColor = System.Drawing.Color.Black
        Me.txt_Place.HelpString = ""
        Me.txt_Place.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.WebTextBox
        Me.txt_Place.IsValidated = True
        Me.txt_Place.LeaveColor = System.Drawing.Color.White
        Me.txt_Place.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Place.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Place.ListView = Nothing
        Me.txt_Place.Location = New System.Drawing.Point(8, 111)
        Me.txt_Place.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Place.MandatoryField = True
        Me.txt_Place.Max = CType(0, Long)
        Me.txt_Place.Min = CType(0, Long)
        Me.txt_Place.Name = "txt_Place"
        Me.txt_Place.OnEnterBackMoveFocus = False
        Me.txt_Place.OnLeftRightMoveFocus = False
        Me.txt_Place.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_Place.RegularExpression = Nothing
        Me.txt_Place.RegularExpressionErrorMessage = Nothing
        Me.txt_Place.SearchColumnIndex = 0
        Me.txt_Place.ShowHelp = True
        Me.txt_Place.ShowMessage = True
        Me.txt_Place.Size = New System.Drawing.Size(262, 20)
        Me.txt_Place.TabIndex = 2
        '
        'lbl_Place
        '
        Me.lbl_Place.AutoSize = True
        Me.lbl_Place.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Place.Location = New System.Drawing.Point(8, 95)
        Me.lbl_Place.Name = "lbl_Place"
        Me.lbl_Place.Size = New System.Drawing.Size(47, 13)
        Me.lbl_Place.TabIndex = 29
        Me.lbl_Place.Tag = "16542"
        Me.lbl_Place.Text = "Place*"
        '
        'lbl_NoticeDetails
        '
        Me.lbl_NoticeDetails.AutoSize = True
        Me.lbl_NoticeDetails.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NoticeDetails.Location = New System.Drawing.Point(173, 272)
        Me.lbl_NoticeDetails.Name = "lbl_NoticeDetails"
        Me.lbl_NoticeDetails.Size = New System.Drawing.Size(59, 13)
        Me.lbl_NoticeDetails.TabIndex = 37
        Me.lbl_NoticeDetails.Tag = "17944"
        Me.lbl_NoticeDetails.Text = "Co Major"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 140)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(117, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Details of Companies"
        '
        'lbl_NameOfDir
        '
        Me.lbl_NameOfDir.AutoSize = True
        Me.lbl_NameOfDir.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NameOfDir.Location = New System.Drawing.Point(595, 5)
        Me.lbl_NameOfDir.Name = "lbl_NameOfDir"
        Me.lbl_NameOfDir.Size = New System.Drawing.Size(50, 13)
        Me.lbl_NameOfDir.TabIndex = 34
        Me.lbl_NameOfDir.Tag = "16542"
        Me.lbl_NameOfDir.Text = "Address"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(7, 99)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(12, 13)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "*"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(11, 22)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(45, 13)
        Me.Label70.TabIndex = 34
        Me.Label70.Text = "Name*"
        '
        'btn_GeneratePDF
        '
        Me.btn_GeneratePDF.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_GeneratePDF.Image = Global.NORROTIA.My.Resources.Report
        Me.btn_GeneratePDF.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_GeneratePDF.Location = New System.Drawing.Point(438, 14)
        Me.btn_GeneratePDF.Name = "btn_GeneratePDF"
        Me.btn_GeneratePDF.Size = New System.Drawing.Size(103, 30)
        Me.btn_GeneratePDF.TabIndex = 28
        Me.btn_GeneratePDF.Text = "Report"
        Me.btn_GeneratePDF.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(7, 14)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(299, 15)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "FORM MGT-1 In Respect of Interest by Director in other Entities"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(187, 35)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(238, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "E-FORM MBP-1 ATTACHMENT "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(7, 35)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(176, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "E-FORM MGT-1-ATTACHMENT"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = Global.NORROTIA.My.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(678, 9)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(80, 28)
        Me.btn_save.TabIndex = 1
        Me.btn_save.Text = "Save"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(780, 9)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(67, 28)
        Me.btn_Close.TabIndex = 0
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'bkw_loaddata
        '
        Me.bkw_loaddata.WorkerSupportsCancellation = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteRowToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(148, 26)
        '
        'DeleteRowToolStripMenuItem
        '
        Me.DeleteRowToolStripMenuItem.Image = Global.NORROTIA.My.Resources.delete
        Me.DeleteRowToolStripMenuItem.Name = "DeleteRowToolStripMenuItem"
        Me.DeleteRowToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.DeleteRowToolStripMenuItem.Text = "Delete Row"
        '
        'frm_FormMBP1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(894, 718)
        Me.Controls.Add(Me.GradientPanel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_FormMBP1"
        Me.Text = "FORM MGT-1 In Respect of Interest by Director in other Entities"
        Me.GradientPanel2.ResumeLayout(False)
        Me.GradientPanel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grd_NoticeDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn_GeneratePDF As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_NameOfDir As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_NoticeDetails As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents dtp_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Date As System.Windows.Forms.Label
    Friend WithEvents txt_Place As WebControl.WebTextBox
    Friend WithEvents lbl_Place As System.Windows.Forms.Label
    Friend WithEvents cmb_NameOfDir As WebControl.WebCombo
    Friend WithEvents grd_NoticeDetails As GenericDataGridView.GenericDataGridView
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    Friend WithEvents btn_GetDetails As System.Windows.Forms.Button
    Friend WithEvents txt_DIN As WebControl.WebTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend Column5 As GenericDataGridView.GenericDataGridView.CalendarColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CIN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbl_Address As System.Windows.Forms.Label
    Friend WithEvents txt_Address As WebControl.WebTextBox
    Friend WithEvents btn_Update As System.Windows.Forms.Button

End Class
