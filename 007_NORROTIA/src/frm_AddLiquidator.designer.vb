<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_AddLiquidator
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
        Dim BaloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim BaloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btn_Close = New System.Windows.Forms.Button
        Me.btn_Add = New System.Windows.Forms.Button
        Me.cmb_Addrs_Country = New WebControl.WebCombo
        Me.txt_EmailID = New WebControl.WebTextBox
        Me.txt_Addrs_PinCode = New WebControl.WebTextBox
        Me.txt_Addrs_City = New WebControl.WebTextBox
        Me.txt_Addrs_LineII = New WebControl.WebTextBox
        Me.txt_Addrs_LineI = New WebControl.WebTextBox
        Me.txt_Name = New WebControl.WebTextBox
        Me.cmb_Addrs_State = New WebControl.WebCombo
        Me.txt_IncomeTax_PAN = New WebControl.WebTextBox
        Me.lbl_EmailID = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lbl_Addrs_PinCode = New System.Windows.Forms.Label
        Me.lbl_Addrs_Country = New System.Windows.Forms.Label
        Me.lbl_Addrs_State = New System.Windows.Forms.Label
        Me.lbl_Addrs_City = New System.Windows.Forms.Label
        Me.lbl_Addrs_LineII = New System.Windows.Forms.Label
        Me.lbl_Addrs_LineI = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbl_Name = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl_IncomeTax_PAN = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.btn_Close)
        Me.GroupBox1.Controls.Add(Me.btn_Add)
        Me.GroupBox1.Controls.Add(Me.cmb_Addrs_Country)
        Me.GroupBox1.Controls.Add(Me.txt_EmailID)
        Me.GroupBox1.Controls.Add(Me.txt_Addrs_PinCode)
        Me.GroupBox1.Controls.Add(Me.txt_Addrs_City)
        Me.GroupBox1.Controls.Add(Me.txt_Addrs_LineII)
        Me.GroupBox1.Controls.Add(Me.txt_Addrs_LineI)
        Me.GroupBox1.Controls.Add(Me.txt_Name)
        Me.GroupBox1.Controls.Add(Me.cmb_Addrs_State)
        Me.GroupBox1.Controls.Add(Me.txt_IncomeTax_PAN)
        Me.GroupBox1.Controls.Add(Me.lbl_EmailID)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.lbl_Addrs_PinCode)
        Me.GroupBox1.Controls.Add(Me.lbl_Addrs_Country)
        Me.GroupBox1.Controls.Add(Me.lbl_Addrs_State)
        Me.GroupBox1.Controls.Add(Me.lbl_Addrs_City)
        Me.GroupBox1.Controls.Add(Me.lbl_Addrs_LineII)
        Me.GroupBox1.Controls.Add(Me.lbl_Addrs_LineI)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lbl_Name)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lbl_IncomeTax_PAN)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(484, 297)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(179, 263)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 18)
        Me.Label11.TabIndex = 140
        Me.Label11.Text = "*"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(179, 227)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 18)
        Me.Label10.TabIndex = 139
        Me.Label10.Text = "*"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(179, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 18)
        Me.Label8.TabIndex = 134
        Me.Label8.Text = "*"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(179, 159)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 18)
        Me.Label7.TabIndex = 135
        Me.Label7.Text = "*"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(179, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 18)
        Me.Label6.TabIndex = 136
        Me.Label6.Text = "*"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(179, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 18)
        Me.Label2.TabIndex = 137
        Me.Label2.Text = "*"
        '
        'btn_Close
        '
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Close.Location = New System.Drawing.Point(9, 268)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 133
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'btn_Add
        '
        Me.btn_Add.Image = Global.NORROTIA.My.Resources.Resources.add_file
        Me.btn_Add.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Add.Location = New System.Drawing.Point(401, 268)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(75, 23)
        Me.btn_Add.TabIndex = 132
        Me.btn_Add.Text = "Add"
        Me.btn_Add.UseVisualStyleBackColor = False
        '
        'cmb_Addrs_Country
        '
        Me.cmb_Addrs_Country.BackColor = System.Drawing.Color.White
        BaloonToolTip1.BackColor = CType(-2147483624, Long)
        BaloonToolTip1.Centered = False
        BaloonToolTip1.DelayTime = 500
        BaloonToolTip1.ForeColor = CType(-2147483625, Long)
        BaloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.None
        BaloonToolTip1.PopupOnDemand = False
        BaloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        BaloonToolTip1.TipFont = Nothing
        BaloonToolTip1.TipText = Nothing
        BaloonToolTip1.Title = Nothing
        BaloonToolTip1.VisibleTime = 2000
        Me.cmb_Addrs_Country.BaloonToolTip = BaloonToolTip1
        Me.cmb_Addrs_Country.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Addrs_Country.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_Addrs_Country.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_Addrs_Country.ForeColor = System.Drawing.Color.Black
        Me.cmb_Addrs_Country.FormattingEnabled = False
        Me.cmb_Addrs_Country.LeaveColor = System.Drawing.Color.White
        Me.cmb_Addrs_Country.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_Addrs_Country.Location = New System.Drawing.Point(201, 188)
        Me.cmb_Addrs_Country.Name = "cmb_Addrs_Country"
        Me.cmb_Addrs_Country.Size = New System.Drawing.Size(222, 21)
        Me.cmb_Addrs_Country.TabIndex = 6
        '
        'txt_EmailID
        '
        Me.txt_EmailID.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.EmailID
        Me.txt_EmailID.BackColor = System.Drawing.Color.White
        Me.txt_EmailID.Backcolor1 = System.Drawing.Color.White
        Me.txt_EmailID.ConnectToListView = False
        Me.txt_EmailID.CustomInputTypeString = Nothing
        Me.txt_EmailID.EnterColor = System.Drawing.Color.White
        Me.txt_EmailID.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_EmailID.EnterForeColor = System.Drawing.Color.Black
        Me.txt_EmailID.ForeColor = System.Drawing.Color.Black
        Me.txt_EmailID.HelpString = ""
        Me.txt_EmailID.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.SIGNED_ALPHANUMERIC_HYPEN
        Me.txt_EmailID.IsValidated = False
        Me.txt_EmailID.LeaveColor = System.Drawing.Color.White
        Me.txt_EmailID.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_EmailID.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_EmailID.ListView = Nothing
        Me.txt_EmailID.Location = New System.Drawing.Point(201, 252)
        Me.txt_EmailID.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_EmailID.MandatoryField = False
        Me.txt_EmailID.Max = CType(999999999999999999L, Long)
        Me.txt_EmailID.Min = CType(0L, Long)
        Me.txt_EmailID.Name = "txt_EmailID"
        Me.txt_EmailID.OnEnterBackMoveFocus = False
        Me.txt_EmailID.OnLeftRightMoveFocus = False
        Me.txt_EmailID.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Precision0
        Me.txt_EmailID.RegularExpression = Nothing
        Me.txt_EmailID.RegularExpressionErrorMessage = Nothing
        Me.txt_EmailID.SearchColumnIndex = 0
        Me.txt_EmailID.ShowHelp = False
        Me.txt_EmailID.ShowMessage = False
        Me.txt_EmailID.Size = New System.Drawing.Size(222, 21)
        Me.txt_EmailID.TabIndex = 0
        Me.txt_EmailID.Visible = False
        '
        'txt_Addrs_PinCode
        '
        Me.txt_Addrs_PinCode.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Uppercase
        Me.txt_Addrs_PinCode.BackColor = System.Drawing.Color.White
        Me.txt_Addrs_PinCode.Backcolor1 = System.Drawing.Color.White
        Me.txt_Addrs_PinCode.ConnectToListView = False
        Me.txt_Addrs_PinCode.CustomInputTypeString = Nothing
        Me.txt_Addrs_PinCode.EnterColor = System.Drawing.Color.White
        Me.txt_Addrs_PinCode.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Addrs_PinCode.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Addrs_PinCode.ForeColor = System.Drawing.Color.Black
        Me.txt_Addrs_PinCode.HelpString = ""
        Me.txt_Addrs_PinCode.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALPHANUMERIC
        Me.txt_Addrs_PinCode.IsValidated = False
        Me.txt_Addrs_PinCode.LeaveColor = System.Drawing.Color.White
        Me.txt_Addrs_PinCode.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Addrs_PinCode.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Addrs_PinCode.ListView = Nothing
        Me.txt_Addrs_PinCode.Location = New System.Drawing.Point(201, 224)
        Me.txt_Addrs_PinCode.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Addrs_PinCode.MandatoryField = False
        Me.txt_Addrs_PinCode.Max = CType(999999999999999999L, Long)
        Me.txt_Addrs_PinCode.MaxLength = 6
        Me.txt_Addrs_PinCode.Min = CType(0L, Long)
        Me.txt_Addrs_PinCode.Name = "txt_Addrs_PinCode"
        Me.txt_Addrs_PinCode.OnEnterBackMoveFocus = False
        Me.txt_Addrs_PinCode.OnLeftRightMoveFocus = False
        Me.txt_Addrs_PinCode.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Precision0
        Me.txt_Addrs_PinCode.RegularExpression = Nothing
        Me.txt_Addrs_PinCode.RegularExpressionErrorMessage = Nothing
        Me.txt_Addrs_PinCode.SearchColumnIndex = 0
        Me.txt_Addrs_PinCode.ShowHelp = False
        Me.txt_Addrs_PinCode.ShowMessage = False
        Me.txt_Addrs_PinCode.Size = New System.Drawing.Size(222, 21)
        Me.txt_Addrs_PinCode.TabIndex = 5
        Me.txt_Addrs_PinCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txt_Addrs_City
        '
        Me.txt_Addrs_City.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_Addrs_City.BackColor = System.Drawing.Color.White
        Me.txt_Addrs_City.Backcolor1 = System.Drawing.Color.White
        Me.txt_Addrs_City.ConnectToListView = False
        Me.txt_Addrs_City.CustomInputTypeString = Nothing
        Me.txt_Addrs_City.EnterColor = System.Drawing.Color.White
        Me.txt_Addrs_City.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Addrs_City.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Addrs_City.ForeColor = System.Drawing.Color.Black
        Me.txt_Addrs_City.HelpString = ""
        Me.txt_Addrs_City.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALPHABET_Lower_Upper
        Me.txt_Addrs_City.IsValidated = False
        Me.txt_Addrs_City.LeaveColor = System.Drawing.Color.White
        Me.txt_Addrs_City.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Addrs_City.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Addrs_City.ListView = Nothing
        Me.txt_Addrs_City.Location = New System.Drawing.Point(201, 152)
        Me.txt_Addrs_City.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Addrs_City.MandatoryField = False
        Me.txt_Addrs_City.Max = CType(999999999999999999L, Long)
        Me.txt_Addrs_City.Min = CType(0L, Long)
        Me.txt_Addrs_City.Name = "txt_Addrs_City"
        Me.txt_Addrs_City.OnEnterBackMoveFocus = False
        Me.txt_Addrs_City.OnLeftRightMoveFocus = False
        Me.txt_Addrs_City.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Precision0
        Me.txt_Addrs_City.RegularExpression = Nothing
        Me.txt_Addrs_City.RegularExpressionErrorMessage = Nothing
        Me.txt_Addrs_City.SearchColumnIndex = 0
        Me.txt_Addrs_City.ShowHelp = False
        Me.txt_Addrs_City.ShowMessage = False
        Me.txt_Addrs_City.Size = New System.Drawing.Size(222, 21)
        Me.txt_Addrs_City.TabIndex = 2
        Me.txt_Addrs_City.Text = ""
        '
        'txt_Addrs_LineII
        '
        Me.txt_Addrs_LineII.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_Addrs_LineII.BackColor = System.Drawing.Color.White
        Me.txt_Addrs_LineII.Backcolor1 = System.Drawing.Color.White
        Me.txt_Addrs_LineII.ConnectToListView = False
        Me.txt_Addrs_LineII.CustomInputTypeString = Nothing
        Me.txt_Addrs_LineII.EnterColor = System.Drawing.Color.White
        Me.txt_Addrs_LineII.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Addrs_LineII.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Addrs_LineII.ForeColor = System.Drawing.Color.Black
        Me.txt_Addrs_LineII.HelpString = ""
        Me.txt_Addrs_LineII.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.SIGNED_ALPHANUMERIC_HYPEN
        Me.txt_Addrs_LineII.IsValidated = False
        Me.txt_Addrs_LineII.LeaveColor = System.Drawing.Color.White
        Me.txt_Addrs_LineII.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Addrs_LineII.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Addrs_LineII.ListView = Nothing
        Me.txt_Addrs_LineII.Location = New System.Drawing.Point(201, 80)
        Me.txt_Addrs_LineII.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Addrs_LineII.MandatoryField = False
        Me.txt_Addrs_LineII.Max = CType(999999999999999999L, Long)
        Me.txt_Addrs_LineII.Min = CType(0L, Long)
        Me.txt_Addrs_LineII.Name = "txt_Addrs_LineII"
        Me.txt_Addrs_LineII.OnEnterBackMoveFocus = False
        Me.txt_Addrs_LineII.OnLeftRightMoveFocus = False
        Me.txt_Addrs_LineII.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Precision0
        Me.txt_Addrs_LineII.RegularExpression = Nothing
        Me.txt_Addrs_LineII.RegularExpressionErrorMessage = Nothing
        Me.txt_Addrs_LineII.SearchColumnIndex = 0
        Me.txt_Addrs_LineII.ShowHelp = False
        Me.txt_Addrs_LineII.ShowMessage = False
        Me.txt_Addrs_LineII.Size = New System.Drawing.Size(222, 21)
        Me.txt_Addrs_LineII.TabIndex = 3
        '
        'txt_Addrs_LineI
        '
        Me.txt_Addrs_LineI.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_Addrs_LineI.BackColor = System.Drawing.Color.White
        Me.txt_Addrs_LineI.Backcolor1 = System.Drawing.Color.White
        Me.txt_Addrs_LineI.ConnectToListView = False
        Me.txt_Addrs_LineI.CustomInputTypeString = Nothing
        Me.txt_Addrs_LineI.EnterColor = System.Drawing.Color.White
        Me.txt_Addrs_LineI.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Addrs_LineI.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Addrs_LineI.ForeColor = System.Drawing.Color.Black
        Me.txt_Addrs_LineI.HelpString = ""
        Me.txt_Addrs_LineI.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.SIGNED_ALPHANUMERIC_HYPEN
        Me.txt_Addrs_LineI.IsValidated = False
        Me.txt_Addrs_LineI.LeaveColor = System.Drawing.Color.White
        Me.txt_Addrs_LineI.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Addrs_LineI.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Addrs_LineI.ListView = Nothing
        Me.txt_Addrs_LineI.Location = New System.Drawing.Point(201, 116)
        Me.txt_Addrs_LineI.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Addrs_LineI.MandatoryField = False
        Me.txt_Addrs_LineI.Max = CType(999999999999999999L, Long)
        Me.txt_Addrs_LineI.Min = CType(0L, Long)
        Me.txt_Addrs_LineI.Name = "txt_Addrs_LineI"
        Me.txt_Addrs_LineI.OnEnterBackMoveFocus = False
        Me.txt_Addrs_LineI.OnLeftRightMoveFocus = False
        Me.txt_Addrs_LineI.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Precision0
        Me.txt_Addrs_LineI.RegularExpression = Nothing
        Me.txt_Addrs_LineI.RegularExpressionErrorMessage = Nothing
        Me.txt_Addrs_LineI.SearchColumnIndex = 0
        Me.txt_Addrs_LineI.ShowHelp = False
        Me.txt_Addrs_LineI.ShowMessage = False
        Me.txt_Addrs_LineI.Size = New System.Drawing.Size(222, 21)
        Me.txt_Addrs_LineI.TabIndex = 4
        '
        'txt_Name
        '
        Me.txt_Name.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_Name.BackColor = System.Drawing.Color.White
        Me.txt_Name.Backcolor1 = System.Drawing.Color.White
        Me.txt_Name.ConnectToListView = False
        Me.txt_Name.CustomInputTypeString = Nothing
        Me.txt_Name.EnterColor = System.Drawing.Color.White
        Me.txt_Name.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Name.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Name.ForeColor = System.Drawing.Color.Black
        Me.txt_Name.HelpString = ""
        Me.txt_Name.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.SPACE_ALPHABET_Lower_Upper
        Me.txt_Name.IsValidated = False
        Me.txt_Name.LeaveColor = System.Drawing.Color.White
        Me.txt_Name.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Name.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Name.ListView = Nothing
        Me.txt_Name.Location = New System.Drawing.Point(201, 44)
        Me.txt_Name.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Name.MandatoryField = False
        Me.txt_Name.Max = CType(999999999999999999L, Long)
        Me.txt_Name.Min = CType(0L, Long)
        Me.txt_Name.Name = "txt_Name"
        Me.txt_Name.OnEnterBackMoveFocus = False
        Me.txt_Name.OnLeftRightMoveFocus = False
        Me.txt_Name.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Precision0
        Me.txt_Name.RegularExpression = Nothing
        Me.txt_Name.RegularExpressionErrorMessage = Nothing
        Me.txt_Name.SearchColumnIndex = 0
        Me.txt_Name.ShowHelp = False
        Me.txt_Name.ShowMessage = False
        Me.txt_Name.Size = New System.Drawing.Size(222, 21)
        Me.txt_Name.TabIndex = 1
        '
        'cmb_Addrs_State
        '
        Me.cmb_Addrs_State.BackColor = System.Drawing.Color.White
        BaloonToolTip2.BackColor = CType(-2147483624, Long)
        BaloonToolTip2.Centered = False
        BaloonToolTip2.DelayTime = 500
        BaloonToolTip2.ForeColor = CType(-2147483625, Long)
        BaloonToolTip2.Icon = WebControl.CBalloonToolTip.ttIconType.None
        BaloonToolTip2.PopupOnDemand = False
        BaloonToolTip2.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        BaloonToolTip2.TipFont = Nothing
        BaloonToolTip2.TipText = Nothing
        BaloonToolTip2.Title = Nothing
        BaloonToolTip2.VisibleTime = 2000
        Me.cmb_Addrs_State.BaloonToolTip = BaloonToolTip2
        Me.cmb_Addrs_State.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Addrs_State.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_Addrs_State.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_Addrs_State.ForeColor = System.Drawing.Color.Black
        Me.cmb_Addrs_State.FormattingEnabled = False
        Me.cmb_Addrs_State.LeaveColor = System.Drawing.Color.White
        Me.cmb_Addrs_State.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_Addrs_State.Location = New System.Drawing.Point(201, 6)
        Me.cmb_Addrs_State.Name = "cmb_Addrs_State"
        Me.cmb_Addrs_State.Size = New System.Drawing.Size(222, 21)
        Me.cmb_Addrs_State.TabIndex = 7
        '
        'txt_IncomeTax_PAN
        '
        Me.txt_IncomeTax_PAN.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Uppercase
        Me.txt_IncomeTax_PAN.BackColor = System.Drawing.Color.White
        Me.txt_IncomeTax_PAN.Backcolor1 = System.Drawing.Color.White
        Me.txt_IncomeTax_PAN.ConnectToListView = False
        Me.txt_IncomeTax_PAN.CustomInputTypeString = Nothing
        Me.txt_IncomeTax_PAN.EnterColor = System.Drawing.Color.White
        Me.txt_IncomeTax_PAN.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_IncomeTax_PAN.EnterForeColor = System.Drawing.Color.Black
        Me.txt_IncomeTax_PAN.ForeColor = System.Drawing.Color.Black
        Me.txt_IncomeTax_PAN.HelpString = ""
        Me.txt_IncomeTax_PAN.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALPHANUMERIC
        Me.txt_IncomeTax_PAN.IsValidated = False
        Me.txt_IncomeTax_PAN.LeaveColor = System.Drawing.Color.White
        Me.txt_IncomeTax_PAN.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_IncomeTax_PAN.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_IncomeTax_PAN.ListView = Nothing
        Me.txt_IncomeTax_PAN.Location = New System.Drawing.Point(201, 260)
        Me.txt_IncomeTax_PAN.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_IncomeTax_PAN.MandatoryField = False
        Me.txt_IncomeTax_PAN.Max = CType(999999999999999999L, Long)
        Me.txt_IncomeTax_PAN.MaxLength = 10
        Me.txt_IncomeTax_PAN.Min = CType(0L, Long)
        Me.txt_IncomeTax_PAN.Name = "txt_IncomeTax_PAN"
        Me.txt_IncomeTax_PAN.OnEnterBackMoveFocus = False
        Me.txt_IncomeTax_PAN.OnLeftRightMoveFocus = False
        Me.txt_IncomeTax_PAN.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Precision0
        Me.txt_IncomeTax_PAN.RegularExpression = Nothing
        Me.txt_IncomeTax_PAN.RegularExpressionErrorMessage = Nothing
        Me.txt_IncomeTax_PAN.SearchColumnIndex = 0
        Me.txt_IncomeTax_PAN.ShowHelp = False
        Me.txt_IncomeTax_PAN.ShowMessage = False
        Me.txt_IncomeTax_PAN.Size = New System.Drawing.Size(222, 21)
        Me.txt_IncomeTax_PAN.TabIndex = 0
        '
        'lbl_EmailID
        '
        Me.lbl_EmailID.AutoSize = True
        Me.lbl_EmailID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_EmailID.Location = New System.Drawing.Point(12, 256)
        Me.lbl_EmailID.Name = "lbl_EmailID"
        Me.lbl_EmailID.Size = New System.Drawing.Size(62, 13)
        Me.lbl_EmailID.TabIndex = 90
        Me.lbl_EmailID.Tag = "EmailID"
        Me.lbl_EmailID.Text = "E-Mail ID"
        Me.lbl_EmailID.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(12, 7)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(0, 13)
        Me.Label15.TabIndex = 157
        Me.Label15.Text = ""
        Me.Label15.Visible = False
        '
        'lbl_Addrs_PinCode
        '
        Me.lbl_Addrs_PinCode.AutoSize = True
        Me.lbl_Addrs_PinCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Addrs_PinCode.Location = New System.Drawing.Point(12, 228)
        Me.lbl_Addrs_PinCode.Name = "lbl_Addrs_PinCode"
        Me.lbl_Addrs_PinCode.Size = New System.Drawing.Size(65, 13)
        Me.lbl_Addrs_PinCode.TabIndex = 141
        Me.lbl_Addrs_PinCode.Tag = "Addrs_PinCode"
        Me.lbl_Addrs_PinCode.Text = "Pin Code"
        '
        'lbl_Addrs_Country
        '
        Me.lbl_Addrs_Country.AutoSize = True
        Me.lbl_Addrs_Country.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Addrs_Country.Location = New System.Drawing.Point(12, 192)
        Me.lbl_Addrs_Country.Name = "lbl_Addrs_Country"
        Me.lbl_Addrs_Country.Size = New System.Drawing.Size(50, 13)
        Me.lbl_Addrs_Country.TabIndex = 142
        Me.lbl_Addrs_Country.Tag = "Addrs_Country"
        Me.lbl_Addrs_Country.Text = "Country"
        '
        'lbl_Addrs_State
        '
        Me.lbl_Addrs_State.AutoSize = True
        Me.lbl_Addrs_State.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Addrs_State.Location = New System.Drawing.Point(12, 10)
        Me.lbl_Addrs_State.Name = "lbl_Addrs_State"
        Me.lbl_Addrs_State.Size = New System.Drawing.Size(37, 13)
        Me.lbl_Addrs_State.TabIndex = 143
        Me.lbl_Addrs_State.Tag = "Addrs_State"
        Me.lbl_Addrs_State.Text = "State"
        '
        'lbl_Addrs_City
        '
        Me.lbl_Addrs_City.AutoSize = True
        Me.lbl_Addrs_City.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Addrs_City.Location = New System.Drawing.Point(12, 156)
        Me.lbl_Addrs_City.Name = "lbl_Addrs_City"
        Me.lbl_Addrs_City.Size = New System.Drawing.Size(36, 13)
        Me.lbl_Addrs_City.TabIndex = 144
        Me.lbl_Addrs_City.Tag = "Addrs_City"
        Me.lbl_Addrs_City.Text = "Place"
        '
        'lbl_Addrs_LineII
        '
        Me.lbl_Addrs_LineII.AutoSize = True
        Me.lbl_Addrs_LineII.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Addrs_LineII.Location = New System.Drawing.Point(12, 84)
        Me.lbl_Addrs_LineII.Name = "lbl_Addrs_LineII"
        Me.lbl_Addrs_LineII.Size = New System.Drawing.Size(105, 13)
        Me.lbl_Addrs_LineII.TabIndex = 145
        Me.lbl_Addrs_LineII.Tag = "Addrs_LineII"
        Me.lbl_Addrs_LineII.Text = "Address (Line II):"
        '
        'lbl_Addrs_LineI
        '
        Me.lbl_Addrs_LineI.AutoSize = True
        Me.lbl_Addrs_LineI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Addrs_LineI.Location = New System.Drawing.Point(12, 120)
        Me.lbl_Addrs_LineI.Name = "lbl_Addrs_LineI"
        Me.lbl_Addrs_LineI.Size = New System.Drawing.Size(99, 13)
        Me.lbl_Addrs_LineI.TabIndex = 146
        Me.lbl_Addrs_LineI.Tag = "Addrs_LineI"
        Me.lbl_Addrs_LineI.Text = "Address (Line I):"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 156
        Me.Label4.Tag = ""
        Me.Label4.Text = "Full Name :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 81)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 13)
        Me.Label5.TabIndex = 155
        Me.Label5.Text = "Address (Line II) :"
        '
        'lbl_Name
        '
        Me.lbl_Name.AutoSize = True
        Me.lbl_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Name.Location = New System.Drawing.Point(12, 48)
        Me.lbl_Name.Name = "lbl_Name"
        Me.lbl_Name.Size = New System.Drawing.Size(69, 13)
        Me.lbl_Name.TabIndex = 147
        Me.lbl_Name.Tag = "Name"
        Me.lbl_Name.Text = "Full Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 117)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 13)
        Me.Label3.TabIndex = 154
        Me.Label3.Text = "Address (Line I) :"
        '
        'lbl_IncomeTax_PAN
        '
        Me.lbl_IncomeTax_PAN.AutoSize = True
        Me.lbl_IncomeTax_PAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IncomeTax_PAN.Location = New System.Drawing.Point(12, 264)
        Me.lbl_IncomeTax_PAN.Name = "lbl_IncomeTax_PAN"
        Me.lbl_IncomeTax_PAN.Size = New System.Drawing.Size(61, 13)
        Me.lbl_IncomeTax_PAN.TabIndex = 148
        Me.lbl_IncomeTax_PAN.Tag = "IncomeTax_PAN"
        Me.lbl_IncomeTax_PAN.Text = "PAN No. :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 153)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 153
        Me.Label9.Text = "Place:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 189)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 152
        Me.Label1.Text = "Country :"
        '
        'frm_AddLiquidator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(508, 321)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frm_AddLiquidator"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Liquidator"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb_Addrs_Country As WebControl.WebCombo
    Friend WithEvents txt_EmailID As WebControl.WebTextBox
    Friend WithEvents txt_Addrs_PinCode As WebControl.WebTextBox
    Friend WithEvents txt_Addrs_City As WebControl.WebTextBox
    Friend WithEvents txt_Addrs_LineII As WebControl.WebTextBox
    Friend WithEvents txt_Addrs_LineI As WebControl.WebTextBox
    Friend WithEvents txt_Name As WebControl.WebTextBox
    Friend WithEvents cmb_Addrs_State As WebControl.WebCombo
    Friend WithEvents txt_IncomeTax_PAN As WebControl.WebTextBox
    Friend WithEvents lbl_EmailID As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lbl_Addrs_PinCode As System.Windows.Forms.Label
    Friend WithEvents lbl_Addrs_Country As System.Windows.Forms.Label
    Friend WithEvents lbl_Addrs_State As System.Windows.Forms.Label
    Friend WithEvents lbl_Addrs_City As System.Windows.Forms.Label
    Friend WithEvents lbl_Addrs_LineII As System.Windows.Forms.Label
    Friend WithEvents lbl_Addrs_LineI As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_Name As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_IncomeTax_PAN As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
