<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Form1A_AddProposedDirector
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle122 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.grd_CIN_ForDirectorPromoter = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.lbl_CIN_ForDirectorPromoter = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txt_PresentAddrs_Fax = New WebControl.WebTextBox
        Me.lbl_PresentAddrs_Fax = New System.Windows.Forms.Label
        Me.txt_PresentAddrs_PinCode = New WebControl.WebTextBox
        Me.txt_PresentAddrs_Phn = New WebControl.WebTextBox
        Me.cmb_PresentAddrs_Country = New System.Windows.Forms.ComboBox
        Me.cmb_PresentAddrs_State = New System.Windows.Forms.ComboBox
        Me.txt_PresentAddrs_City = New WebControl.WebTextBox
        Me.txt_PresentAddrs_LineII = New WebControl.WebTextBox
        Me.txt_PresentAddrs_LineI = New WebControl.WebTextBox
        Me.lbl_PresentAddrs_PinCode = New System.Windows.Forms.Label
        Me.lbl_PresentAddrs_Country = New System.Windows.Forms.Label
        Me.lbl_PresentAddrs_Phn = New System.Windows.Forms.Label
        Me.lbl_PresentAddrs_State = New System.Windows.Forms.Label
        Me.lbl_PresentAddrs_City = New System.Windows.Forms.Label
        Me.lbl_PresentAddrs_LineII = New System.Windows.Forms.Label
        Me.lbl_PresentAddrs_LineI = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.grpBox_PresentAddrsSameAsPermanent = New System.Windows.Forms.GroupBox
        Me.rdb_PresentAddrsSameAsPermanent_Yes = New WebControl.WebRadioButton
        Me.rdb_PresentAddrsSameAsPermanent_No = New WebControl.WebRadioButton
        Me.lbl_PresentAddrsSameAsPermanent = New System.Windows.Forms.Label
        Me.btn_Close = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.btn_Add = New System.Windows.Forms.Button
        Me.GradientPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grd_CIN_ForDirectorPromoter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBox_PresentAddrsSameAsPermanent.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.GroupBox1)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.All
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.LightGray
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(560, 263)
        Me.GradientPanel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.grd_CIN_ForDirectorPromoter)
        Me.GroupBox1.Controls.Add(Me.lbl_CIN_ForDirectorPromoter)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txt_PresentAddrs_Fax)
        Me.GroupBox1.Controls.Add(Me.lbl_PresentAddrs_Fax)
        Me.GroupBox1.Controls.Add(Me.txt_PresentAddrs_PinCode)
        Me.GroupBox1.Controls.Add(Me.txt_PresentAddrs_Phn)
        Me.GroupBox1.Controls.Add(Me.cmb_PresentAddrs_Country)
        Me.GroupBox1.Controls.Add(Me.cmb_PresentAddrs_State)
        Me.GroupBox1.Controls.Add(Me.txt_PresentAddrs_City)
        Me.GroupBox1.Controls.Add(Me.txt_PresentAddrs_LineII)
        Me.GroupBox1.Controls.Add(Me.txt_PresentAddrs_LineI)
        Me.GroupBox1.Controls.Add(Me.lbl_PresentAddrs_PinCode)
        Me.GroupBox1.Controls.Add(Me.lbl_PresentAddrs_Country)
        Me.GroupBox1.Controls.Add(Me.lbl_PresentAddrs_Phn)
        Me.GroupBox1.Controls.Add(Me.lbl_PresentAddrs_State)
        Me.GroupBox1.Controls.Add(Me.lbl_PresentAddrs_City)
        Me.GroupBox1.Controls.Add(Me.lbl_PresentAddrs_LineII)
        Me.GroupBox1.Controls.Add(Me.lbl_PresentAddrs_LineI)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.grpBox_PresentAddrsSameAsPermanent)
        Me.GroupBox1.Controls.Add(Me.lbl_PresentAddrsSameAsPermanent)
        Me.GroupBox1.Controls.Add(Me.btn_Close)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btn_Add)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(552, 256)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 107
        Me.Label2.Text = "Present Address"
        '
        'grd_CIN_ForDirectorPromoter
        '
        Me.grd_CIN_ForDirectorPromoter.ChangeEscape = True
        Me.grd_CIN_ForDirectorPromoter.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd_CIN_ForDirectorPromoter.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.grd_CIN_ForDirectorPromoter.DataColumns = Nothing
        Me.grd_CIN_ForDirectorPromoter.DataColumnsTable = Nothing
        Me.grd_CIN_ForDirectorPromoter.DataConnection = Nothing
        Me.grd_CIN_ForDirectorPromoter.Location = New System.Drawing.Point(443, 12)
        Me.grd_CIN_ForDirectorPromoter.Name = "grd_CIN_ForDirectorPromoter"
        Me.grd_CIN_ForDirectorPromoter.Size = New System.Drawing.Size(88, 16)
        Me.grd_CIN_ForDirectorPromoter.TabIndex = 106
        Me.grd_CIN_ForDirectorPromoter.Tag = "if Id is 1 then Name is shown to Id is shown(Display) and Name is passed(Actual V" & _
            "alue)"
        '
        'Column1
        '
        DataGridViewCellStyle122.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle122
        Me.Column1.HeaderText = "Id"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 20
        '
        'Column2
        '
        Me.Column2.HeaderText = "Name"
        Me.Column2.Name = "Column2"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column1"
        Me.Column3.Name = "Column3"
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'lbl_CIN_ForDirectorPromoter
        '
        Me.lbl_CIN_ForDirectorPromoter.AutoSize = True
        Me.lbl_CIN_ForDirectorPromoter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CIN_ForDirectorPromoter.Location = New System.Drawing.Point(437, 2)
        Me.lbl_CIN_ForDirectorPromoter.Name = "lbl_CIN_ForDirectorPromoter"
        Me.lbl_CIN_ForDirectorPromoter.Size = New System.Drawing.Size(67, 13)
        Me.lbl_CIN_ForDirectorPromoter.TabIndex = 105
        Me.lbl_CIN_ForDirectorPromoter.Tag = ""
        Me.lbl_CIN_ForDirectorPromoter.Text = "Director CIN"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(11, 140)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(191, 13)
        Me.Label15.TabIndex = 104
        Me.Label15.Text = "Proposed Director and will become of the"
        '
        'txt_PresentAddrs_Fax
        '
        Me.txt_PresentAddrs_Fax.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NO
        Me.txt_PresentAddrs_Fax.BackColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_Fax.Backcolor1 = System.Drawing.Color.White
        Me.txt_PresentAddrs_Fax.ConnectToListView = False
        Me.txt_PresentAddrs_Fax.CustomInputTypeString = Nothing
        Me.txt_PresentAddrs_Fax.EnterColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_Fax.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_PresentAddrs_Fax.EnterForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_Fax.ForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_Fax.HelpString = ""
        Me.txt_PresentAddrs_Fax.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALPHA
        Me.txt_PresentAddrs_Fax.IsValidated = True
        Me.txt_PresentAddrs_Fax.LeaveColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_Fax.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_Fax.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_Fax.ListView = Nothing
        Me.txt_PresentAddrs_Fax.Location = New System.Drawing.Point(161, 181)
        Me.txt_PresentAddrs_Fax.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_PresentAddrs_Fax.MandatoryField = True
        Me.txt_PresentAddrs_Fax.Max = CType(75, Long)
        Me.txt_PresentAddrs_Fax.Min = CType(0, Long)
        Me.txt_PresentAddrs_Fax.Name = "txt_PresentAddrs_Fax"
        Me.txt_PresentAddrs_Fax.OnEnterBackMoveFocus = False
        Me.txt_PresentAddrs_Fax.OnLeftRightMoveFocus = False
        Me.txt_PresentAddrs_Fax.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ZERO
        Me.txt_PresentAddrs_Fax.RegularExpression = Nothing
        Me.txt_PresentAddrs_Fax.RegularExpressionErrorMessage = Nothing
        Me.txt_PresentAddrs_Fax.SearchColumnIndex = 0
        Me.txt_PresentAddrs_Fax.ShowHelp = False
        Me.txt_PresentAddrs_Fax.ShowMessage = False
        Me.txt_PresentAddrs_Fax.Size = New System.Drawing.Size(129, 20)
        Me.txt_PresentAddrs_Fax.TabIndex = 14
        '
        'lbl_PresentAddrs_Fax
        '
        Me.lbl_PresentAddrs_Fax.AutoSize = True
        Me.lbl_PresentAddrs_Fax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PresentAddrs_Fax.Location = New System.Drawing.Point(11, 183)
        Me.lbl_PresentAddrs_Fax.Name = "lbl_PresentAddrs_Fax"
        Me.lbl_PresentAddrs_Fax.Size = New System.Drawing.Size(27, 13)
        Me.lbl_PresentAddrs_Fax.TabIndex = 81
        Me.lbl_PresentAddrs_Fax.Tag = "Fax No"
        Me.lbl_PresentAddrs_Fax.Text = "Fax:"
        '
        'txt_PresentAddrs_PinCode
        '
        Me.txt_PresentAddrs_PinCode.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NO
        Me.txt_PresentAddrs_PinCode.BackColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_PinCode.Backcolor1 = System.Drawing.Color.White
        Me.txt_PresentAddrs_PinCode.ConnectToListView = False
        Me.txt_PresentAddrs_PinCode.CustomInputTypeString = Nothing
        Me.txt_PresentAddrs_PinCode.EnterColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_PinCode.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_PresentAddrs_PinCode.EnterForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_PinCode.ForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_PinCode.HelpString = ""
        Me.txt_PresentAddrs_PinCode.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NUMERIC
        Me.txt_PresentAddrs_PinCode.IsValidated = False
        Me.txt_PresentAddrs_PinCode.LeaveColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_PinCode.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_PinCode.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_PinCode.ListView = Nothing
        Me.txt_PresentAddrs_PinCode.Location = New System.Drawing.Point(162, 72)
        Me.txt_PresentAddrs_PinCode.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_PresentAddrs_PinCode.MandatoryField = True
        Me.txt_PresentAddrs_PinCode.Max = CType(999999, Long)
        Me.txt_PresentAddrs_PinCode.Min = CType(100000, Long)
        Me.txt_PresentAddrs_PinCode.Name = "txt_PresentAddrs_PinCode"
        Me.txt_PresentAddrs_PinCode.OnEnterBackMoveFocus = False
        Me.txt_PresentAddrs_PinCode.OnLeftRightMoveFocus = False
        Me.txt_PresentAddrs_PinCode.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ZERO
        Me.txt_PresentAddrs_PinCode.RegularExpression = Nothing
        Me.txt_PresentAddrs_PinCode.RegularExpressionErrorMessage = Nothing
        Me.txt_PresentAddrs_PinCode.SearchColumnIndex = 0
        Me.txt_PresentAddrs_PinCode.ShowHelp = False
        Me.txt_PresentAddrs_PinCode.ShowMessage = False
        Me.txt_PresentAddrs_PinCode.Size = New System.Drawing.Size(129, 20)
        Me.txt_PresentAddrs_PinCode.TabIndex = 11
        '
        'txt_PresentAddrs_Phn
        '
        Me.txt_PresentAddrs_Phn.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NO
        Me.txt_PresentAddrs_Phn.BackColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_Phn.Backcolor1 = System.Drawing.Color.White
        Me.txt_PresentAddrs_Phn.ConnectToListView = False
        Me.txt_PresentAddrs_Phn.CustomInputTypeString = Nothing
        Me.txt_PresentAddrs_Phn.EnterColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_Phn.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_PresentAddrs_Phn.EnterForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_Phn.ForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_Phn.HelpString = ""
        Me.txt_PresentAddrs_Phn.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALPHA
        Me.txt_PresentAddrs_Phn.IsValidated = False
        Me.txt_PresentAddrs_Phn.LeaveColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_Phn.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_Phn.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_Phn.ListView = Nothing
        Me.txt_PresentAddrs_Phn.Location = New System.Drawing.Point(162, 161)
        Me.txt_PresentAddrs_Phn.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_PresentAddrs_Phn.MandatoryField = False
        Me.txt_PresentAddrs_Phn.Max = CType(175, Long)
        Me.txt_PresentAddrs_Phn.Min = CType(0, Long)
        Me.txt_PresentAddrs_Phn.Name = "txt_PresentAddrs_Phn"
        Me.txt_PresentAddrs_Phn.OnEnterBackMoveFocus = False
        Me.txt_PresentAddrs_Phn.OnLeftRightMoveFocus = False
        Me.txt_PresentAddrs_Phn.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ZERO
        Me.txt_PresentAddrs_Phn.RegularExpression = Nothing
        Me.txt_PresentAddrs_Phn.RegularExpressionErrorMessage = Nothing
        Me.txt_PresentAddrs_Phn.SearchColumnIndex = 0
        Me.txt_PresentAddrs_Phn.ShowHelp = False
        Me.txt_PresentAddrs_Phn.ShowMessage = False
        Me.txt_PresentAddrs_Phn.Size = New System.Drawing.Size(129, 20)
        Me.txt_PresentAddrs_Phn.TabIndex = 14
        '
        'cmb_PresentAddrs_Country
        '
        Me.cmb_PresentAddrs_Country.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_PresentAddrs_Country.FormattingEnabled = True
        Me.cmb_PresentAddrs_Country.Location = New System.Drawing.Point(162, 92)
        Me.cmb_PresentAddrs_Country.Name = "cmb_PresentAddrs_Country"
        Me.cmb_PresentAddrs_Country.Size = New System.Drawing.Size(129, 21)
        Me.cmb_PresentAddrs_Country.TabIndex = 12
        '
        'cmb_PresentAddrs_State
        '
        Me.cmb_PresentAddrs_State.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_PresentAddrs_State.FormattingEnabled = True
        Me.cmb_PresentAddrs_State.Location = New System.Drawing.Point(355, 72)
        Me.cmb_PresentAddrs_State.Name = "cmb_PresentAddrs_State"
        Me.cmb_PresentAddrs_State.Size = New System.Drawing.Size(129, 21)
        Me.cmb_PresentAddrs_State.TabIndex = 10
        '
        'txt_PresentAddrs_City
        '
        Me.txt_PresentAddrs_City.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NO
        Me.txt_PresentAddrs_City.BackColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_City.Backcolor1 = System.Drawing.Color.White
        Me.txt_PresentAddrs_City.ConnectToListView = False
        Me.txt_PresentAddrs_City.CustomInputTypeString = Nothing
        Me.txt_PresentAddrs_City.EnterColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_City.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_PresentAddrs_City.EnterForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_City.ForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_City.HelpString = ""
        Me.txt_PresentAddrs_City.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALPHA
        Me.txt_PresentAddrs_City.IsValidated = False
        Me.txt_PresentAddrs_City.LeaveColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_City.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_City.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_City.ListView = Nothing
        Me.txt_PresentAddrs_City.Location = New System.Drawing.Point(162, 10)
        Me.txt_PresentAddrs_City.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_PresentAddrs_City.MandatoryField = False
        Me.txt_PresentAddrs_City.Max = CType(75, Long)
        Me.txt_PresentAddrs_City.Min = CType(0, Long)
        Me.txt_PresentAddrs_City.Name = "txt_PresentAddrs_City"
        Me.txt_PresentAddrs_City.OnEnterBackMoveFocus = False
        Me.txt_PresentAddrs_City.OnLeftRightMoveFocus = False
        Me.txt_PresentAddrs_City.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ZERO
        Me.txt_PresentAddrs_City.RegularExpression = Nothing
        Me.txt_PresentAddrs_City.RegularExpressionErrorMessage = Nothing
        Me.txt_PresentAddrs_City.SearchColumnIndex = 0
        Me.txt_PresentAddrs_City.ShowHelp = False
        Me.txt_PresentAddrs_City.ShowMessage = False
        Me.txt_PresentAddrs_City.Size = New System.Drawing.Size(129, 20)
        Me.txt_PresentAddrs_City.TabIndex = 8
        '
        'txt_PresentAddrs_LineII
        '
        Me.txt_PresentAddrs_LineII.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NO
        Me.txt_PresentAddrs_LineII.BackColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_LineII.Backcolor1 = System.Drawing.Color.White
        Me.txt_PresentAddrs_LineII.ConnectToListView = False
        Me.txt_PresentAddrs_LineII.CustomInputTypeString = Nothing
        Me.txt_PresentAddrs_LineII.EnterColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_LineII.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_PresentAddrs_LineII.EnterForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_LineII.ForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_LineII.HelpString = ""
        Me.txt_PresentAddrs_LineII.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ADDRESS
        Me.txt_PresentAddrs_LineII.IsValidated = False
        Me.txt_PresentAddrs_LineII.LeaveColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_LineII.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_LineII.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_LineII.ListView = Nothing
        Me.txt_PresentAddrs_LineII.Location = New System.Drawing.Point(162, 30)
        Me.txt_PresentAddrs_LineII.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_PresentAddrs_LineII.MandatoryField = False
        Me.txt_PresentAddrs_LineII.Max = CType(75, Long)
        Me.txt_PresentAddrs_LineII.Min = CType(0, Long)
        Me.txt_PresentAddrs_LineII.Name = "txt_PresentAddrs_LineII"
        Me.txt_PresentAddrs_LineII.OnEnterBackMoveFocus = False
        Me.txt_PresentAddrs_LineII.OnLeftRightMoveFocus = False
        Me.txt_PresentAddrs_LineII.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ZERO
        Me.txt_PresentAddrs_LineII.RegularExpression = Nothing
        Me.txt_PresentAddrs_LineII.RegularExpressionErrorMessage = Nothing
        Me.txt_PresentAddrs_LineII.SearchColumnIndex = 0
        Me.txt_PresentAddrs_LineII.ShowHelp = False
        Me.txt_PresentAddrs_LineII.ShowMessage = False
        Me.txt_PresentAddrs_LineII.Size = New System.Drawing.Size(129, 20)
        Me.txt_PresentAddrs_LineII.TabIndex = 7
        '
        'txt_PresentAddrs_LineI
        '
        Me.txt_PresentAddrs_LineI.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NO
        Me.txt_PresentAddrs_LineI.BackColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_LineI.Backcolor1 = System.Drawing.Color.White
        Me.txt_PresentAddrs_LineI.ConnectToListView = False
        Me.txt_PresentAddrs_LineI.CustomInputTypeString = Nothing
        Me.txt_PresentAddrs_LineI.EnterColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_LineI.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_PresentAddrs_LineI.EnterForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_LineI.ForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_LineI.HelpString = ""
        Me.txt_PresentAddrs_LineI.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ADDRESS
        Me.txt_PresentAddrs_LineI.IsValidated = False
        Me.txt_PresentAddrs_LineI.LeaveColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_LineI.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_PresentAddrs_LineI.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_PresentAddrs_LineI.ListView = Nothing
        Me.txt_PresentAddrs_LineI.Location = New System.Drawing.Point(162, 51)
        Me.txt_PresentAddrs_LineI.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_PresentAddrs_LineI.MandatoryField = True
        Me.txt_PresentAddrs_LineI.Max = CType(75, Long)
        Me.txt_PresentAddrs_LineI.Min = CType(0, Long)
        Me.txt_PresentAddrs_LineI.Name = "txt_PresentAddrs_LineI"
        Me.txt_PresentAddrs_LineI.OnEnterBackMoveFocus = False
        Me.txt_PresentAddrs_LineI.OnLeftRightMoveFocus = False
        Me.txt_PresentAddrs_LineI.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.ZERO
        Me.txt_PresentAddrs_LineI.RegularExpression = Nothing
        Me.txt_PresentAddrs_LineI.RegularExpressionErrorMessage = Nothing
        Me.txt_PresentAddrs_LineI.SearchColumnIndex = 0
        Me.txt_PresentAddrs_LineI.ShowHelp = False
        Me.txt_PresentAddrs_LineI.ShowMessage = False
        Me.txt_PresentAddrs_LineI.Size = New System.Drawing.Size(268, 20)
        Me.txt_PresentAddrs_LineI.TabIndex = 3
        '
        'lbl_PresentAddrs_PinCode
        '
        Me.lbl_PresentAddrs_PinCode.AutoSize = True
        Me.lbl_PresentAddrs_PinCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PresentAddrs_PinCode.Location = New System.Drawing.Point(11, 75)
        Me.lbl_PresentAddrs_PinCode.Name = "lbl_PresentAddrs_PinCode"
        Me.lbl_PresentAddrs_PinCode.Size = New System.Drawing.Size(60, 13)
        Me.lbl_PresentAddrs_PinCode.TabIndex = 70
        Me.lbl_PresentAddrs_PinCode.Tag = "PinCode"
        Me.lbl_PresentAddrs_PinCode.Text = "Pin Code:"
        '
        'lbl_PresentAddrs_Country
        '
        Me.lbl_PresentAddrs_Country.AutoSize = True
        Me.lbl_PresentAddrs_Country.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PresentAddrs_Country.Location = New System.Drawing.Point(11, 93)
        Me.lbl_PresentAddrs_Country.Name = "lbl_PresentAddrs_Country"
        Me.lbl_PresentAddrs_Country.Size = New System.Drawing.Size(50, 13)
        Me.lbl_PresentAddrs_Country.TabIndex = 78
        Me.lbl_PresentAddrs_Country.Tag = "Country"
        Me.lbl_PresentAddrs_Country.Text = "Country:"
        '
        'lbl_PresentAddrs_Phn
        '
        Me.lbl_PresentAddrs_Phn.AutoSize = True
        Me.lbl_PresentAddrs_Phn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PresentAddrs_Phn.Location = New System.Drawing.Point(11, 162)
        Me.lbl_PresentAddrs_Phn.Name = "lbl_PresentAddrs_Phn"
        Me.lbl_PresentAddrs_Phn.Size = New System.Drawing.Size(38, 13)
        Me.lbl_PresentAddrs_Phn.TabIndex = 80
        Me.lbl_PresentAddrs_Phn.Tag = "Phone"
        Me.lbl_PresentAddrs_Phn.Text = "Phone:"
        '
        'lbl_PresentAddrs_State
        '
        Me.lbl_PresentAddrs_State.AutoSize = True
        Me.lbl_PresentAddrs_State.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PresentAddrs_State.Location = New System.Drawing.Point(305, 75)
        Me.lbl_PresentAddrs_State.Name = "lbl_PresentAddrs_State"
        Me.lbl_PresentAddrs_State.Size = New System.Drawing.Size(38, 13)
        Me.lbl_PresentAddrs_State.TabIndex = 74
        Me.lbl_PresentAddrs_State.Tag = "State"
        Me.lbl_PresentAddrs_State.Text = "State:"
        '
        'lbl_PresentAddrs_City
        '
        Me.lbl_PresentAddrs_City.AutoSize = True
        Me.lbl_PresentAddrs_City.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PresentAddrs_City.Location = New System.Drawing.Point(11, 11)
        Me.lbl_PresentAddrs_City.Name = "lbl_PresentAddrs_City"
        Me.lbl_PresentAddrs_City.Size = New System.Drawing.Size(32, 13)
        Me.lbl_PresentAddrs_City.TabIndex = 72
        Me.lbl_PresentAddrs_City.Tag = "City"
        Me.lbl_PresentAddrs_City.Text = "City:"
        '
        'lbl_PresentAddrs_LineII
        '
        Me.lbl_PresentAddrs_LineII.AutoSize = True
        Me.lbl_PresentAddrs_LineII.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PresentAddrs_LineII.Location = New System.Drawing.Point(11, 32)
        Me.lbl_PresentAddrs_LineII.Name = "lbl_PresentAddrs_LineII"
        Me.lbl_PresentAddrs_LineII.Size = New System.Drawing.Size(51, 13)
        Me.lbl_PresentAddrs_LineII.TabIndex = 68
        Me.lbl_PresentAddrs_LineII.Tag = "Line II"
        Me.lbl_PresentAddrs_LineII.Text = "Line II:"
        '
        'lbl_PresentAddrs_LineI
        '
        Me.lbl_PresentAddrs_LineI.AutoSize = True
        Me.lbl_PresentAddrs_LineI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PresentAddrs_LineI.Location = New System.Drawing.Point(11, 53)
        Me.lbl_PresentAddrs_LineI.Name = "lbl_PresentAddrs_LineI"
        Me.lbl_PresentAddrs_LineI.Size = New System.Drawing.Size(47, 13)
        Me.lbl_PresentAddrs_LineI.TabIndex = 66
        Me.lbl_PresentAddrs_LineI.Tag = "Line I"
        Me.lbl_PresentAddrs_LineI.Text = "Line I*:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(255, 13)
        Me.Label5.TabIndex = 82
        Me.Label5.Tag = "Is Permanent Address Same As Present Address"
        Me.Label5.Text = "Is Permanent Address Same As Present Address?"
        '
        'grpBox_PresentAddrsSameAsPermanent
        '
        Me.grpBox_PresentAddrsSameAsPermanent.Controls.Add(Me.rdb_PresentAddrsSameAsPermanent_Yes)
        Me.grpBox_PresentAddrsSameAsPermanent.Controls.Add(Me.rdb_PresentAddrsSameAsPermanent_No)
        Me.grpBox_PresentAddrsSameAsPermanent.Location = New System.Drawing.Point(270, 111)
        Me.grpBox_PresentAddrsSameAsPermanent.Name = "grpBox_PresentAddrsSameAsPermanent"
        Me.grpBox_PresentAddrsSameAsPermanent.Size = New System.Drawing.Size(152, 26)
        Me.grpBox_PresentAddrsSameAsPermanent.TabIndex = 83
        Me.grpBox_PresentAddrsSameAsPermanent.TabStop = False
        '
        'rdb_PresentAddrsSameAsPermanent_Yes
        '
        Me.rdb_PresentAddrsSameAsPermanent_Yes.AutoSize = True
        Me.rdb_PresentAddrsSameAsPermanent_Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_PresentAddrsSameAsPermanent_Yes.Location = New System.Drawing.Point(7, 8)
        Me.rdb_PresentAddrsSameAsPermanent_Yes.Name = "rdb_PresentAddrsSameAsPermanent_Yes"
        Me.rdb_PresentAddrsSameAsPermanent_Yes.Size = New System.Drawing.Size(40, 17)
        Me.rdb_PresentAddrsSameAsPermanent_Yes.TabIndex = 1
        Me.rdb_PresentAddrsSameAsPermanent_Yes.TabStop = True
        Me.rdb_PresentAddrsSameAsPermanent_Yes.Tag = ""
        Me.rdb_PresentAddrsSameAsPermanent_Yes.Text = "Yes"
        Me.rdb_PresentAddrsSameAsPermanent_Yes.UseVisualStyleBackColor = True
        '
        'rdb_PresentAddrsSameAsPermanent_No
        '
        Me.rdb_PresentAddrsSameAsPermanent_No.AutoSize = True
        Me.rdb_PresentAddrsSameAsPermanent_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_PresentAddrsSameAsPermanent_No.Location = New System.Drawing.Point(87, 8)
        Me.rdb_PresentAddrsSameAsPermanent_No.Name = "rdb_PresentAddrsSameAsPermanent_No"
        Me.rdb_PresentAddrsSameAsPermanent_No.Size = New System.Drawing.Size(39, 17)
        Me.rdb_PresentAddrsSameAsPermanent_No.TabIndex = 2
        Me.rdb_PresentAddrsSameAsPermanent_No.TabStop = True
        Me.rdb_PresentAddrsSameAsPermanent_No.Tag = ""
        Me.rdb_PresentAddrsSameAsPermanent_No.Text = "No"
        Me.rdb_PresentAddrsSameAsPermanent_No.UseVisualStyleBackColor = True
        '
        'lbl_PresentAddrsSameAsPermanent
        '
        Me.lbl_PresentAddrsSameAsPermanent.AutoSize = True
        Me.lbl_PresentAddrsSameAsPermanent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PresentAddrsSameAsPermanent.Location = New System.Drawing.Point(11, 124)
        Me.lbl_PresentAddrsSameAsPermanent.Name = "lbl_PresentAddrsSameAsPermanent"
        Me.lbl_PresentAddrsSameAsPermanent.Size = New System.Drawing.Size(0, 13)
        Me.lbl_PresentAddrsSameAsPermanent.TabIndex = 103
        Me.lbl_PresentAddrsSameAsPermanent.Tag = ""
        Me.lbl_PresentAddrsSameAsPermanent.Text = ""
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(310, 228)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 17
        Me.btn_Close.Text = "&Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 207)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(466, 13)
        Me.Label1.TabIndex = 84
        Me.Label1.Tag = ""
        Me.Label1.Text = "Provide the details of the Proposed Director below and click Add button to submit" & _
            "."
        '
        'btn_Add
        '
        Me.btn_Add.Location = New System.Drawing.Point(229, 228)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(75, 23)
        Me.btn_Add.TabIndex = 16
        Me.btn_Add.Text = "&Add"
        Me.btn_Add.UseVisualStyleBackColor = True
        '
        'frm_Form1A_AddProposedDirector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 263)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frm_Form1A_AddProposedDirector"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Proposed Director/Promoter"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grd_CIN_ForDirectorPromoter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBox_PresentAddrsSameAsPermanent.ResumeLayout(False)
        Me.grpBox_PresentAddrsSameAsPermanent.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grd_CIN_ForDirectorPromoter As GenericDataGridView.GenericDataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents lbl_CIN_ForDirectorPromoter As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txt_PresentAddrs_Fax As WebControl.WebTextBox
    Friend WithEvents lbl_PresentAddrs_Fax As System.Windows.Forms.Label
    Friend WithEvents txt_PresentAddrs_PinCode As WebControl.WebTextBox
    Friend WithEvents txt_PresentAddrs_Phn As WebControl.WebTextBox
    Friend WithEvents cmb_PresentAddrs_Country As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_PresentAddrs_State As System.Windows.Forms.ComboBox
    Friend WithEvents txt_PresentAddrs_City As WebControl.WebTextBox
    Friend WithEvents txt_PresentAddrs_LineII As WebControl.WebTextBox
    Friend WithEvents txt_PresentAddrs_LineI As WebControl.WebTextBox
    Friend WithEvents lbl_PresentAddrs_PinCode As System.Windows.Forms.Label
    Friend WithEvents lbl_PresentAddrs_Country As System.Windows.Forms.Label
    Friend WithEvents lbl_PresentAddrs_Phn As System.Windows.Forms.Label
    Friend WithEvents lbl_PresentAddrs_State As System.Windows.Forms.Label
    Friend WithEvents lbl_PresentAddrs_City As System.Windows.Forms.Label
    Friend WithEvents lbl_PresentAddrs_LineII As System.Windows.Forms.Label
    Friend WithEvents lbl_PresentAddrs_LineI As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents grpBox_PresentAddrsSameAsPermanent As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_PresentAddrsSameAsPermanent_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_PresentAddrsSameAsPermanent_No As WebControl.WebRadioButton
    Friend WithEvents lbl_PresentAddrsSameAsPermanent As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Add As System.Windows.Forms.Button
End Class
