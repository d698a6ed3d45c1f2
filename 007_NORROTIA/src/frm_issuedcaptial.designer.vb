Partial Class frm_issuedcaptial
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent() Handles MyBase.Load, Me.KeyDown
        Dim _CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim _CBalloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_issuedcaptial))
        Me.lblphone = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtrefno = New WebControl.WebTextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtcoraddr = New WebControl.WebTextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtwithname = New WebControl.WebTextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtdecno = New WebControl.WebTextBox
        Me.txtwithid = New WebControl.WebTextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.datewithag = New System.Windows.Forms.DateTimePicker
        Me.dateauthor = New WebControl.WebTextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.cmbAuthoredSign = New WebControl.WebCombo
        Me.txtfacno = New WebControl.WebTextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtdeclaration = New WebControl.WebTextBox
        Me.txtnotes = New WebControl.WebTextBox
        Me.txtresolver = New WebControl.WebTextBox
        Me.txtassumptions = New WebControl.WebTextBox
        Me.txtcustodian = New WebControl.WebTextBox
        Me.txtcourtplace = New WebControl.WebTextBox
        Me.txtcourt = New WebControl.WebTextBox
        Me.txtfshownames = New WebControl.WebTextBox
        Me.txtfmangernames = New WebControl.WebTextBox
        Me.txtfadd = New WebControl.WebTextBox
        Me.txtfaccname = New WebControl.WebTextBox
        Me.txtaccinfo = New WebControl.WebTextBox
        Me.txtdeclaredby = New WebControl.WebTextBox
        Me.txtconfirmedby = New WebControl.WebTextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdnew = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lvw_main = New System.Windows.Forms.ListView
        Me.TFBCode = New System.Windows.Forms.ColumnHeader
        Me.CloseName = New System.Windows.Forms.ColumnHeader
        Me.UnauditeClose = New System.Windows.Forms.ColumnHeader
        Me.AuditeClose = New System.Windows.Forms.ColumnHeader
        Me.W23CXBRL = New System.Windows.Forms.ColumnHeader
        Me.cmdRemove = New System.Windows.Forms.Button
        Me.cmdsave = New System.Windows.Forms.Button
        Me.cmbauthor = New WebControl.WebCombo
        Me.Label73 = New System.Windows.Forms.Label
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GradientPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblphone
        '
        Me.lblphone.AutoSize = True
        Me.lblphone.Font = CType(resources.GetObject("lblphone.Font"), System.Drawing.Font)
        Me.lblphone.ForeColor = System.Drawing.Color.Green
        Me.lblphone.Location = CType(resources.GetObject("lblphone.Location"), System.Drawing.Point)
        Me.lblphone.Margin = CType(resources.GetObject("lblphone.Margin"), System.Windows.Forms.Padding)
        Me.lblphone.Name = "lblphone"
        Me.lblphone.Size = CType(resources.GetObject("lblphone.Size"), System.Drawing.Size)
        Me.lblphone.TabIndex = CType(resources.GetObject("lblphone.TabIndex"), System.Int32)
        Me.lblphone.Text = resources.GetString("lblphone.Text")
        Me.lblphone.TextAlign = CType(If(resources.GetObject("lblphone.TextAlign"), System.Drawing.ContentAlignment.TopLeft), System.Drawing.ContentAlignment)
        '
        'GroupBox3
        '
        Me.GroupBox3.CausesValidation = CType(resources.GetObject("GroupBox3.CausesValidation"), Boolean)
        Me.GroupBox3.Controls.Add(Me.cmbauthor)
        Me.GroupBox3.Controls.Add(Me.Label73)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.txtrefno)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.txtcoraddr)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.txtwithname)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.txtdecno)
        Me.GroupBox3.Controls.Add(Me.txtwithid)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.datewithag)
        Me.GroupBox3.Controls.Add(Me.dateauthor)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.cmbAuthoredSign)
        Me.GroupBox3.Controls.Add(Me.txtfacno)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Location = CType(resources.GetObject("GroupBox3.Location"), System.Drawing.Point)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = CType(resources.GetObject("GroupBox3.Size"), System.Drawing.Size)
        Me.GroupBox3.TabIndex = CType(resources.GetObject("GroupBox3.TabIndex"), System.Int32)
        Me.GroupBox3.TabStop = CType(resources.GetObject("GroupBox3.TabStop"), Boolean)
        '
        'Label39
        '
        Me.Label39.AutoSize = CType(resources.GetObject("Label39.AutoSize"), Boolean)
        Me.Label39.ForeColor = System.Drawing.Color.Red
        Me.Label39.Location = CType(resources.GetObject("Label39.Location"), System.Drawing.Point)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = CType(resources.GetObject("Label39.Size"), System.Drawing.Size)
        Me.Label39.TabIndex = CType(resources.GetObject("Label39.TabIndex"), System.Int32)
        Me.Label39.Text = resources.GetString("Label39.Text")
        '
        'Label40
        '
        Me.Label40.AutoSize = CType(resources.GetObject("Label40.AutoSize"), Boolean)
        Me.Label40.ForeColor = System.Drawing.Color.Red
        Me.Label40.Location = CType(resources.GetObject("Label40.Location"), System.Drawing.Point)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = CType(resources.GetObject("Label40.Size"), System.Drawing.Size)
        Me.Label40.TabIndex = CType(resources.GetObject("Label40.TabIndex"), System.Int32)
        Me.Label40.Text = resources.GetString("Label40.Text")
        '
        'Label6
        '
        Me.Label6.AutoSize = CType(resources.GetObject("Label6.AutoSize"), Boolean)
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.Point)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = CType(resources.GetObject("Label6.Size"), System.Drawing.Size)
        Me.Label6.TabIndex = CType(resources.GetObject("Label6.TabIndex"), System.Int32)
        Me.Label6.Text = resources.GetString("Label6.Text")
        '
        'txtrefno
        '
        Me.txtrefno.AutoFormat = CType(resources.GetObject("txtrefno.AutoFormat"), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtrefno.BackColor = System.Drawing.Color.LightGray
        Me.txtrefno.Backcolor1 = System.Drawing.Color.LightGray
        Me.txtrefno.ConnectToListView = CType(resources.GetObject("txtrefno.ConnectToListView"), Boolean)
        Me.txtrefno.CustomInputTypeString = Nothing
        Me.txtrefno.EnterColor = System.Drawing.Color.White
        Me.txtrefno.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtrefno.EnterForeColor = System.Drawing.Color.Black
        Me.txtrefno.Font = CType(resources.GetObject("txtrefno.Font"), System.Drawing.Font)
        Me.txtrefno.ForeColor = System.Drawing.Color.Black
        Me.txtrefno.HelpString = ""
        Me.txtrefno.InputType = CType(resources.GetObject("txtrefno.InputType"), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtrefno.IsValidated = CType(resources.GetObject("txtrefno.IsValidated"), Boolean)
        Me.txtrefno.LeaveColor = System.Drawing.Color.White
        Me.txtrefno.LeaveFocusColor = System.Drawing.Color.White
        Me.txtrefno.LeaveForeColor = System.Drawing.Color.Black
        Me.txtrefno.ListView = Nothing
        Me.txtrefno.Location = CType(resources.GetObject("txtrefno.Location"), System.Drawing.Point)
        Me.txtrefno.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtrefno.MandatoryField = CType(resources.GetObject("txtrefno.MandatoryField"), Boolean)
        Me.txtrefno.Max = CType(resources.GetObject("txtrefno.Max"), Decimal)
        Me.txtrefno.Min = CType(resources.GetObject("txtrefno.Min"), Decimal)
        Me.txtrefno.Name = "txtrefno"
        Me.txtrefno.OnEnterBackMoveFocus = CType(resources.GetObject("txtrefno.OnEnterBackMoveFocus"), Boolean)
        Me.txtrefno.OnLeftRightMoveFocus = CType(resources.GetObject("txtrefno.OnLeftRightMoveFocus"), Boolean)
        Me.txtrefno.Precision = CType(resources.GetObject("txtrefno.Precision"), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtrefno.ReadOnly = CType(resources.GetObject("txtrefno.ReadOnly"), Boolean)
        Me.txtrefno.RegularExpression = Nothing
        Me.txtrefno.RegularExpressionErrorMessage = Nothing
        Me.txtrefno.SearchColumnIndex = CType(resources.GetObject("txtrefno.SearchColumnIndex"), Integer)
        Me.txtrefno.ShowHelp = CType(resources.GetObject("txtrefno.ShowHelp"), Boolean)
        Me.txtrefno.ShowMessage = CType(resources.GetObject("txtrefno.ShowMessage"), Boolean)
        Me.txtrefno.Size = CType(resources.GetObject("txtrefno.Size"), System.Drawing.Size)
        Me.txtrefno.TabIndex = CType(resources.GetObject("txtrefno.TabIndex"), System.Int32)
        Me.txtrefno.TextAlign = CType(resources.GetObject("txtrefno.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        '
        'Label38
        '
        Me.Label38.Font = CType(resources.GetObject("Label38.Font"), System.Drawing.Font)
        Me.Label38.Location = CType(resources.GetObject("Label38.Location"), System.Drawing.Point)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = CType(resources.GetObject("Label38.Size"), System.Drawing.Size)
        Me.Label38.TabIndex = CType(resources.GetObject("Label38.TabIndex"), System.Int32)
        Me.Label38.Text = resources.GetString("Label38.Text")
        '
        'txtcoraddr
        '
        Me.txtcoraddr.AutoFormat = CType(resources.GetObject("txtcoraddr.AutoFormat"), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtcoraddr.BackColor = System.Drawing.Color.LightGray
        Me.txtcoraddr.Backcolor1 = System.Drawing.Color.LightGray
        Me.txtcoraddr.ConnectToListView = CType(resources.GetObject("txtcoraddr.ConnectToListView"), Boolean)
        Me.txtcoraddr.CustomInputTypeString = Nothing
        Me.txtcoraddr.EnterColor = System.Drawing.Color.White
        Me.txtcoraddr.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtcoraddr.EnterForeColor = System.Drawing.Color.Black
        Me.txtcoraddr.Font = CType(resources.GetObject("txtcoraddr.Font"), System.Drawing.Font)
        Me.txtcoraddr.ForeColor = System.Drawing.Color.Black
        Me.txtcoraddr.HelpString = ""
        Me.txtcoraddr.InputType = CType(resources.GetObject("txtcoraddr.InputType"), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtcoraddr.IsValidated = CType(resources.GetObject("txtcoraddr.IsValidated"), Boolean)
        Me.txtcoraddr.LeaveColor = System.Drawing.Color.White
        Me.txtcoraddr.LeaveFocusColor = System.Drawing.Color.White
        Me.txtcoraddr.LeaveForeColor = System.Drawing.Color.Black
        Me.txtcoraddr.ListView = Nothing
        Me.txtcoraddr.Location = CType(resources.GetObject("txtcoraddr.Location"), System.Drawing.Point)
        Me.txtcoraddr.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtcoraddr.MandatoryField = CType(resources.GetObject("txtcoraddr.MandatoryField"), Boolean)
        Me.txtcoraddr.Max = CType(resources.GetObject("txtcoraddr.Max"), Decimal)
        Me.txtcoraddr.Min = CType(resources.GetObject("txtcoraddr.Min"), Decimal)
        Me.txtcoraddr.Name = "txtcoraddr"
        Me.txtcoraddr.OnEnterBackMoveFocus = CType(resources.GetObject("txtcoraddr.OnEnterBackMoveFocus"), Boolean)
        Me.txtcoraddr.OnLeftRightMoveFocus = CType(resources.GetObject("txtcoraddr.OnLeftRightMoveFocus"), Boolean)
        Me.txtcoraddr.Precision = CType(resources.GetObject("txtcoraddr.Precision"), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtcoraddr.ReadOnly = CType(resources.GetObject("txtcoraddr.ReadOnly"), Boolean)
        Me.txtcoraddr.RegularExpression = Nothing
        Me.txtcoraddr.RegularExpressionErrorMessage = Nothing
        Me.txtcoraddr.SearchColumnIndex = CType(resources.GetObject("txtcoraddr.SearchColumnIndex"), Integer)
        Me.txtcoraddr.ShowHelp = CType(resources.GetObject("txtcoraddr.ShowHelp"), Boolean)
        Me.txtcoraddr.ShowMessage = CType(resources.GetObject("txtcoraddr.ShowMessage"), Boolean)
        Me.txtcoraddr.Size = CType(resources.GetObject("txtcoraddr.Size"), System.Drawing.Size)
        Me.txtcoraddr.TabIndex = CType(resources.GetObject("txtcoraddr.TabIndex"), System.Int32)
        Me.txtcoraddr.TextAlign = CType(resources.GetObject("txtcoraddr.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        '
        'Label36
        '
        Me.Label36.AutoSize = CType(resources.GetObject("Label36.AutoSize"), Boolean)
        Me.Label36.Font = CType(resources.GetObject("Label36.Font"), System.Drawing.Font)
        Me.Label36.Location = CType(resources.GetObject("Label36.Location"), System.Drawing.Point)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = CType(resources.GetObject("Label36.Size"), System.Drawing.Size)
        Me.Label36.TabIndex = CType(resources.GetObject("Label36.TabIndex"), System.Int32)
        Me.Label36.Text = resources.GetString("Label36.Text")
        '
        'txtwithname
        '
        Me.txtwithname.AutoFormat = CType(resources.GetObject("txtwithname.AutoFormat"), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtwithname.BackColor = System.Drawing.Color.LightGray
        Me.txtwithname.Backcolor1 = System.Drawing.Color.LightGray
        Me.txtwithname.ConnectToListView = CType(resources.GetObject("txtwithname.ConnectToListView"), Boolean)
        Me.txtwithname.CustomInputTypeString = Nothing
        Me.txtwithname.Enabled = CType(resources.GetObject("txtwithname.Enabled"), Boolean)
        Me.txtwithname.EnterColor = System.Drawing.Color.White
        Me.txtwithname.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtwithname.EnterForeColor = System.Drawing.Color.Black
        Me.txtwithname.Font = CType(resources.GetObject("txtwithname.Font"), System.Drawing.Font)
        Me.txtwithname.ForeColor = System.Drawing.Color.Black
        Me.txtwithname.HelpString = ""
        Me.txtwithname.InputType = CType(resources.GetObject("txtwithname.InputType"), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtwithname.IsValidated = CType(resources.GetObject("txtwithname.IsValidated"), Boolean)
        Me.txtwithname.LeaveColor = System.Drawing.Color.White
        Me.txtwithname.LeaveFocusColor = System.Drawing.Color.White
        Me.txtwithname.LeaveForeColor = System.Drawing.Color.Black
        Me.txtwithname.ListView = Nothing
        Me.txtwithname.Location = CType(resources.GetObject("txtwithname.Location"), System.Drawing.Point)
        Me.txtwithname.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtwithname.MandatoryField = CType(resources.GetObject("txtwithname.MandatoryField"), Boolean)
        Me.txtwithname.Max = CType(resources.GetObject("txtwithname.Max"), Decimal)
        Me.txtwithname.Min = CType(resources.GetObject("txtwithname.Min"), Decimal)
        Me.txtwithname.Name = "txtwithname"
        Me.txtwithname.OnEnterBackMoveFocus = CType(resources.GetObject("txtwithname.OnEnterBackMoveFocus"), Boolean)
        Me.txtwithname.OnLeftRightMoveFocus = CType(resources.GetObject("txtwithname.OnLeftRightMoveFocus"), Boolean)
        Me.txtwithname.Precision = CType(resources.GetObject("txtwithname.Precision"), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtwithname.ReadOnly = CType(resources.GetObject("txtwithname.ReadOnly"), Boolean)
        Me.txtwithname.RegularExpression = Nothing
        Me.txtwithname.RegularExpressionErrorMessage = Nothing
        Me.txtwithname.SearchColumnIndex = CType(resources.GetObject("txtwithname.SearchColumnIndex"), Integer)
        Me.txtwithname.ShowHelp = CType(resources.GetObject("txtwithname.ShowHelp"), Boolean)
        Me.txtwithname.ShowMessage = CType(resources.GetObject("txtwithname.ShowMessage"), Boolean)
        Me.txtwithname.Size = CType(resources.GetObject("txtwithname.Size"), System.Drawing.Size)
        Me.txtwithname.TabIndex = CType(resources.GetObject("txtwithname.TabIndex"), System.Int32)
        Me.txtwithname.TextAlign = CType(resources.GetObject("txtwithname.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        '
        'Label32
        '
        Me.Label32.AutoSize = CType(resources.GetObject("Label32.AutoSize"), Boolean)
        Me.Label32.Font = CType(resources.GetObject("Label32.Font"), System.Drawing.Font)
        Me.Label32.Location = CType(resources.GetObject("Label32.Location"), System.Drawing.Point)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = CType(resources.GetObject("Label32.Size"), System.Drawing.Size)
        Me.Label32.TabIndex = CType(resources.GetObject("Label32.TabIndex"), System.Int32)
        Me.Label32.Tag = resources.GetString("Label32.Tag")
        Me.Label32.Text = resources.GetString("Label32.Text")
        '
        'txtdecno
        '
        Me.txtdecno.AutoFormat = CType(resources.GetObject("txtdecno.AutoFormat"), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtdecno.BackColor = System.Drawing.Color.LightGray
        Me.txtdecno.Backcolor1 = System.Drawing.Color.LightGray
        Me.txtdecno.ConnectToListView = CType(resources.GetObject("txtdecno.ConnectToListView"), Boolean)
        Me.txtdecno.CustomInputTypeString = Nothing
        Me.txtdecno.Enabled = CType(resources.GetObject("txtdecno.Enabled"), Boolean)
        Me.txtdecno.EnterColor = System.Drawing.Color.White
        Me.txtdecno.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtdecno.EnterForeColor = System.Drawing.Color.Black
        Me.txtdecno.Font = CType(resources.GetObject("txtdecno.Font"), System.Drawing.Font)
        Me.txtdecno.ForeColor = System.Drawing.Color.Black
        Me.txtdecno.HelpString = ""
        Me.txtdecno.InputType = CType(resources.GetObject("txtdecno.InputType"), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtdecno.IsValidated = CType(resources.GetObject("txtdecno.IsValidated"), Boolean)
        Me.txtdecno.LeaveColor = System.Drawing.Color.White
        Me.txtdecno.LeaveFocusColor = System.Drawing.Color.White
        Me.txtdecno.LeaveForeColor = System.Drawing.Color.Black
        Me.txtdecno.ListView = Nothing
        Me.txtdecno.Location = CType(resources.GetObject("txtdecno.Location"), System.Drawing.Point)
        Me.txtdecno.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtdecno.MandatoryField = CType(resources.GetObject("txtdecno.MandatoryField"), Boolean)
        Me.txtdecno.Max = CType(resources.GetObject("txtdecno.Max"), Decimal)
        Me.txtdecno.Min = CType(resources.GetObject("txtdecno.Min"), Decimal)
        Me.txtdecno.Name = "txtdecno"
        Me.txtdecno.OnEnterBackMoveFocus = CType(resources.GetObject("txtdecno.OnEnterBackMoveFocus"), Boolean)
        Me.txtdecno.OnLeftRightMoveFocus = CType(resources.GetObject("txtdecno.OnLeftRightMoveFocus"), Boolean)
        Me.txtdecno.Precision = CType(resources.GetObject("txtdecno.Precision"), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtdecno.ReadOnly = CType(resources.GetObject("txtdecno.ReadOnly"), Boolean)
        Me.txtdecno.RegularExpression = Nothing
        Me.txtdecno.RegularExpressionErrorMessage = Nothing
        Me.txtdecno.SearchColumnIndex = CType(resources.GetObject("txtdecno.SearchColumnIndex"), Integer)
        Me.txtdecno.ShowHelp = CType(resources.GetObject("txtdecno.ShowHelp"), Boolean)
        Me.txtdecno.ShowMessage = CType(resources.GetObject("txtdecno.ShowMessage"), Boolean)
        Me.txtdecno.Size = CType(resources.GetObject("txtdecno.Size"), System.Drawing.Size)
        Me.txtdecno.TabIndex = CType(resources.GetObject("txtdecno.TabIndex"), System.Int32)
        Me.txtdecno.TextAlign = CType(resources.GetObject("txtdecno.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        '
        'txtwithid
        '
        Me.txtwithid.AutoFormat = CType(resources.GetObject("txtwithid.AutoFormat"), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtwithid.BackColor = System.Drawing.Color.LightGray
        Me.txtwithid.Backcolor1 = System.Drawing.Color.LightGray
        Me.txtwithid.ConnectToListView = CType(resources.GetObject("txtwithid.ConnectToListView"), Boolean)
        Me.txtwithid.CustomInputTypeString = Nothing
        Me.txtwithid.Enabled = CType(resources.GetObject("txtwithid.Enabled"), Boolean)
        Me.txtwithid.EnterColor = System.Drawing.Color.White
        Me.txtwithid.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtwithid.EnterForeColor = System.Drawing.Color.Black
        Me.txtwithid.Font = CType(resources.GetObject("txtwithid.Font"), System.Drawing.Font)
        Me.txtwithid.ForeColor = System.Drawing.Color.Black
        Me.txtwithid.HelpString = ""
        Me.txtwithid.InputType = CType(resources.GetObject("txtwithid.InputType"), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtwithid.IsValidated = CType(resources.GetObject("txtwithid.IsValidated"), Boolean)
        Me.txtwithid.LeaveColor = System.Drawing.Color.White
        Me.txtwithid.LeaveFocusColor = System.Drawing.Color.White
        Me.txtwithid.LeaveForeColor = System.Drawing.Color.Black
        Me.txtwithid.ListView = Nothing
        Me.txtwithid.Location = CType(resources.GetObject("txtwithid.Location"), System.Drawing.Point)
        Me.txtwithid.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtwithid.MandatoryField = CType(resources.GetObject("txtwithid.MandatoryField"), Boolean)
        Me.txtwithid.Max = CType(resources.GetObject("txtwithid.Max"), Decimal)
        Me.txtwithid.Min = CType(resources.GetObject("txtwithid.Min"), Decimal)
        Me.txtwithid.Name = "txtwithid"
        Me.txtwithid.OnEnterBackMoveFocus = CType(resources.GetObject("txtwithid.OnEnterBackMoveFocus"), Boolean)
        Me.txtwithid.OnLeftRightMoveFocus = CType(resources.GetObject("txtwithid.OnLeftRightMoveFocus"), Boolean)
        Me.txtwithid.Precision = CType(resources.GetObject("txtwithid.Precision"), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtwithid.ReadOnly = CType(resources.GetObject("txtwithid.ReadOnly"), Boolean)
        Me.txtwithid.RegularExpression = Nothing
        Me.txtwithid.RegularExpressionErrorMessage = Nothing
        Me.txtwithid.SearchColumnIndex = CType(resources.GetObject("txtwithid.SearchColumnIndex"), Integer)
        Me.txtwithid.ShowHelp = CType(resources.GetObject("txtwithid.ShowHelp"), Boolean)
        Me.txtwithid.ShowMessage = CType(resources.GetObject("txtwithid.ShowMessage"), Boolean)
        Me.txtwithid.Size = CType(resources.GetObject("txtwithid.Size"), System.Drawing.Size)
        Me.txtwithid.TabIndex = CType(resources.GetObject("txtwithid.TabIndex"), System.Int32)
        Me.txtwithid.TextAlign = CType(resources.GetObject("txtwithid.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        '
        'Label29
        '
        Me.Label29.AutoSize = CType(resources.GetObject("Label29.AutoSize"), Boolean)
        Me.Label29.Font = CType(resources.GetObject("Label29.Font"), System.Drawing.Font)
        Me.Label29.Location = CType(resources.GetObject("Label29.Location"), System.Drawing.Point)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = CType(resources.GetObject("Label29.Size"), System.Drawing.Size)
        Me.Label29.TabIndex = CType(resources.GetObject("Label29.TabIndex"), System.Int32)
        Me.Label29.Tag = resources.GetString("Label29.Tag")
        Me.Label29.Text = resources.GetString("Label29.Text")
        '
        'Label28
        '
        Me.Label28.AutoSize = CType(resources.GetObject("Label28.AutoSize"), Boolean)
        Me.Label28.Font = CType(resources.GetObject("Label28.Font"), System.Drawing.Font)
        Me.Label28.Location = CType(resources.GetObject("Label28.Location"), System.Drawing.Point)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = CType(resources.GetObject("Label28.Size"), System.Drawing.Size)
        Me.Label28.TabIndex = CType(resources.GetObject("Label28.TabIndex"), System.Int32)
        Me.Label28.Tag = resources.GetString("Label28.Tag")
        Me.Label28.Text = resources.GetString("Label28.Text")
        '
        'datewithag
        '
        Me.datewithag.Checked = CType(resources.GetObject("datewithag.Checked"), Boolean)
        Me.datewithag.Format = CType(If(resources.GetObject("datewithag.Format"), System.Windows.Forms.DateTimePickerFormat.Long), System.Windows.Forms.DateTimePickerFormat)
        Me.datewithag.Location = CType(resources.GetObject("datewithag.Location"), System.Drawing.Point)
        Me.datewithag.Name = "datewithag"
        Me.datewithag.ShowCheckBox = CType(resources.GetObject("datewithag.ShowCheckBox"), Boolean)
        Me.datewithag.Size = CType(resources.GetObject("datewithag.Size"), System.Drawing.Size)
        Me.datewithag.TabIndex = CType(resources.GetObject("datewithag.TabIndex"), System.Int32)
        '
        'dateauthor
        '
        Me.dateauthor.AutoFormat = CType(resources.GetObject("dateauthor.AutoFormat"), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.dateauthor.BackColor = System.Drawing.Color.White
        Me.dateauthor.Backcolor1 = System.Drawing.Color.White
        Me.dateauthor.ConnectToListView = CType(resources.GetObject("dateauthor.ConnectToListView"), Boolean)
        Me.dateauthor.CustomInputTypeString = Nothing
        Me.dateauthor.EnterColor = System.Drawing.Color.White
        Me.dateauthor.EnterFocusColor = System.Drawing.Color.Lavender
        Me.dateauthor.EnterForeColor = System.Drawing.Color.Black
        Me.dateauthor.Font = CType(resources.GetObject("dateauthor.Font"), System.Drawing.Font)
        Me.dateauthor.ForeColor = System.Drawing.Color.Black
        Me.dateauthor.HelpString = ""
        Me.dateauthor.InputType = CType(resources.GetObject("dateauthor.InputType"), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.dateauthor.IsValidated = CType(resources.GetObject("dateauthor.IsValidated"), Boolean)
        Me.dateauthor.LeaveColor = System.Drawing.Color.White
        Me.dateauthor.LeaveFocusColor = System.Drawing.Color.White
        Me.dateauthor.LeaveForeColor = System.Drawing.Color.Black
        Me.dateauthor.ListView = Nothing
        Me.dateauthor.Location = CType(resources.GetObject("dateauthor.Location"), System.Drawing.Point)
        Me.dateauthor.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dateauthor.MandatoryField = CType(resources.GetObject("dateauthor.MandatoryField"), Boolean)
        Me.dateauthor.Max = CType(resources.GetObject("dateauthor.Max"), Decimal)
        Me.dateauthor.Min = CType(resources.GetObject("dateauthor.Min"), Decimal)
        Me.dateauthor.Name = "dateauthor"
        Me.dateauthor.OnEnterBackMoveFocus = CType(resources.GetObject("dateauthor.OnEnterBackMoveFocus"), Boolean)
        Me.dateauthor.OnLeftRightMoveFocus = CType(resources.GetObject("dateauthor.OnLeftRightMoveFocus"), Boolean)
        Me.dateauthor.Precision = CType(resources.GetObject("dateauthor.Precision"), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.dateauthor.RegularExpression = Nothing
        Me.dateauthor.RegularExpressionErrorMessage = Nothing
        Me.dateauthor.SearchColumnIndex = CType(resources.GetObject("dateauthor.SearchColumnIndex"), Integer)
        Me.dateauthor.ShowHelp = CType(resources.GetObject("dateauthor.ShowHelp"), Boolean)
        Me.dateauthor.ShowMessage = CType(resources.GetObject("dateauthor.ShowMessage"), Boolean)
        Me.dateauthor.Size = CType(resources.GetObject("dateauthor.Size"), System.Drawing.Size)
        Me.dateauthor.TabIndex = CType(resources.GetObject("dateauthor.TabIndex"), System.Int32)
        Me.dateauthor.TextAlign = CType(resources.GetObject("dateauthor.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        '
        'Label27
        '
        Me.Label27.AutoSize = CType(resources.GetObject("Label27.AutoSize"), Boolean)
        Me.Label27.Font = CType(resources.GetObject("Label27.Font"), System.Drawing.Font)
        Me.Label27.Location = CType(resources.GetObject("Label27.Location"), System.Drawing.Point)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = CType(resources.GetObject("Label27.Size"), System.Drawing.Size)
        Me.Label27.TabIndex = CType(resources.GetObject("Label27.TabIndex"), System.Int32)
        Me.Label27.Text = resources.GetString("Label27.Text")
        '
        'Label33
        '
        Me.Label33.Font = CType(resources.GetObject("Label33.Font"), System.Drawing.Font)
        Me.Label33.Location = CType(resources.GetObject("Label33.Location"), System.Drawing.Point)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = CType(resources.GetObject("Label33.Size"), System.Drawing.Size)
        Me.Label33.TabIndex = CType(resources.GetObject("Label33.TabIndex"), System.Int32)
        Me.Label33.Text = resources.GetString("Label33.Text")
        '
        'cmbAuthoredSign
        '
        Me.cmbAuthoredSign.BackColor = System.Drawing.Color.White
        _CBalloonToolTip1.BackColor = CType(resources.GetObject("_CBalloonToolTip1.BackColor"), Long)
        _CBalloonToolTip1.Centered = CType(resources.GetObject("_CBalloonToolTip1.Centered"), Boolean)
        _CBalloonToolTip1.DelayTime = CType(resources.GetObject("_CBalloonToolTip1.DelayTime"), Integer)
        _CBalloonToolTip1.ForeColor = CType(resources.GetObject("_CBalloonToolTip1.ForeColor"), Long)
        _CBalloonToolTip1.Icon = CType(resources.GetObject("_CBalloonToolTip1.Icon"), WebControl.CBalloonToolTip.ttIconType)
        _CBalloonToolTip1.PopupOnDemand = CType(resources.GetObject("_CBalloonToolTip1.PopupOnDemand"), Boolean)
        _CBalloonToolTip1.Style = CType(resources.GetObject("_CBalloonToolTip1.Style"), WebControl.CBalloonToolTip.ttStyleEnum)
        _CBalloonToolTip1.TipFont = Nothing
        _CBalloonToolTip1.TipText = Nothing
        _CBalloonToolTip1.Title = Nothing
        _CBalloonToolTip1.VisibleTime = CType(resources.GetObject("_CBalloonToolTip1.VisibleTime"), Integer)
        Me.cmbAuthoredSign.BaloonToolTip = _CBalloonToolTip1
        Me.cmbAuthoredSign.DropDownStyle = CType(resources.GetObject("cmbAuthoredSign.DropDownStyle"), System.Windows.Forms.ComboBoxStyle)
        Me.cmbAuthoredSign.EnterColor = System.Drawing.Color.Lavender
        Me.cmbAuthoredSign.EnterForeColor = System.Drawing.Color.Black
        Me.cmbAuthoredSign.ForeColor = System.Drawing.Color.Black
        Me.cmbAuthoredSign.FormattingEnabled = CType(resources.GetObject("cmbAuthoredSign.FormattingEnabled"), Boolean)
        Me.cmbAuthoredSign.LeaveColor = System.Drawing.Color.White
        Me.cmbAuthoredSign.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbAuthoredSign.Location = CType(resources.GetObject("cmbAuthoredSign.Location"), System.Drawing.Point)
        Me.cmbAuthoredSign.Name = "cmbAuthoredSign"
        Me.cmbAuthoredSign.Size = CType(resources.GetObject("cmbAuthoredSign.Size"), System.Drawing.Size)
        Me.cmbAuthoredSign.TabIndex = CType(resources.GetObject("cmbAuthoredSign.TabIndex"), System.Int32)
        '
        'txtfacno
        '
        Me.txtfacno.AutoFormat = CType(resources.GetObject("txtfacno.AutoFormat"), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtfacno.BackColor = System.Drawing.Color.White
        Me.txtfacno.Backcolor1 = System.Drawing.Color.White
        Me.txtfacno.ConnectToListView = CType(resources.GetObject("txtfacno.ConnectToListView"), Boolean)
        Me.txtfacno.CustomInputTypeString = Nothing
        Me.txtfacno.EnterColor = System.Drawing.Color.White
        Me.txtfacno.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtfacno.EnterForeColor = System.Drawing.Color.Black
        Me.txtfacno.Font = CType(resources.GetObject("txtfacno.Font"), System.Drawing.Font)
        Me.txtfacno.ForeColor = System.Drawing.Color.Black
        Me.txtfacno.HelpString = ""
        Me.txtfacno.InputType = CType(resources.GetObject("txtfacno.InputType"), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtfacno.IsValidated = CType(resources.GetObject("txtfacno.IsValidated"), Boolean)
        Me.txtfacno.LeaveColor = System.Drawing.Color.White
        Me.txtfacno.LeaveFocusColor = System.Drawing.Color.White
        Me.txtfacno.LeaveForeColor = System.Drawing.Color.Black
        Me.txtfacno.ListView = Nothing
        Me.txtfacno.Location = CType(resources.GetObject("txtfacno.Location"), System.Drawing.Point)
        Me.txtfacno.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtfacno.MandatoryField = CType(resources.GetObject("txtfacno.MandatoryField"), Boolean)
        Me.txtfacno.Max = CType(resources.GetObject("txtfacno.Max"), Decimal)
        Me.txtfacno.Min = CType(resources.GetObject("txtfacno.Min"), Decimal)
        Me.txtfacno.Name = "txtfacno"
        Me.txtfacno.OnEnterBackMoveFocus = CType(resources.GetObject("txtfacno.OnEnterBackMoveFocus"), Boolean)
        Me.txtfacno.OnLeftRightMoveFocus = CType(resources.GetObject("txtfacno.OnLeftRightMoveFocus"), Boolean)
        Me.txtfacno.Precision = CType(resources.GetObject("txtfacno.Precision"), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtfacno.RegularExpression = Nothing
        Me.txtfacno.RegularExpressionErrorMessage = Nothing
        Me.txtfacno.SearchColumnIndex = CType(resources.GetObject("txtfacno.SearchColumnIndex"), Integer)
        Me.txtfacno.ShowHelp = CType(resources.GetObject("txtfacno.ShowHelp"), Boolean)
        Me.txtfacno.ShowMessage = CType(resources.GetObject("txtfacno.ShowMessage"), Boolean)
        Me.txtfacno.Size = CType(resources.GetObject("txtfacno.Size"), System.Drawing.Size)
        Me.txtfacno.TabIndex = CType(resources.GetObject("txtfacno.TabIndex"), System.Int32)
        Me.txtfacno.TextAlign = CType(resources.GetObject("txtfacno.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        '
        'Label17
        '
        Me.Label17.AutoSize = CType(resources.GetObject("Label17.AutoSize"), Boolean)
        Me.Label17.Font = CType(resources.GetObject("Label17.Font"), System.Drawing.Font)
        Me.Label17.Location = CType(resources.GetObject("Label17.Location"), System.Drawing.Point)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = CType(resources.GetObject("Label17.Size"), System.Drawing.Size)
        Me.Label17.TabIndex = CType(resources.GetObject("Label17.TabIndex"), System.Int32)
        Me.Label17.Text = resources.GetString("Label17.Text")
        '
        'Label30
        '
        Me.Label30.AutoSize = CType(resources.GetObject("Label30.AutoSize"), Boolean)
        Me.Label30.Font = CType(resources.GetObject("Label30.Font"), System.Drawing.Font)
        Me.Label30.Location = CType(resources.GetObject("Label30.Location"), System.Drawing.Point)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = CType(resources.GetObject("Label30.Size"), System.Drawing.Size)
        Me.Label30.TabIndex = CType(resources.GetObject("Label30.TabIndex"), System.Int32)
        Me.Label30.Text = resources.GetString("Label30.Text")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtdeclaration)
        Me.GroupBox2.Controls.Add(Me.txtnotes)
        Me.GroupBox2.Controls.Add(Me.txtresolver)
        Me.GroupBox2.Controls.Add(Me.txtassumptions)
        Me.GroupBox2.Controls.Add(Me.txtcustodian)
        Me.GroupBox2.Controls.Add(Me.txtcourtplace)
        Me.GroupBox2.Controls.Add(Me.txtcourt)
        Me.GroupBox2.Controls.Add(Me.txtfshownames)
        Me.GroupBox2.Controls.Add(Me.txtfmangernames)
        Me.GroupBox2.Controls.Add(Me.txtfadd)
        Me.GroupBox2.Controls.Add(Me.txtfaccname)
        Me.GroupBox2.Controls.Add(Me.txtaccinfo)
        Me.GroupBox2.Controls.Add(Me.txtdeclaredby)
        Me.GroupBox2.Controls.Add(Me.txtconfirmedby)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Location = CType(resources.GetObject("GroupBox2.Location"), System.Drawing.Point)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = CType(resources.GetObject("GroupBox2.Size"), System.Drawing.Size)
        Me.GroupBox2.TabIndex = CType(resources.GetObject("GroupBox2.TabIndex"), System.Int32)
        Me.GroupBox2.TabStop = CType(resources.GetObject("GroupBox2.TabStop"), Boolean)
        '
        'txtdeclaration
        '
        Me.txtdeclaration.AutoFormat = CType(resources.GetObject("txtdeclaration.AutoFormat"), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtdeclaration.BackColor = System.Drawing.Color.White
        Me.txtdeclaration.Backcolor1 = System.Drawing.Color.White
        Me.txtdeclaration.ConnectToListView = CType(resources.GetObject("txtdeclaration.ConnectToListView"), Boolean)
        Me.txtdeclaration.CustomInputTypeString = Nothing
        Me.txtdeclaration.EnterColor = System.Drawing.Color.White
        Me.txtdeclaration.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtdeclaration.EnterForeColor = System.Drawing.Color.Black
        Me.txtdeclaration.Font = CType(resources.GetObject("txtdeclaration.Font"), System.Drawing.Font)
        Me.txtdeclaration.ForeColor = System.Drawing.Color.Black
        Me.txtdeclaration.HelpString = ""
        Me.txtdeclaration.InputType = CType(resources.GetObject("txtdeclaration.InputType"), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtdeclaration.IsValidated = CType(resources.GetObject("txtdeclaration.IsValidated"), Boolean)
        Me.txtdeclaration.LeaveColor = System.Drawing.Color.White
        Me.txtdeclaration.LeaveFocusColor = System.Drawing.Color.White
        Me.txtdeclaration.LeaveForeColor = System.Drawing.Color.Black
        Me.txtdeclaration.ListView = Nothing
        Me.txtdeclaration.Location = CType(resources.GetObject("txtdeclaration.Location"), System.Drawing.Point)
        Me.txtdeclaration.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtdeclaration.MandatoryField = CType(resources.GetObject("txtdeclaration.MandatoryField"), Boolean)
        Me.txtdeclaration.Max = CType(resources.GetObject("txtdeclaration.Max"), Decimal)
        Me.txtdeclaration.Min = CType(resources.GetObject("txtdeclaration.Min"), Decimal)
        Me.txtdeclaration.Name = "txtdeclaration"
        Me.txtdeclaration.OnEnterBackMoveFocus = CType(resources.GetObject("txtdeclaration.OnEnterBackMoveFocus"), Boolean)
        Me.txtdeclaration.OnLeftRightMoveFocus = CType(resources.GetObject("txtdeclaration.OnLeftRightMoveFocus"), Boolean)
        Me.txtdeclaration.Precision = CType(resources.GetObject("txtdeclaration.Precision"), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtdeclaration.RegularExpression = Nothing
        Me.txtdeclaration.RegularExpressionErrorMessage = Nothing
        Me.txtdeclaration.SearchColumnIndex = CType(resources.GetObject("txtdeclaration.SearchColumnIndex"), Integer)
        Me.txtdeclaration.ShowHelp = CType(resources.GetObject("txtdeclaration.ShowHelp"), Boolean)
        Me.txtdeclaration.ShowMessage = CType(resources.GetObject("txtdeclaration.ShowMessage"), Boolean)
        Me.txtdeclaration.Size = CType(resources.GetObject("txtdeclaration.Size"), System.Drawing.Size)
        Me.txtdeclaration.TabIndex = CType(resources.GetObject("txtdeclaration.TabIndex"), System.Int32)
        Me.txtdeclaration.TextAlign = CType(resources.GetObject("txtdeclaration.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        '
        'txtnotes
        '
        Me.txtnotes.AutoFormat = CType(resources.GetObject("txtnotes.AutoFormat"), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtnotes.BackColor = System.Drawing.Color.White
        Me.txtnotes.Backcolor1 = System.Drawing.Color.White
        Me.txtnotes.ConnectToListView = CType(resources.GetObject("txtnotes.ConnectToListView"), Boolean)
        Me.txtnotes.CustomInputTypeString = Nothing
        Me.txtnotes.EnterColor = System.Drawing.Color.White
        Me.txtnotes.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtnotes.EnterForeColor = System.Drawing.Color.Black
        Me.txtnotes.Font = CType(resources.GetObject("txtnotes.Font"), System.Drawing.Font)
        Me.txtnotes.ForeColor = System.Drawing.Color.Black
        Me.txtnotes.HelpString = ""
        Me.txtnotes.InputType = CType(resources.GetObject("txtnotes.InputType"), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtnotes.IsValidated = CType(resources.GetObject("txtnotes.IsValidated"), Boolean)
        Me.txtnotes.LeaveColor = System.Drawing.Color.White
        Me.txtnotes.LeaveFocusColor = System.Drawing.Color.White
        Me.txtnotes.LeaveForeColor = System.Drawing.Color.Black
        Me.txtnotes.ListView = Nothing
        Me.txtnotes.Location = CType(resources.GetObject("txtnotes.Location"), System.Drawing.Point)
        Me.txtnotes.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtnotes.MandatoryField = CType(resources.GetObject("txtnotes.MandatoryField"), Boolean)
        Me.txtnotes.Max = CType(resources.GetObject("txtnotes.Max"), Decimal)
        Me.txtnotes.Min = CType(resources.GetObject("txtnotes.Min"), Decimal)
        Me.txtnotes.Name = "txtnotes"
        Me.txtnotes.OnEnterBackMoveFocus = CType(resources.GetObject("txtnotes.OnEnterBackMoveFocus"), Boolean)
        Me.txtnotes.OnLeftRightMoveFocus = CType(resources.GetObject("txtnotes.OnLeftRightMoveFocus"), Boolean)
        Me.txtnotes.Precision = CType(resources.GetObject("txtnotes.Precision"), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtnotes.RegularExpression = Nothing
        Me.txtnotes.RegularExpressionErrorMessage = Nothing
        Me.txtnotes.SearchColumnIndex = CType(resources.GetObject("txtnotes.SearchColumnIndex"), Integer)
        Me.txtnotes.ShowHelp = CType(resources.GetObject("txtnotes.ShowHelp"), Boolean)
        Me.txtnotes.ShowMessage = CType(resources.GetObject("txtnotes.ShowMessage"), Boolean)
        Me.txtnotes.Size = CType(resources.GetObject("txtnotes.Size"), System.Drawing.Size)
        Me.txtnotes.TabIndex = CType(resources.GetObject("txtnotes.TabIndex"), System.Int32)
        Me.txtnotes.TextAlign = CType(resources.GetObject("txtnotes.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        '
        'txtresolver
        '
        Me.txtresolver.AutoFormat = CType(resources.GetObject("txtresolver.AutoFormat"), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtresolver.BackColor = System.Drawing.Color.White
        Me.txtresolver.Backcolor1 = System.Drawing.Color.White
        Me.txtresolver.ConnectToListView = CType(resources.GetObject("txtresolver.ConnectToListView"), Boolean)
        Me.txtresolver.CustomInputTypeString = Nothing
        Me.txtresolver.EnterColor = System.Drawing.Color.White
        Me.txtresolver.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtresolver.EnterForeColor = System.Drawing.Color.Black
        Me.txtresolver.Font = CType(resources.GetObject("txtresolver.Font"), System.Drawing.Font)
        Me.txtresolver.ForeColor = System.Drawing.Color.Black
        Me.txtresolver.HelpString = ""
        Me.txtresolver.InputType = CType(resources.GetObject("txtresolver.InputType"), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtresolver.IsValidated = CType(resources.GetObject("txtresolver.IsValidated"), Boolean)
        Me.txtresolver.LeaveColor = System.Drawing.Color.White
        Me.txtresolver.LeaveFocusColor = System.Drawing.Color.White
        Me.txtresolver.LeaveForeColor = System.Drawing.Color.Black
        Me.txtresolver.ListView = Nothing
        Me.txtresolver.Location = CType(resources.GetObject("txtresolver.Location"), System.Drawing.Point)
        Me.txtresolver.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtresolver.MandatoryField = CType(resources.GetObject("txtresolver.MandatoryField"), Boolean)
        Me.txtresolver.Max = CType(resources.GetObject("txtresolver.Max"), Decimal)
        Me.txtresolver.Min = CType(resources.GetObject("txtresolver.Min"), Decimal)
        Me.txtresolver.Name = "txtresolver"
        Me.txtresolver.OnEnterBackMoveFocus = CType(resources.GetObject("txtresolver.OnEnterBackMoveFocus"), Boolean)
        Me.txtresolver.OnLeftRightMoveFocus = CType(resources.GetObject("txtresolver.OnLeftRightMoveFocus"), Boolean)
        Me.txtresolver.Precision = CType(resources.GetObject("txtresolver.Precision"), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtresolver.RegularExpression = Nothing
        Me.txtresolver.RegularExpressionErrorMessage = Nothing
        Me.txtresolver.SearchColumnIndex = CType(resources.GetObject("txtresolver.SearchColumnIndex"), Integer)
        Me.txtresolver.ShowHelp = CType(resources.GetObject("txtresolver.ShowHelp"), Boolean)
        Me.txtresolver.ShowMessage = CType(resources.GetObject("txtresolver.ShowMessage"), Boolean)
        Me.txtresolver.Size = CType(resources.GetObject("txtresolver.Size"), System.Drawing.Size)
        Me.txtresolver.TabIndex = CType(resources.GetObject("txtresolver.TabIndex"), System.Int32)
        Me.txtresolver.TextAlign = CType(resources.GetObject("txtresolver.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        '
        'txtassumptions
        '
        Me.txtassumptions.AutoFormat = CType(resources.GetObject("txtassumptions.AutoFormat"), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtassumptions.BackColor = System.Drawing.Color.White
        Me.txtassumptions.Backcolor1 = System.Drawing.Color.White
        Me.txtassumptions.ConnectToListView = CType(resources.GetObject("txtassumptions.ConnectToListView"), Boolean)
        Me.txtassumptions.CustomInputTypeString = Nothing
        Me.txtassumptions.EnterColor = System.Drawing.Color.White
        Me.txtassumptions.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtassumptions.EnterForeColor = System.Drawing.Color.Black
        Me.txtassumptions.Font = CType(resources.GetObject("txtassumptions.Font"), System.Drawing.Font)
        Me.txtassumptions.ForeColor = System.Drawing.Color.Black
        Me.txtassumptions.HelpString = ""
        Me.txtassumptions.InputType = CType(resources.GetObject("txtassumptions.InputType"), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtassumptions.IsValidated = CType(resources.GetObject("txtassumptions.IsValidated"), Boolean)
        Me.txtassumptions.LeaveColor = System.Drawing.Color.White
        Me.txtassumptions.LeaveFocusColor = System.Drawing.Color.White
        Me.txtassumptions.LeaveForeColor = System.Drawing.Color.Black
        Me.txtassumptions.ListView = Nothing
        Me.txtassumptions.Location = CType(resources.GetObject("txtassumptions.Location"), System.Drawing.Point)
        Me.txtassumptions.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtassumptions.MandatoryField = CType(resources.GetObject("txtassumptions.MandatoryField"), Boolean)
        Me.txtassumptions.Max = CType(resources.GetObject("txtassumptions.Max"), Decimal)
        Me.txtassumptions.Min = CType(resources.GetObject("txtassumptions.Min"), Decimal)
        Me.txtassumptions.Name = "txtassumptions"
        Me.txtassumptions.OnEnterBackMoveFocus = CType(resources.GetObject("txtassumptions.OnEnterBackMoveFocus"), Boolean)
        Me.txtassumptions.OnLeftRightMoveFocus = CType(resources.GetObject("txtassumptions.OnLeftRightMoveFocus"), Boolean)
        Me.txtassumptions.Precision = CType(resources.GetObject("txtassumptions.Precision"), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtassumptions.RegularExpression = Nothing
        Me.txtassumptions.RegularExpressionErrorMessage = Nothing
        Me.txtassumptions.SearchColumnIndex = CType(resources.GetObject("txtassumptions.SearchColumnIndex"), Integer)
        Me.txtassumptions.ShowHelp = CType(resources.GetObject("txtassumptions.ShowHelp"), Boolean)
        Me.txtassumptions.ShowMessage = CType(resources.GetObject("txtassumptions.ShowMessage"), Boolean)
        Me.txtassumptions.Size = CType(resources.GetObject("txtassumptions.Size"), System.Drawing.Size)
        Me.txtassumptions.TabIndex = CType(resources.GetObject("txtassumptions.TabIndex"), System.Int32)
        Me.txtassumptions.TextAlign = CType(resources.GetObject("txtassumptions.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        '
        'txtcustodian
        '
        Me.txtcustodian.AutoFormat = CType(resources.GetObject("txtcustodian.AutoFormat"), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtcustodian.BackColor = System.Drawing.Color.White
        Me.txtcustodian.Backcolor1 = System.Drawing.Color.White
        Me.txtcustodian.ConnectToListView = CType(resources.GetObject("txtcustodian.ConnectToListView"), Boolean)
        Me.txtcustodian.CustomInputTypeString = Nothing
        Me.txtcustodian.EnterColor = System.Drawing.Color.White
        Me.txtcustodian.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtcustodian.EnterForeColor = System.Drawing.Color.Black
        Me.txtcustodian.Font = CType(resources.GetObject("txtcustodian.Font"), System.Drawing.Font)
        Me.txtcustodian.ForeColor = System.Drawing.Color.Black
        Me.txtcustodian.HelpString = ""
        Me.txtcustodian.InputType = CType(resources.GetObject("txtcustodian.InputType"), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtcustodian.IsValidated = CType(resources.GetObject("txtcustodian.IsValidated"), Boolean)
        Me.txtcustodian.LeaveColor = System.Drawing.Color.White
        Me.txtcustodian.LeaveFocusColor = System.Drawing.Color.White
        Me.txtcustodian.LeaveForeColor = System.Drawing.Color.Black
        Me.txtcustodian.ListView = Nothing
        Me.txtcustodian.Location = CType(resources.GetObject("txtcustodian.Location"), System.Drawing.Point)
        Me.txtcustodian.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtcustodian.MandatoryField = CType(resources.GetObject("txtcustodian.MandatoryField"), Boolean)
        Me.txtcustodian.Max = CType(resources.GetObject("txtcustodian.Max"), Decimal)
        Me.txtcustodian.Min = CType(resources.GetObject("txtcustodian.Min"), Decimal)
        Me.txtcustodian.Name = "txtcustodian"
        Me.txtcustodian.OnEnterBackMoveFocus = CType(resources.GetObject("txtcustodian.OnEnterBackMoveFocus"), Boolean)
        Me.txtcustodian.OnLeftRightMoveFocus = CType(resources.GetObject("txtcustodian.OnLeftRightMoveFocus"), Boolean)
        Me.txtcustodian.Precision = CType(resources.GetObject("txtcustodian.Precision"), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtcustodian.ReadOnly = CType(resources.GetObject("txtcustodian.ReadOnly"), Boolean)
        Me.txtcustodian.RegularExpression = Nothing
        Me.txtcustodian.RegularExpressionErrorMessage = Nothing
        Me.txtcustodian.SearchColumnIndex = CType(resources.GetObject("txtcustodian.SearchColumnIndex"), Integer)
        Me.txtcustodian.ShowHelp = CType(resources.GetObject("txtcustodian.ShowHelp"), Boolean)
        Me.txtcustodian.ShowMessage = CType(resources.GetObject("txtcustodian.ShowMessage"), Boolean)
        Me.txtcustodian.Size = CType(resources.GetObject("txtcustodian.Size"), System.Drawing.Size)
        Me.txtcustodian.TabIndex = CType(resources.GetObject("txtcustodian.TabIndex"), System.Int32)
        Me.txtcustodian.TextAlign = CType(resources.GetObject("txtcustodian.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        '
        'txtcourtplace
        '
        Me.txtcourtplace.AutoFormat = CType(resources.GetObject("txtcourtplace.AutoFormat"), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtcourtplace.BackColor = System.Drawing.Color.White
        Me.txtcourtplace.Backcolor1 = System.Drawing.Color.White
        Me.txtcourtplace.ConnectToListView = CType(resources.GetObject("txtcourtplace.ConnectToListView"), Boolean)
        Me.txtcourtplace.CustomInputTypeString = Nothing
        Me.txtcourtplace.EnterColor = System.Drawing.Color.White
        Me.txtcourtplace.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtcourtplace.EnterForeColor = System.Drawing.Color.Black
        Me.txtcourtplace.Font = CType(resources.GetObject("txtcourtplace.Font"), System.Drawing.Font)
        Me.txtcourtplace.ForeColor = System.Drawing.Color.Black
        Me.txtcourtplace.HelpString = ""
        Me.txtcourtplace.InputType = CType(resources.GetObject("txtcourtplace.InputType"), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtcourtplace.IsValidated = CType(resources.GetObject("txtcourtplace.IsValidated"), Boolean)
        Me.txtcourtplace.LeaveColor = System.Drawing.Color.White
        Me.txtcourtplace.LeaveFocusColor = System.Drawing.Color.White
        Me.txtcourtplace.LeaveForeColor = System.Drawing.Color.Black
        Me.txtcourtplace.ListView = Nothing
        Me.txtcourtplace.Location = CType(resources.GetObject("txtcourtplace.Location"), System.Drawing.Point)
        Me.txtcourtplace.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtcourtplace.MandatoryField = CType(resources.GetObject("txtcourtplace.MandatoryField"), Boolean)
        Me.txtcourtplace.Max = CType(resources.GetObject("txtcourtplace.Max"), Decimal)
        Me.txtcourtplace.Min = CType(resources.GetObject("txtcourtplace.Min"), Decimal)
        Me.txtcourtplace.Name = "txtcourtplace"
        Me.txtcourtplace.OnEnterBackMoveFocus = CType(resources.GetObject("txtcourtplace.OnEnterBackMoveFocus"), Boolean)
        Me.txtcourtplace.OnLeftRightMoveFocus = CType(resources.GetObject("txtcourtplace.OnLeftRightMoveFocus"), Boolean)
        Me.txtcourtplace.Precision = CType(resources.GetObject("txtcourtplace.Precision"), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtcourtplace.ReadOnly = CType(resources.GetObject("txtcourtplace.ReadOnly"), Boolean)
        Me.txtcourtplace.RegularExpression = Nothing
        Me.txtcourtplace.RegularExpressionErrorMessage = Nothing
        Me.txtcourtplace.SearchColumnIndex = CType(resources.GetObject("txtcourtplace.SearchColumnIndex"), Integer)
        Me.txtcourtplace.ShowHelp = CType(resources.GetObject("txtcourtplace.ShowHelp"), Boolean)
        Me.txtcourtplace.ShowMessage = CType(resources.GetObject("txtcourtplace.ShowMessage"), Boolean)
        Me.txtcourtplace.Size = CType(resources.GetObject("txtcourtplace.Size"), System.Drawing.Size)
        Me.txtcourtplace.TabIndex = CType(resources.GetObject("txtcourtplace.TabIndex"), System.Int32)
        Me.txtcourtplace.TextAlign = CType(resources.GetObject("txtcourtplace.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        '
        'txtcourt
        '
        Me.txtcourt.AutoFormat = CType(resources.GetObject("txtcourt.AutoFormat"), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtcourt.BackColor = System.Drawing.Color.White
        Me.txtcourt.Backcolor1 = System.Drawing.Color.White
        Me.txtcourt.ConnectToListView = CType(resources.GetObject("txtcourt.ConnectToListView"), Boolean)
        Me.txtcourt.CustomInputTypeString = Nothing
        Me.txtcourt.EnterColor = System.Drawing.Color.White
        Me.txtcourt.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtcourt.EnterForeColor = System.Drawing.Color.Black
        Me.txtcourt.Font = CType(resources.GetObject("txtcourt.Font"), System.Drawing.Font)
        Me.txtcourt.ForeColor = System.Drawing.Color.Black
        Me.txtcourt.HelpString = ""
        Me.txtcourt.InputType = CType(resources.GetObject("txtcourt.InputType"), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtcourt.IsValidated = CType(resources.GetObject("txtcourt.IsValidated"), Boolean)
        Me.txtcourt.LeaveColor = System.Drawing.Color.White
        Me.txtcourt.LeaveFocusColor = System.Drawing.Color.White
        Me.txtcourt.LeaveForeColor = System.Drawing.Color.Black
        Me.txtcourt.ListView = Nothing
        Me.txtcourt.Location = CType(resources.GetObject("txtcourt.Location"), System.Drawing.Point)
        Me.txtcourt.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtcourt.MandatoryField = CType(resources.GetObject("txtcourt.MandatoryField"), Boolean)
        Me.txtcourt.Max = CType(resources.GetObject("txtcourt.Max"), Decimal)
        Me.txtcourt.Min = CType(resources.GetObject("txtcourt.Min"), Decimal)
        Me.txtcourt.Name = "txtcourt"
        Me.txtcourt.OnEnterBackMoveFocus = CType(resources.GetObject("txtcourt.OnEnterBackMoveFocus"), Boolean)
        Me.txtcourt.OnLeftRightMoveFocus = CType(resources.GetObject("txtcourt.OnLeftRightMoveFocus"), Boolean)
        Me.txtcourt.Precision = CType(resources.GetObject("txtcourt.Precision"), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtcourt.RegularExpression = Nothing
        Me.txtcourt.RegularExpressionErrorMessage = Nothing
        Me.txtcourt.SearchColumnIndex = CType(resources.GetObject("txtcourt.SearchColumnIndex"), Integer)
        Me.txtcourt.ShowHelp = CType(resources.GetObject("txtcourt.ShowHelp"), Boolean)
        Me.txtcourt.ShowMessage = CType(resources.GetObject("txtcourt.ShowMessage"), Boolean)
        Me.txtcourt.Size = CType(resources.GetObject("txtcourt.Size"), System.Drawing.Size)
        Me.txtcourt.TabIndex = CType(resources.GetObject("txtcourt.TabIndex"), System.Int32)
        Me.txtcourt.TextAlign = CType(resources.GetObject("txtcourt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        '
        'txtfshownames
        '
        Me.txtfshownames.AutoFormat = CType(resources.GetObject("txtfshownames.AutoFormat"), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtfshownames.BackColor = System.Drawing.Color.White
        Me.txtfshownames.Backcolor1 = System.Drawing.Color.White
        Me.txtfshownames.ConnectToListView = CType(resources.GetObject("txtfshownames.ConnectToListView"), Boolean)
        Me.txtfshownames.CustomInputTypeString = Nothing
        Me.txtfshownames.EnterColor = System.Drawing.Color.White
        Me.txtfshownames.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtfshownames.EnterForeColor = System.Drawing.Color.Black
        Me.txtfshownames.Font = CType(resources.GetObject("txtfshownames.Font"), System.Drawing.Font)
        Me.txtfshownames.ForeColor = System.Drawing.Color.Black
        Me.txtfshownames.HelpString = ""
        Me.txtfshownames.InputType = CType(resources.GetObject("txtfshownames.InputType"), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtfshownames.IsValidated = CType(resources.GetObject("txtfshownames.IsValidated"), Boolean)
        Me.txtfshownames.LeaveColor = System.Drawing.Color.White
        Me.txtfshownames.LeaveFocusColor = System.Drawing.Color.White
        Me.txtfshownames.LeaveForeColor = System.Drawing.Color.Black
        Me.txtfshownames.ListView = Nothing
        Me.txtfshownames.Location = CType(resources.GetObject("txtfshownames.Location"), System.Drawing.Point)
        Me.txtfshownames.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtfshownames.MandatoryField = CType(resources.GetObject("txtfshownames.MandatoryField"), Boolean)
        Me.txtfshownames.Max = CType(resources.GetObject("txtfshownames.Max"), Decimal)
        Me.txtfshownames.Min = CType(resources.GetObject("txtfshownames.Min"), Decimal)
        Me.txtfshownames.Name = "txtfshownames"
        Me.txtfshownames.OnEnterBackMoveFocus = CType(resources.GetObject("txtfshownames.OnEnterBackMoveFocus"), Boolean)
        Me.txtfshownames.OnLeftRightMoveFocus = CType(resources.GetObject("txtfshownames.OnLeftRightMoveFocus"), Boolean)
        Me.txtfshownames.Precision = CType(resources.GetObject("txtfshownames.Precision"), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtfshownames.RegularExpression = Nothing
        Me.txtfshownames.RegularExpressionErrorMessage = Nothing
        Me.txtfshownames.SearchColumnIndex = CType(resources.GetObject("txtfshownames.SearchColumnIndex"), Integer)
        Me.txtfshownames.ShowHelp = CType(resources.GetObject("txtfshownames.ShowHelp"), Boolean)
        Me.txtfshownames.ShowMessage = CType(resources.GetObject("txtfshownames.ShowMessage"), Boolean)
        Me.txtfshownames.Size = CType(resources.GetObject("txtfshownames.Size"), System.Drawing.Size)
        Me.txtfshownames.TabIndex = CType(resources.GetObject("txtfshownames.TabIndex"), System.Int32)
        Me.txtfshownames.TextAlign = CType(resources.GetObject("txtfshownames.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        '
        'txtfmangernames
        '
        Me.txtfmangernames.AutoFormat = CType(resources.GetObject("txtfmangernames.AutoFormat"), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtfmangernames.BackColor = System.Drawing.Color.White
        Me.txtfmangernames.Backcolor1 = System.Drawing.Color.White
        Me.txtfmangernames.ConnectToListView = CType(resources.GetObject("txtfmangernames.ConnectToListView"), Boolean)
        Me.txtfmangernames.CustomInputTypeString = Nothing
        Me.txtfmangernames.EnterColor = System.Drawing.Color.White
        Me.txtfmangernames.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtfmangernames.EnterForeColor = System.Drawing.Color.Black
        Me.txtfmangernames.Font = CType(resources.GetObject("txtfmangernames.Font"), System.Drawing.Font)
        Me.txtfmangernames.ForeColor = System.Drawing.Color.Black
        Me.txtfmangernames.HelpString = ""
        Me.txtfmangernames.InputType = CType(resources.GetObject("txtfmangernames.InputType"), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtfmangernames.IsValidated = CType(resources.GetObject("txtfmangernames.IsValidated"), Boolean)
        Me.txtfmangernames.LeaveColor = System.Drawing.Color.White
        Me.txtfmangernames.LeaveFocusColor = System.Drawing.Color.White
        Me.txtfmangernames.LeaveForeColor = System.Drawing.Color.Black
        Me.txtfmangernames.ListView = Nothing
        Me.txtfmangernames.Location = CType(resources.GetObject("txtfmangernames.Location"), System.Drawing.Point)
        Me.txtfmangernames.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtfmangernames.MandatoryField = CType(resources.GetObject("txtfmangernames.MandatoryField"), Boolean)
        Me.txtfmangernames.Max = CType(resources.GetObject("txtfmangernames.Max"), Decimal)
        Me.txtfmangernames.Min = CType(resources.GetObject("txtfmangernames.Min"), Decimal)
        Me.txtfmangernames.Name = "txtfmangernames"
        Me.txtfmangernames.OnEnterBackMoveFocus = CType(resources.GetObject("txtfmangernames.OnEnterBackMoveFocus"), Boolean)
        Me.txtfmangernames.OnLeftRightMoveFocus = CType(resources.GetObject("txtfmangernames.OnLeftRightMoveFocus"), Boolean)
        Me.txtfmangernames.Precision = CType(resources.GetObject("txtfmangernames.Precision"), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtfmangernames.RegularExpression = Nothing
        Me.txtfmangernames.RegularExpressionErrorMessage = Nothing
        Me.txtfmangernames.SearchColumnIndex = CType(resources.GetObject("txtfmangernames.SearchColumnIndex"), Integer)
        Me.txtfmangernames.ShowHelp = CType(resources.GetObject("txtfmangernames.ShowHelp"), Boolean)
        Me.txtfmangernames.ShowMessage = CType(resources.GetObject("txtfmangernames.ShowMessage"), Boolean)
        Me.txtfmangernames.Size = CType(resources.GetObject("txtfmangernames.Size"), System.Drawing.Size)
        Me.txtfmangernames.TabIndex = CType(resources.GetObject("txtfmangernames.TabIndex"), System.Int32)
        Me.txtfmangernames.TextAlign = CType(resources.GetObject("txtfmangernames.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        '
        'txtfadd
        '
        Me.txtfadd.AutoFormat = CType(resources.GetObject("txtfadd.AutoFormat"), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtfadd.BackColor = System.Drawing.Color.White
        Me.txtfadd.Backcolor1 = System.Drawing.Color.White
        Me.txtfadd.ConnectToListView = CType(resources.GetObject("txtfadd.ConnectToListView"), Boolean)
        Me.txtfadd.CustomInputTypeString = Nothing
        Me.txtfadd.EnterColor = System.Drawing.Color.White
        Me.txtfadd.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtfadd.EnterForeColor = System.Drawing.Color.Black
        Me.txtfadd.Font = CType(resources.GetObject("txtfadd.Font"), System.Drawing.Font)
        Me.txtfadd.ForeColor = System.Drawing.Color.Black
        Me.txtfadd.HelpString = ""
        Me.txtfadd.InputType = CType(resources.GetObject("txtfadd.InputType"), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtfadd.IsValidated = CType(resources.GetObject("txtfadd.IsValidated"), Boolean)
        Me.txtfadd.LeaveColor = System.Drawing.Color.White
        Me.txtfadd.LeaveFocusColor = System.Drawing.Color.White
        Me.txtfadd.LeaveForeColor = System.Drawing.Color.Black
        Me.txtfadd.ListView = Nothing
        Me.txtfadd.Location = CType(resources.GetObject("txtfadd.Location"), System.Drawing.Point)
        Me.txtfadd.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtfadd.MandatoryField = CType(resources.GetObject("txtfadd.MandatoryField"), Boolean)
        Me.txtfadd.Max = CType(resources.GetObject("txtfadd.Max"), Decimal)
        Me.txtfadd.Min = CType(resources.GetObject("txtfadd.Min"), Decimal)
        Me.txtfadd.Name = "txtfadd"
        Me.txtfadd.OnEnterBackMoveFocus = CType(resources.GetObject("txtfadd.OnEnterBackMoveFocus"), Boolean)
        Me.txtfadd.OnLeftRightMoveFocus = CType(resources.GetObject("txtfadd.OnLeftRightMoveFocus"), Boolean)
        Me.txtfadd.Precision = CType(resources.GetObject("txtfadd.Precision"), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtfadd.RegularExpression = Nothing
        Me.txtfadd.RegularExpressionErrorMessage = Nothing
        Me.txtfadd.SearchColumnIndex = CType(resources.GetObject("txtfadd.SearchColumnIndex"), Integer)
        Me.txtfadd.ShowHelp = CType(resources.GetObject("txtfadd.ShowHelp"), Boolean)
        Me.txtfadd.ShowMessage = CType(resources.GetObject("txtfadd.ShowMessage"), Boolean)
        Me.txtfadd.Size = CType(resources.GetObject("txtfadd.Size"), System.Drawing.Size)
        Me.txtfadd.TabIndex = CType(resources.GetObject("txtfadd.TabIndex"), System.Int32)
        Me.txtfadd.TextAlign = CType(resources.GetObject("txtfadd.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        '
        'txtfaccname
        '
        Me.txtfaccname.AutoFormat = CType(resources.GetObject("txtfaccname.AutoFormat"), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtfaccname.BackColor = System.Drawing.Color.White
        Me.txtfaccname.Backcolor1 = System.Drawing.Color.White
        Me.txtfaccname.ConnectToListView = CType(resources.GetObject("txtfaccname.ConnectToListView"), Boolean)
        Me.txtfaccname.CustomInputTypeString = Nothing
        Me.txtfaccname.EnterColor = System.Drawing.Color.White
        Me.txtfaccname.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtfaccname.EnterForeColor = System.Drawing.Color.Black
        Me.txtfaccname.Font = CType(resources.GetObject("txtfaccname.Font"), System.Drawing.Font)
        Me.txtfaccname.ForeColor = System.Drawing.Color.Black
        Me.txtfaccname.HelpString = ""
        Me.txtfaccname.InputType = CType(resources.GetObject("txtfaccname.InputType"), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtfaccname.IsValidated = CType(resources.GetObject("txtfaccname.IsValidated"), Boolean)
        Me.txtfaccname.LeaveColor = System.Drawing.Color.White
        Me.txtfaccname.LeaveFocusColor = System.Drawing.Color.White
        Me.txtfaccname.LeaveForeColor = System.Drawing.Color.Black
        Me.txtfaccname.ListView = Nothing
        Me.txtfaccname.Location = CType(resources.GetObject("txtfaccname.Location"), System.Drawing.Point)
        Me.txtfaccname.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtfaccname.MandatoryField = CType(resources.GetObject("txtfaccname.MandatoryField"), Boolean)
        Me.txtfaccname.Max = CType(resources.GetObject("txtfaccname.Max"), Decimal)
        Me.txtfaccname.Min = CType(resources.GetObject("txtfaccname.Min"), Decimal)
        Me.txtfaccname.Name = "txtfaccname"
        Me.txtfaccname.OnEnterBackMoveFocus = CType(resources.GetObject("txtfaccname.OnEnterBackMoveFocus"), Boolean)
        Me.txtfaccname.OnLeftRightMoveFocus = CType(resources.GetObject("txtfaccname.OnLeftRightMoveFocus"), Boolean)
        Me.txtfaccname.Precision = CType(resources.GetObject("txtfaccname.Precision"), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtfaccname.RegularExpression = Nothing
        Me.txtfaccname.RegularExpressionErrorMessage = Nothing
        Me.txtfaccname.SearchColumnIndex = CType(resources.GetObject("txtfaccname.SearchColumnIndex"), Integer)
        Me.txtfaccname.ShowHelp = CType(resources.GetObject("txtfaccname.ShowHelp"), Boolean)
        Me.txtfaccname.ShowMessage = CType(resources.GetObject("txtfaccname.ShowMessage"), Boolean)
        Me.txtfaccname.Size = CType(resources.GetObject("txtfaccname.Size"), System.Drawing.Size)
        Me.txtfaccname.TabIndex = CType(resources.GetObject("txtfaccname.TabIndex"), System.Int32)
        Me.txtfaccname.TextAlign = CType(resources.GetObject("txtfaccname.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        '
        'txtaccinfo
        '
        Me.txtaccinfo.AutoFormat = CType(resources.GetObject("txtaccinfo.AutoFormat"), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtaccinfo.BackColor = System.Drawing.Color.White
        Me.txtaccinfo.Backcolor1 = System.Drawing.Color.White
        Me.txtaccinfo.ConnectToListView = CType(resources.GetObject("txtaccinfo.ConnectToListView"), Boolean)
        Me.txtaccinfo.CustomInputTypeString = Nothing
        Me.txtaccinfo.EnterColor = System.Drawing.Color.White
        Me.txtaccinfo.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtaccinfo.EnterForeColor = System.Drawing.Color.Black
        Me.txtaccinfo.Font = CType(resources.GetObject("txtaccinfo.Font"), System.Drawing.Font)
        Me.txtaccinfo.ForeColor = System.Drawing.Color.Black
        Me.txtaccinfo.HelpString = ""
        Me.txtaccinfo.InputType = CType(resources.GetObject("txtaccinfo.InputType"), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtaccinfo.IsValidated = CType(resources.GetObject("txtaccinfo.IsValidated"), Boolean)
        Me.txtaccinfo.LeaveColor = System.Drawing.Color.White
        Me.txtaccinfo.LeaveFocusColor = System.Drawing.Color.White
        Me.txtaccinfo.LeaveForeColor = System.Drawing.Color.Black
        Me.txtaccinfo.ListView = Nothing
        Me.txtaccinfo.Location = CType(resources.GetObject("txtaccinfo.Location"), System.Drawing.Point)
        Me.txtaccinfo.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtaccinfo.MandatoryField = CType(resources.GetObject("txtaccinfo.MandatoryField"), Boolean)
        Me.txtaccinfo.Max = CType(resources.GetObject("txtaccinfo.Max"), Decimal)
        Me.txtaccinfo.Min = CType(resources.GetObject("txtaccinfo.Min"), Decimal)
        Me.txtaccinfo.Name = "txtaccinfo"
        Me.txtaccinfo.OnEnterBackMoveFocus = CType(resources.GetObject("txtaccinfo.OnEnterBackMoveFocus"), Boolean)
        Me.txtaccinfo.OnLeftRightMoveFocus = CType(resources.GetObject("txtaccinfo.OnLeftRightMoveFocus"), Boolean)
        Me.txtaccinfo.Precision = CType(resources.GetObject("txtaccinfo.Precision"), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtaccinfo.RegularExpression = Nothing
        Me.txtaccinfo.RegularExpressionErrorMessage = Nothing
        Me.txtaccinfo.SearchColumnIndex = CType(resources.GetObject("txtaccinfo.SearchColumnIndex"), Integer)
        Me.txtaccinfo.ShowHelp = CType(resources.GetObject("txtaccinfo.ShowHelp"), Boolean)
        Me.txtaccinfo.ShowMessage = CType(resources.GetObject("txtaccinfo.ShowMessage"), Boolean)
        Me.txtaccinfo.Size = CType(resources.GetObject("txtaccinfo.Size"), System.Drawing.Size)
        Me.txtaccinfo.TabIndex = CType(resources.GetObject("txtaccinfo.TabIndex"), System.Int32)
        Me.txtaccinfo.TextAlign = CType(resources.GetObject("txtaccinfo.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        '
        'txtdeclaredby
        '
        Me.txtdeclaredby.AutoFormat = CType(resources.GetObject("txtdeclaredby.AutoFormat"), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtdeclaredby.BackColor = System.Drawing.Color.White
        Me.txtdeclaredby.Backcolor1 = System.Drawing.Color.White
        Me.txtdeclaredby.ConnectToListView = CType(resources.GetObject("txtdeclaredby.ConnectToListView"), Boolean)
        Me.txtdeclaredby.CustomInputTypeString = Nothing
        Me.txtdeclaredby.EnterColor = System.Drawing.Color.White
        Me.txtdeclaredby.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtdeclaredby.EnterForeColor = System.Drawing.Color.Black
        Me.txtdeclaredby.Font = CType(resources.GetObject("txtdeclaredby.Font"), System.Drawing.Font)
        Me.txtdeclaredby.ForeColor = System.Drawing.Color.Black
        Me.txtdeclaredby.HelpString = ""
        Me.txtdeclaredby.InputType = CType(resources.GetObject("txtdeclaredby.InputType"), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtdeclaredby.IsValidated = CType(resources.GetObject("txtdeclaredby.IsValidated"), Boolean)
        Me.txtdeclaredby.LeaveColor = System.Drawing.Color.White
        Me.txtdeclaredby.LeaveFocusColor = System.Drawing.Color.White
        Me.txtdeclaredby.LeaveForeColor = System.Drawing.Color.Black
        Me.txtdeclaredby.ListView = Nothing
        Me.txtdeclaredby.Location = CType(resources.GetObject("txtdeclaredby.Location"), System.Drawing.Point)
        Me.txtdeclaredby.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtdeclaredby.MandatoryField = CType(resources.GetObject("txtdeclaredby.MandatoryField"), Boolean)
        Me.txtdeclaredby.Max = CType(resources.GetObject("txtdeclaredby.Max"), Decimal)
        Me.txtdeclaredby.Min = CType(resources.GetObject("txtdeclaredby.Min"), Decimal)
        Me.txtdeclaredby.Name = "txtdeclaredby"
        Me.txtdeclaredby.OnEnterBackMoveFocus = CType(resources.GetObject("txtdeclaredby.OnEnterBackMoveFocus"), Boolean)
        Me.txtdeclaredby.OnLeftRightMoveFocus = CType(resources.GetObject("txtdeclaredby.OnLeftRightMoveFocus"), Boolean)
        Me.txtdeclaredby.Precision = CType(resources.GetObject("txtdeclaredby.Precision"), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtdeclaredby.RegularExpression = Nothing
        Me.txtdeclaredby.RegularExpressionErrorMessage = Nothing
        Me.txtdeclaredby.SearchColumnIndex = CType(resources.GetObject("txtdeclaredby.SearchColumnIndex"), Integer)
        Me.txtdeclaredby.ShowHelp = CType(resources.GetObject("txtdeclaredby.ShowHelp"), Boolean)
        Me.txtdeclaredby.ShowMessage = CType(resources.GetObject("txtdeclaredby.ShowMessage"), Boolean)
        Me.txtdeclaredby.Size = CType(resources.GetObject("txtdeclaredby.Size"), System.Drawing.Size)
        Me.txtdeclaredby.TabIndex = CType(resources.GetObject("txtdeclaredby.TabIndex"), System.Int32)
        Me.txtdeclaredby.TextAlign = CType(resources.GetObject("txtdeclaredby.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        '
        'txtconfirmedby
        '
        Me.txtconfirmedby.AutoFormat = CType(resources.GetObject("txtconfirmedby.AutoFormat"), WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txtconfirmedby.BackColor = System.Drawing.Color.White
        Me.txtconfirmedby.Backcolor1 = System.Drawing.Color.White
        Me.txtconfirmedby.ConnectToListView = CType(resources.GetObject("txtconfirmedby.ConnectToListView"), Boolean)
        Me.txtconfirmedby.CustomInputTypeString = Nothing
        Me.txtconfirmedby.EnterColor = System.Drawing.Color.White
        Me.txtconfirmedby.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtconfirmedby.EnterForeColor = System.Drawing.Color.Black
        Me.txtconfirmedby.Font = CType(resources.GetObject("txtconfirmedby.Font"), System.Drawing.Font)
        Me.txtconfirmedby.ForeColor = System.Drawing.Color.Black
        Me.txtconfirmedby.HelpString = ""
        Me.txtconfirmedby.InputType = CType(resources.GetObject("txtconfirmedby.InputType"), WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txtconfirmedby.IsValidated = CType(resources.GetObject("txtconfirmedby.IsValidated"), Boolean)
        Me.txtconfirmedby.LeaveColor = System.Drawing.Color.White
        Me.txtconfirmedby.LeaveFocusColor = System.Drawing.Color.White
        Me.txtconfirmedby.LeaveForeColor = System.Drawing.Color.Black
        Me.txtconfirmedby.ListView = Nothing
        Me.txtconfirmedby.Location = CType(resources.GetObject("txtconfirmedby.Location"), System.Drawing.Point)
        Me.txtconfirmedby.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtconfirmedby.MandatoryField = CType(resources.GetObject("txtconfirmedby.MandatoryField"), Boolean)
        Me.txtconfirmedby.Max = CType(resources.GetObject("txtconfirmedby.Max"), Decimal)
        Me.txtconfirmedby.Min = CType(resources.GetObject("txtconfirmedby.Min"), Decimal)
        Me.txtconfirmedby.Name = "txtconfirmedby"
        Me.txtconfirmedby.OnEnterBackMoveFocus = CType(resources.GetObject("txtconfirmedby.OnEnterBackMoveFocus"), Boolean)
        Me.txtconfirmedby.OnLeftRightMoveFocus = CType(resources.GetObject("txtconfirmedby.OnLeftRightMoveFocus"), Boolean)
        Me.txtconfirmedby.Precision = CType(resources.GetObject("txtconfirmedby.Precision"), WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txtconfirmedby.RegularExpression = Nothing
        Me.txtconfirmedby.RegularExpressionErrorMessage = Nothing
        Me.txtconfirmedby.SearchColumnIndex = CType(resources.GetObject("txtconfirmedby.SearchColumnIndex"), Integer)
        Me.txtconfirmedby.ShowHelp = CType(resources.GetObject("txtconfirmedby.ShowHelp"), Boolean)
        Me.txtconfirmedby.ShowMessage = CType(resources.GetObject("txtconfirmedby.ShowMessage"), Boolean)
        Me.txtconfirmedby.Size = CType(resources.GetObject("txtconfirmedby.Size"), System.Drawing.Size)
        Me.txtconfirmedby.TabIndex = CType(resources.GetObject("txtconfirmedby.TabIndex"), System.Int32)
        Me.txtconfirmedby.TextAlign = CType(resources.GetObject("txtconfirmedby.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        '
        'Label14
        '
        Me.Label14.AutoSize = CType(resources.GetObject("Label14.AutoSize"), Boolean)
        Me.Label14.Font = CType(resources.GetObject("Label14.Font"), System.Drawing.Font)
        Me.Label14.Location = CType(resources.GetObject("Label14.Location"), System.Drawing.Point)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = CType(resources.GetObject("Label14.Size"), System.Drawing.Size)
        Me.Label14.TabIndex = CType(resources.GetObject("Label14.TabIndex"), System.Int32)
        Me.Label14.Text = resources.GetString("Label14.Text")
        '
        'Label16
        '
        Me.Label16.Font = CType(resources.GetObject("Label16.Font"), System.Drawing.Font)
        Me.Label16.Location = CType(resources.GetObject("Label16.Location"), System.Drawing.Point)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = CType(resources.GetObject("Label16.Size"), System.Drawing.Size)
        Me.Label16.TabIndex = CType(resources.GetObject("Label16.TabIndex"), System.Int32)
        Me.Label16.Text = resources.GetString("Label16.Text")
        '
        'Label18
        '
        Me.Label18.Font = CType(resources.GetObject("Label18.Font"), System.Drawing.Font)
        Me.Label18.Location = CType(resources.GetObject("Label18.Location"), System.Drawing.Point)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = CType(resources.GetObject("Label18.Size"), System.Drawing.Size)
        Me.Label18.TabIndex = CType(resources.GetObject("Label18.TabIndex"), System.Int32)
        Me.Label18.Text = resources.GetString("Label18.Text")
        '
        'Label19
        '
        Me.Label19.Font = CType(resources.GetObject("Label19.Font"), System.Drawing.Font)
        Me.Label19.Location = CType(resources.GetObject("Label19.Location"), System.Drawing.Point)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = CType(resources.GetObject("Label19.Size"), System.Drawing.Size)
        Me.Label19.TabIndex = CType(resources.GetObject("Label19.TabIndex"), System.Int32)
        Me.Label19.Text = resources.GetString("Label19.Text")
        '
        'Label20
        '
        Me.Label20.Font = CType(resources.GetObject("Label20.Font"), System.Drawing.Font)
        Me.Label20.Location = CType(resources.GetObject("Label20.Location"), System.Drawing.Point)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = CType(resources.GetObject("Label20.Size"), System.Drawing.Size)
        Me.Label20.TabIndex = CType(resources.GetObject("Label20.TabIndex"), System.Int32)
        Me.Label20.Text = resources.GetString("Label20.Text")
        '
        'Label21
        '
        Me.Label21.Font = CType(resources.GetObject("Label21.Font"), System.Drawing.Font)
        Me.Label21.Location = CType(resources.GetObject("Label21.Location"), System.Drawing.Point)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = CType(resources.GetObject("Label21.Size"), System.Drawing.Size)
        Me.Label21.TabIndex = CType(resources.GetObject("Label21.TabIndex"), System.Int32)
        Me.Label21.Text = resources.GetString("Label21.Text")
        '
        'Label22
        '
        Me.Label22.AutoSize = CType(resources.GetObject("Label22.AutoSize"), Boolean)
        Me.Label22.Font = CType(resources.GetObject("Label22.Font"), System.Drawing.Font)
        Me.Label22.Location = CType(resources.GetObject("Label22.Location"), System.Drawing.Point)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = CType(resources.GetObject("Label22.Size"), System.Drawing.Size)
        Me.Label22.TabIndex = CType(resources.GetObject("Label22.TabIndex"), System.Int32)
        Me.Label22.Text = resources.GetString("Label22.Text")
        '
        'Label23
        '
        Me.Label23.AutoSize = CType(resources.GetObject("Label23.AutoSize"), Boolean)
        Me.Label23.Font = CType(resources.GetObject("Label23.Font"), System.Drawing.Font)
        Me.Label23.Location = CType(resources.GetObject("Label23.Location"), System.Drawing.Point)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = CType(resources.GetObject("Label23.Size"), System.Drawing.Size)
        Me.Label23.TabIndex = CType(resources.GetObject("Label23.TabIndex"), System.Int32)
        Me.Label23.Text = resources.GetString("Label23.Text")
        '
        'Label24
        '
        Me.Label24.AutoSize = CType(resources.GetObject("Label24.AutoSize"), Boolean)
        Me.Label24.Font = CType(resources.GetObject("Label24.Font"), System.Drawing.Font)
        Me.Label24.Location = CType(resources.GetObject("Label24.Location"), System.Drawing.Point)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = CType(resources.GetObject("Label24.Size"), System.Drawing.Size)
        Me.Label24.TabIndex = CType(resources.GetObject("Label24.TabIndex"), System.Int32)
        Me.Label24.Text = resources.GetString("Label24.Text")
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = CType(resources.GetObject("GradientPanel1.BorderStyle"), System.Windows.Forms.BorderStyle)
        Me.GradientPanel1.Controls.Add(Me.Label5)
        Me.GradientPanel1.Controls.Add(Me.Label37)
        Me.GradientPanel1.Controls.Add(Me.Label1)
        Me.GradientPanel1.Controls.Add(Me.cmdnew)
        Me.GradientPanel1.Controls.Add(Me.GroupBox1)
        Me.GradientPanel1.Controls.Add(Me.GroupBox2)
        Me.GradientPanel1.Controls.Add(Me.GroupBox3)
        Me.GradientPanel1.Controls.Add(Me.lblphone)
        Me.GradientPanel1.Controls.Add(Me.cmdRemove)
        Me.GradientPanel1.Controls.Add(Me.cmdsave)
        Me.GradientPanel1.CornerType = CType(resources.GetObject("GradientPanel1.CornerType"), UIComponents.CornerType)
        Me.GradientPanel1.Dock = CType(resources.GetObject("GradientPanel1.Dock"), System.Windows.Forms.DockStyle)
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = CType(resources.GetObject("GradientPanel1.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.GradientPanel1.Location = CType(resources.GetObject("GradientPanel1.Location"), System.Drawing.Point)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = CType(resources.GetObject("GradientPanel1.Size"), System.Drawing.Size)
        Me.GradientPanel1.TabIndex = CType(resources.GetObject("GradientPanel1.TabIndex"), System.Int32)
        '
        'Label5
        '
        Me.Label5.AutoSize = CType(resources.GetObject("Label5.AutoSize"), Boolean)
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.Point)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = CType(resources.GetObject("Label5.Size"), System.Drawing.Size)
        Me.Label5.TabIndex = CType(resources.GetObject("Label5.TabIndex"), System.Int32)
        Me.Label5.Text = resources.GetString("Label5.Text")
        '
        'Label37
        '
        Me.Label37.AutoSize = CType(resources.GetObject("Label37.AutoSize"), Boolean)
        Me.Label37.Font = CType(resources.GetObject("Label37.Font"), System.Drawing.Font)
        Me.Label37.ForeColor = System.Drawing.Color.Maroon
        Me.Label37.Location = CType(resources.GetObject("Label37.Location"), System.Drawing.Point)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = CType(resources.GetObject("Label37.Size"), System.Drawing.Size)
        Me.Label37.TabIndex = CType(resources.GetObject("Label37.TabIndex"), System.Int32)
        Me.Label37.Tag = ""
        Me.Label37.Text = resources.GetString("Label37.Text")
        '
        'Label1
        '
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), System.Int32)
        Me.Label1.Tag = ""
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'cmdnew
        '
        Me.cmdnew.BackColor = System.Drawing.Color.Transparent
        Me.cmdnew.Font = CType(resources.GetObject("cmdnew.Font"), System.Drawing.Font)
        Me.cmdnew.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.cmdnew.ImageAlign = CType(If(resources.GetObject("cmdnew.ImageAlign"), System.Drawing.ContentAlignment.MiddleCenter), System.Drawing.ContentAlignment)
        Me.cmdnew.Location = CType(resources.GetObject("cmdnew.Location"), System.Drawing.Point)
        Me.cmdnew.Name = "cmdnew"
        Me.cmdnew.Size = CType(resources.GetObject("cmdnew.Size"), System.Drawing.Size)
        Me.cmdnew.TabIndex = CType(resources.GetObject("cmdnew.TabIndex"), System.Int32)
        Me.cmdnew.Text = resources.GetString("cmdnew.Text")
        Me.cmdnew.UseVisualStyleBackColor = CType(resources.GetObject("cmdnew.UseVisualStyleBackColor"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lvw_main)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), System.Int32)
        Me.GroupBox1.TabStop = CType(resources.GetObject("GroupBox1.TabStop"), Boolean)
        '
        'lvw_main
        '
        Me.lvw_main.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.TFBCode, Me.CloseName, Me.UnauditeClose, Me.AuditeClose, Me.W23CXBRL})
        Me.lvw_main.FullRowSelect = CType(resources.GetObject("lvw_main.FullRowSelect"), Boolean)
        Me.lvw_main.Location = CType(resources.GetObject("lvw_main.Location"), System.Drawing.Point)
        Me.lvw_main.Name = "lvw_main"
        Me.lvw_main.Size = CType(resources.GetObject("lvw_main.Size"), System.Drawing.Size)
        Me.lvw_main.TabIndex = CType(resources.GetObject("lvw_main.TabIndex"), System.Int32)
        Me.lvw_main.UseCompatibleStateImageBehavior = CType(resources.GetObject("lvw_main.UseCompatibleStateImageBehavior"), Boolean)
        Me.lvw_main.View = CType(resources.GetObject("lvw_main.View"), System.Windows.Forms.View)
        '
        'TFBCode
        '
        Me.TFBCode.Text = resources.GetString("TFBCode.Text")
        Me.TFBCode.Width = CType(resources.GetObject("TFBCode.Width"), Integer)
        '
        'CloseName
        '
        Me.CloseName.Text = resources.GetString("CloseName.Text")
        Me.CloseName.Width = CType(resources.GetObject("CloseName.Width"), Integer)
        '
        'UnauditeClose
        '
        Me.UnauditeClose.Text = resources.GetString("UnauditeClose.Text")
        Me.UnauditeClose.TextAlign = CType(resources.GetObject("UnauditeClose.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.UnauditeClose.Width = CType(resources.GetObject("UnauditeClose.Width"), Integer)
        '
        'AuditeClose
        '
        Me.AuditeClose.Text = resources.GetString("AuditeClose.Text")
        Me.AuditeClose.TextAlign = CType(resources.GetObject("AuditeClose.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.AuditeClose.Width = CType(resources.GetObject("AuditeClose.Width"), Integer)
        '
        'W23CXBRL
        '
        Me.W23CXBRL.Text = resources.GetString("W23CXBRL.Text")
        Me.W23CXBRL.Width = CType(resources.GetObject("W23CXBRL.Width"), Integer)
        '
        'cmdRemove
        '
        Me.cmdRemove.BackColor = System.Drawing.Color.Transparent
        Me.cmdRemove.Font = CType(resources.GetObject("cmdRemove.Font"), System.Drawing.Font)
        Me.cmdRemove.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.cmdRemove.ImageAlign = CType(If(resources.GetObject("cmdRemove.ImageAlign"), System.Drawing.ContentAlignment.MiddleCenter), System.Drawing.ContentAlignment)
        Me.cmdRemove.Location = CType(resources.GetObject("cmdRemove.Location"), System.Drawing.Point)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = CType(resources.GetObject("cmdRemove.Size"), System.Drawing.Size)
        Me.cmdRemove.TabIndex = CType(resources.GetObject("cmdRemove.TabIndex"), System.Int32)
        Me.cmdRemove.Text = resources.GetString("cmdRemove.Text")
        Me.cmdRemove.UseVisualStyleBackColor = CType(resources.GetObject("cmdRemove.UseVisualStyleBackColor"), Boolean)
        '
        'cmdsave
        '
        Me.cmdsave.BackColor = System.Drawing.Color.Transparent
        Me.cmdsave.Font = CType(resources.GetObject("cmdsave.Font"), System.Drawing.Font)
        Me.cmdsave.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.cmdsave.ImageAlign = CType(If(resources.GetObject("cmdsave.ImageAlign"), System.Drawing.ContentAlignment.MiddleCenter), System.Drawing.ContentAlignment)
        Me.cmdsave.Location = CType(resources.GetObject("cmdsave.Location"), System.Drawing.Point)
        Me.cmdsave.Name = "cmdsave"
        Me.cmdsave.Size = CType(resources.GetObject("cmdsave.Size"), System.Drawing.Size)
        Me.cmdsave.TabIndex = CType(resources.GetObject("cmdsave.TabIndex"), System.Int32)
        Me.cmdsave.Text = resources.GetString("cmdsave.Text")
        Me.cmdsave.UseVisualStyleBackColor = CType(resources.GetObject("cmdsave.UseVisualStyleBackColor"), Boolean)
        '
        'cmbauthor
        '
        Me.cmbauthor.BackColor = System.Drawing.Color.White
        _CBalloonToolTip2.BackColor = CType(resources.GetObject("_CBalloonToolTip2.BackColor"), Long)
        _CBalloonToolTip2.Centered = CType(resources.GetObject("_CBalloonToolTip2.Centered"), Boolean)
        _CBalloonToolTip2.DelayTime = CType(resources.GetObject("_CBalloonToolTip2.DelayTime"), Integer)
        _CBalloonToolTip2.ForeColor = CType(resources.GetObject("_CBalloonToolTip2.ForeColor"), Long)
        _CBalloonToolTip2.Icon = CType(resources.GetObject("_CBalloonToolTip2.Icon"), WebControl.CBalloonToolTip.ttIconType)
        _CBalloonToolTip2.PopupOnDemand = CType(resources.GetObject("_CBalloonToolTip2.PopupOnDemand"), Boolean)
        _CBalloonToolTip2.Style = CType(resources.GetObject("_CBalloonToolTip2.Style"), WebControl.CBalloonToolTip.ttStyleEnum)
        _CBalloonToolTip2.TipFont = Nothing
        _CBalloonToolTip2.TipText = Nothing
        _CBalloonToolTip2.Title = Nothing
        _CBalloonToolTip2.VisibleTime = CType(resources.GetObject("_CBalloonToolTip2.VisibleTime"), Integer)
        Me.cmbauthor.BaloonToolTip = _CBalloonToolTip2
        Me.cmbauthor.DropDownStyle = CType(resources.GetObject("cmbauthor.DropDownStyle"), System.Windows.Forms.ComboBoxStyle)
        Me.cmbauthor.EnterColor = System.Drawing.Color.Lavender
        Me.cmbauthor.EnterForeColor = System.Drawing.Color.Black
        Me.cmbauthor.ForeColor = System.Drawing.Color.Black
        Me.cmbauthor.FormattingEnabled = CType(resources.GetObject("cmbauthor.FormattingEnabled"), Boolean)
        Me.cmbauthor.LeaveColor = System.Drawing.Color.White
        Me.cmbauthor.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbauthor.Location = CType(resources.GetObject("cmbauthor.Location"), System.Drawing.Point)
        Me.cmbauthor.Name = "cmbauthor"
        Me.cmbauthor.Size = CType(resources.GetObject("cmbauthor.Size"), System.Drawing.Size)
        Me.cmbauthor.TabIndex = CType(resources.GetObject("cmbauthor.TabIndex"), System.Int32)
        '
        'Label73
        '
        Me.Label73.AutoSize = CType(resources.GetObject("Label73.AutoSize"), Boolean)
        Me.Label73.Location = CType(resources.GetObject("Label73.Location"), System.Drawing.Point)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = CType(resources.GetObject("Label73.Size"), System.Drawing.Size)
        Me.Label73.TabIndex = CType(resources.GetObject("Label73.TabIndex"), System.Int32)
        Me.Label73.Text = resources.GetString("Label73.Text")
        '
        'frm_issuedcaptial
        '
        Me.AutoScaleDimensions = CType(resources.GetObject("$this.AutoScaleDimensions"), System.Drawing.SizeF)
        Me.AutoScaleMode = CType(resources.GetObject("$this.AutoScaleMode"), System.Windows.Forms.AutoScaleMode)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.GradientPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = CType(resources.GetObject("$this.KeyPreview"), Boolean)
        Me.Name = "frm_issuedcaptial"
        Me.RightToLeftLayout = CType(resources.GetObject("$this.RightToLeftLayout"), Boolean)
        Me.Text = resources.GetString("$this.Text")
        Me.WindowState = CType(resources.GetObject("$this.WindowState"), System.Windows.Forms.FormWindowState)
        Me.GroupBox3.ResumeLayout(CType(resources.GetObject("GroupBox3.ResumeLayout"), Boolean))
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(CType(resources.GetObject("GroupBox2.ResumeLayout"), Boolean))
        Me.GroupBox2.PerformLayout()
        Me.GradientPanel1.ResumeLayout(CType(resources.GetObject("GradientPanel1.ResumeLayout"), Boolean))
        Me.GradientPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(CType(resources.GetObject("GroupBox1.ResumeLayout"), Boolean))
        Me.ResumeLayout(CType(resources.GetObject("$this.ResumeLayout"), Boolean))
        Me.shareallotfixbt = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.shareallotfixbt)
        Me.shareallotexitbt = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.shareallotexitbt)
        Me.cmdBuy = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdBuy)
        Me.pn_txt_ControlExtract = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pn_txt_ControlExtract)
        Me.pn_txt_ControlExpenditure = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pn_txt_ControlExpenditure)
        Me.pn_txt_TransferesReserve = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pn_txt_TransferesReserve)
        Me.pn_txt_ControlSubscriptions = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pn_txt_ControlSubscriptions)
        Me.pn_txt_Option1SubscriptionsNoOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pn_txt_Option1SubscriptionsNoOfShares)
        Me.pn_txt_ControlPremiumReceived = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pn_txt_ControlPremiumReceived)
        Me.pn_txt_Option1PremiumReceivedNoOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pn_txt_Option1PremiumReceivedNoOfShares)
        Me.pn_txt_Option1PrivatePlacementExpenseNoOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pn_txt_Option1PrivatePlacementExpenseNoOfShares)
        Me.pn_txt_OthersControl = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pn_txt_OthersControl)
        Me.pn_txt_BalanceasatPreviousYear = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pn_txt_BalanceasatPreviousYear)
        Me.cmb_TypeCategoriesColumnheader = New WebControl.WebComboBox()
        Me.Controls.Add(Me.cmb_TypeCategoriesColumnheader)
        Me.puk = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.puk)
        Me.pul = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.pul)
        Me.pum = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pum)
        Me.pun = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.pun)
        Me.puo = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.puo)
        Me.pup = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pup)
        Me.puq = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.puq)
        Me.pur = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pur)
        Me.pus = New WebControl.WebCombo()
        Me.Controls.Add(Me.pus)
        Me.put = New WebControl.WebTextBox()
        Me.Controls.Add(Me.put)
        Me.puu = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.puu)
        Me.puv = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.puv)
        Me.puw = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.puw)
        Me.pux = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pux)
        Me.puy = New WebControl.WebTextBox()
        Me.Controls.Add(Me.puy)
        Me.puz = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.puz)
        Me.pva = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pva)
        Me.pvb = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pvb)
        Me.pvc = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pvc)
        Me.pvd = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pvd)
        Me.pve = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pve)
        Me.pvf = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pvf)
        Me.pvg = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pvg)
        Me.pvh = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pvh)
        Me.pvi = New UIComponents.GradientPanel()
        Me.pvj = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.pvj)
        Me.pvk = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.pvk)
        Me.pvl = New System.Windows.Forms.ColumnHeader()
        Me.pvm = New System.Windows.Forms.ColumnHeader()
        Me.pvn = New System.Windows.Forms.ColumnHeader()
        Me.pvo = New System.Windows.Forms.ColumnHeader()
        Me.pvp = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pvp)
        Me.pvq = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pvq)
        Me.pvr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pvr)
        Me.pvs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pvs)
        Me.pvt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pvt)
        Me.pvu = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pvu)
        Me.pvv = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pvv)
        Me.pvw = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pvw)
        Me.pvx = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.pvx)
        Me.pvy = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pvy)
        Me.pvz = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pvz)
        Me.pwa = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pwa)
        Me.pwb = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pwb)
        Me.pwc = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pwc)
        Me.pwe = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pwe)
        Me.pwf = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pwf)
        Me.pwg = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pwg)
        Me.pwh = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pwh)
        Me.pwi = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pwi)
        Me.pwj = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pwj)
        Me.pwk = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pwk)
        Me.pwl = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pwl)
        Me.pwm = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pwm)
        Me.pwn = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pwn)
        Me.pwo = New System.Windows.Forms.ColumnHeader()
        Me.pwp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pwp)
        Me.pwq = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pwq)
        Me.pwr = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pwr)
        Me.pws = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pws)
        Me.pwt = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pwt)
        Me.pwu = New WebControl.WebCombo()
        Me.Controls.Add(Me.pwu)
        Me.pwv = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.pwv)
        Me.cmbEventsList = New WebControl.WebComboBox()
        Me.Controls.Add(Me.cmbEventsList)
        Me.cmbTransactionType = New WebControl.WebComboBox()
        Me.Controls.Add(Me.cmbTransactionType)
        Me.TextBoxSubscriptiondate = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBoxSubscriptiondate)
        Me.DateTimePickerissuedate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePickerissuedate)
        Me.TextBoxamount = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBoxamount)
        Me.TextBoxtotamount = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBoxtotamount)
        Me.TextBoxtransferamount = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBoxtransferamount)
        Me.TextBoxsubscription_monery = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBoxsubscription_monery)
        Me.TextBoxadmin_fees = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBoxadmin_fees)
        Me.TextBoxlegal_fees = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBoxlegal_fees)
        Me.TextBoxother_pre_op = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBoxother_pre_op)
        Me.TextBoxboardfees = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBoxboardfees)
        Me.TextBoxotherconsultancy = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBoxotherconsultancy)
        Me.TextBoxpre_op_expanse = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBoxpre_op_expanse)
        Me.TextBoxotherbrockangefees = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBoxotherbrockangefees)
        Me.TextBoxotherlegal_fees = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBoxotherlegal_fees)
        Me.TextBoxbrockange = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBoxbrockange)
        Me.TextBoxtotal = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBoxtotal)
        Me.TextBoxtotal_other_expenses = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBoxtotal_other_expenses)
        Me.TextBoxPre_MPshareprice = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBoxPre_MPshareprice)
        Me.TextBoxCumulativeholding = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBoxCumulativeholding)
        Me.TextBoxPre_Totsharevalue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBoxPre_Totsharevalue)
        Me.Listviewissued_captial = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.Listviewissued_captial)
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.Dtp_DoSIssu = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.Dtp_DoSIssu)
        Me.txt_ShareIssuOtherThan_cash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ShareIssuOtherThan_cash)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.cmb_CategoryOfShare = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_CategoryOfShare)
        Me.txt_TotNoOfShareIssued = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_TotNoOfShareIssued)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.txt_P_PSV_FPdUp = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_P_PSV_FPdUp)
        Me.txt_A_PSV_FPdUp = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_A_PSV_FPdUp)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.lst_Issu = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lst_Issu)
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.txt_P_PSV_Tot = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_P_PSV_Tot)
        Me.txt_A_PSV_Tot = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_A_PSV_Tot)
        Me.txt_A_PSV_on3Cl = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_A_PSV_on3Cl)
        Me.txt_A_PSV_On2Cl = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_A_PSV_On2Cl)
        Me.txt_A_PSV_On1Cl = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_A_PSV_On1Cl)
        Me.txt_P_PSV_OnApl = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_P_PSV_OnApl)
        Me.txt_A_PSV_OnAlt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_A_PSV_OnAlt)
        Me.txt_A_PSV_OnApl = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_A_PSV_OnApl)
        Me.btn_New = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_New)
        Me.txt_NoofAuthoriseshares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NoofAuthoriseshares)
        Me.txt_AuthorisedShareCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AuthorisedShareCapital)
        Me.txt_NominalValue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NominalValue)
        Me.txt_P_PSV_on3Cl = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_P_PSV_on3Cl)
        Me.txt_P_PSV_On2Cl = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_P_PSV_On2Cl)
        Me.txt_P_PSV_On1Cl = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_P_PSV_On1Cl)
        Me.txt_P_PSV_OnAlt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_P_PSV_OnAlt)
        Me.txt_ShralreadyissuedOtherThanCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ShralreadyissuedOtherThanCash)
        Me.txt_Sharesalreadyissued = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Sharesalreadyissued)
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label25)
        Me.cmb_Typeofshares = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Typeofshares)
        Me.txtsharesallotpaidatpar = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtsharesallotpaidatpar)
        Me.txtsharesallotpaidpremium = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtsharesallotpaidpremium)
        Me.ckbdateofallotment = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.ckbdateofallotment)
        Me.cmbauthorizcapital = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbauthorizcapital)
        Me.txtNumerofsharesissued = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNumerofsharesissued)
        Me.txttotalNumerofsharesissued = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txttotalNumerofsharesissued)
        Me.txtfullaidupatpar = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtfullaidupatpar)
        Me.txtfullaidupatprem = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtfullaidupatprem)
        Me.txtshareappamtatpar = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtshareappamtatpar)
        Me.txtshareappamtatprem = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtshareappamtatprem)
        Me.txtallotamtatpar = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtallotamtatpar)
        Me.txtallotamtatprem = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtallotamtatprem)
        Me.txtcallInstAmtatpar = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtcallInstAmtatpar)
        Me.txtcallInstAmtatprem = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtcallInstAmtatprem)
        Me.txtcallIIInstamtatpar = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtcallIIInstamtatpar)
        Me.txtcallIIInstamtatprem = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtcallIIInstamtatprem)
        Me.txtcallIIIInstamtatpar = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtcallIIIInstamtatpar)
        Me.txtcallIIIInstamtatprem = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtcallIIIInstamtatprem)
        Me.txtprofitandloss = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtprofitandloss)
        Me.txtsecuritiespremiumacc = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtsecuritiespremiumacc)
        Me.lvwshrsdetails = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvwshrsdetails)
        Me.cmbtypeof_shrs = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbtypeof_shrs)
        Me.txtnumerofeqshrs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtnumerofeqshrs)
        Me.txtnumbrofprefshrs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtnumbrofprefshrs)
        Me.txtnumberoffullyshrsallot = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtnumberoffullyshrsallot)
        Me.pn_txt_ControlIssuedCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pn_txt_ControlIssuedCapital)
        Me.pn_txt_Option1HolderNoOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pn_txt_Option1HolderNoOfShares)
        Me.pn_txt_ControlPrivatePlacementExpense = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pn_txt_ControlPrivatePlacementExpense)
        Me.pn_txt_Option1ShareOptionNoOfShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pn_txt_Option1ShareOptionNoOfShares)
        Me.pn_txt_ShareOptionNotes34 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pn_txt_ShareOptionNotes34)
        Me.cmb_Unit = New WebControl.WebComboBox()
        Me.Controls.Add(Me.cmb_Unit)
        Me.pn_txt_Treasurysharescostreducedfromshareholdersequity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pn_txt_Treasurysharescostreducedfromshareholdersequity)
        Me.pn_txt_ControlTotalPreviousYear = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pn_txt_ControlTotalPreviousYear)
        Me.pn_txt_Option1SharePremiumNotes12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.pn_txt_Option1SharePremiumNotes12)

    End Sub
    Friend WithEvents shareallotfixbt As System.Windows.Forms.Button
    Friend WithEvents shareallotexitbt As System.Windows.Forms.Button
    Friend WithEvents cmdBuy As System.Windows.Forms.Button
    Friend WithEvents pn_txt_ControlExtract As WebControl.WebTextBox
    Friend WithEvents pn_txt_ControlExpenditure As WebControl.WebTextBox
    Friend WithEvents pn_txt_TransferesReserve As WebControl.WebTextBox
    Friend WithEvents pn_txt_ControlSubscriptions As WebControl.WebTextBox
    Friend WithEvents pn_txt_Option1SubscriptionsNoOfShares As WebControl.WebTextBox
    Friend WithEvents pn_txt_ControlPremiumReceived As WebControl.WebTextBox
    Friend WithEvents pn_txt_Option1PremiumReceivedNoOfShares As WebControl.WebTextBox
    Friend WithEvents pn_txt_Option1PrivatePlacementExpenseNoOfShares As WebControl.WebTextBox
    Friend WithEvents pn_txt_OthersControl As WebControl.WebTextBox
    Friend WithEvents pn_txt_BalanceasatPreviousYear As WebControl.WebTextBox
    Friend WithEvents cmb_TypeCategoriesColumnheader As WebControl.WebComboBox
    Friend WithEvents txtsharesallotpaidatpar As WebControl.WebTextBox
    Friend WithEvents txtsharesallotpaidpremium As WebControl.WebTextBox
    Friend WithEvents ckbdateofallotment As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbauthorizcapital As WebControl.WebCombo
    Friend WithEvents txtNumerofsharesissued As WebControl.WebTextBox
    Friend WithEvents txttotalNumerofsharesissued As WebControl.WebTextBox
    Friend WithEvents txtfullaidupatpar As WebControl.WebTextBox
    Friend WithEvents txtfullaidupatprem As WebControl.WebTextBox
    Friend WithEvents txtshareappamtatpar As WebControl.WebTextBox
    Friend WithEvents txtshareappamtatprem As WebControl.WebTextBox
    Friend WithEvents txtallotamtatpar As WebControl.WebTextBox
    Friend WithEvents txtallotamtatprem As WebControl.WebTextBox
    Friend WithEvents txtcallInstAmtatpar As WebControl.WebTextBox
    Friend WithEvents txtcallInstAmtatprem As WebControl.WebTextBox
    Friend WithEvents txtcallIIInstamtatpar As WebControl.WebTextBox
    Friend WithEvents txtcallIIInstamtatprem As WebControl.WebTextBox
    Friend WithEvents txtcallIIIInstamtatpar As WebControl.WebTextBox
    Friend WithEvents txtcallIIIInstamtatprem As WebControl.WebTextBox
    Friend WithEvents txtprofitandloss As WebControl.WebTextBox
    Friend WithEvents txtsecuritiespremiumacc As WebControl.WebTextBox
    Friend WithEvents lvwshrsdetails As System.Windows.Forms.ListView
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtaccinfo As WebControl.WebTextBox
    Friend WithEvents txtrefno As WebControl.WebTextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtdeclaredby As WebControl.WebTextBox
    Friend WithEvents txtcoraddr As WebControl.WebTextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtwithname As WebControl.WebTextBox
    Friend WithEvents txtconfirmedby As WebControl.WebTextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtdecno As WebControl.WebTextBox
    Friend WithEvents txtwithid As WebControl.WebTextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents datewithag As System.Windows.Forms.DateTimePicker
    Friend WithEvents dateauthor As WebControl.WebTextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cmbAuthoredSign As WebControl.WebCombo
    Friend WithEvents txtfacno As WebControl.WebTextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents cmdnew As System.Windows.Forms.Button
    Friend WithEvents lblphone As System.Windows.Forms.Label
    Friend WithEvents cmdRemove As System.Windows.Forms.Button
    Friend WithEvents cmdsave As System.Windows.Forms.Button
    Friend WithEvents lvw_main As System.Windows.Forms.ListView
    Friend WithEvents UnauditeClose As System.Windows.Forms.ColumnHeader
    Friend WithEvents AuditeClose As System.Windows.Forms.ColumnHeader
    Friend WithEvents W23CXBRL As System.Windows.Forms.ColumnHeader
    Friend WithEvents TFBCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents CloseName As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents cmbauthor As WebControl.WebCombo
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents txtdeclaration As WebControl.WebTextBox
    Friend WithEvents txtnotes As WebControl.WebTextBox
    Friend WithEvents txtresolver As WebControl.WebTextBox
    Friend WithEvents txtassumptions As WebControl.WebTextBox
    Friend WithEvents txtcustodian As WebControl.WebTextBox
    Friend WithEvents txtcourtplace As WebControl.WebTextBox
    Friend WithEvents txtcourt As WebControl.WebTextBox
    Friend WithEvents txtfshownames As WebControl.WebTextBox
    Friend WithEvents txtfmangernames As WebControl.WebTextBox
    Friend WithEvents txtfadd As WebControl.WebTextBox
    Friend WithEvents txtfaccname As WebControl.WebTextBox
    Friend WithEvents cmbtypeof_shrs As WebControl.WebCombo
    Friend WithEvents txtnumerofeqshrs As WebControl.WebTextBox
    Friend WithEvents txtnumbrofprefshrs As WebControl.WebTextBox
    Friend WithEvents txtnumberoffullyshrsallot As WebControl.WebTextBox
    Friend WithEvents pn_txt_ControlIssuedCapital As WebControl.WebTextBox
    Friend WithEvents pn_txt_Option1HolderNoOfShares As WebControl.WebTextBox
    Friend WithEvents pn_txt_ControlPrivatePlacementExpense As WebControl.WebTextBox
    Friend WithEvents pn_txt_Option1ShareOptionNoOfShares As WebControl.WebTextBox
    Friend WithEvents pn_txt_ShareOptionNotes34 As WebControl.WebTextBox
    Friend WithEvents cmb_Unit As WebControl.WebComboBox
    Friend WithEvents pn_txt_Treasurysharescostreducedfromshareholdersequity As WebControl.WebTextBox
    Friend WithEvents pn_txt_ControlTotalPreviousYear As WebControl.WebTextBox
    Friend WithEvents pn_txt_Option1SharePremiumNotes12 As WebControl.WebTextBox
End Class
