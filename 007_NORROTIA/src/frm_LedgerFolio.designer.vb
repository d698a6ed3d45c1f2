<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_LedgerFolio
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4, DataGridViewCellStyle5, DataGridViewCellStyle6, DataGridViewCellStyle7, DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle()
        CBalloonToolTip1 = New WebControl.CBalloonToolTip()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_LedgerFolio))
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btn_trans = New System.Windows.Forms.Button()
        Me.btn_trnspdf = New System.Windows.Forms.RadioButton()
        Me.btn_transwo = New System.Windows.Forms.RadioButton()
        Me.dt_Pre_reprting_perd_from = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.chk_sign = New System.Windows.Forms.CheckBox()
        Me.btn_GenerateCertificate = New System.Windows.Forms.Button()
        Me.rbn_PDF = New System.Windows.Forms.RadioButton()
        Me.rbn_word = New System.Windows.Forms.RadioButton()
        Me.btn_New = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.grd_LedgerFolio = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PAN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt_TotNoOfShareAlloted = New WebControl.WebTextBox()
        Me.txt_AllotedShareCapital = New WebControl.WebTextBox()
        Me.txt_NominalValue = New WebControl.WebTextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txt_NoofAuthoriseshares = New WebControl.WebTextBox()
        Me.txt_AuthorisedShareCapital = New WebControl.WebTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb_CategoryOfShare = New WebControl.WebCombo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.ContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ViewChangeOfAuthriseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShareConsolidateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GradientPanel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.grd_LedgerFolio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel2
        '
        Me.GradientPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel2.Controls.Add(Me.Button1)
        Me.GradientPanel2.Controls.Add(Me.Label7)
        Me.GradientPanel2.Controls.Add(Me.GroupBox2)
        Me.GradientPanel2.Controls.Add(Me.dt_Pre_reprting_perd_from)
        Me.GradientPanel2.Controls.Add(Me.Label5)
        Me.GradientPanel2.Controls.Add(Me.GroupBox20)
        Me.GradientPanel2.Controls.Add(Me.btn_New)
        Me.GradientPanel2.Controls.Add(Me.GroupBox3)
        Me.GradientPanel2.Controls.Add(Me.GroupBox1)
        Me.GradientPanel2.Controls.Add(Me.Label3)
        Me.GradientPanel2.Controls.Add(Me.btn_Close)
        Me.GradientPanel2.CornerType = UIComponents.CornerType.Rounded
        Me.GradientPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel2.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel2.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel2.Name = "GradientPanel2"
        Me.GradientPanel2.Size = New System.Drawing.Size(1000, 660)
        Me.GradientPanel2.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.Image = Global.NORROTIA.My.Resources.Resources.Report
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(880, 545)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(108, 30)
        Me.Button1.TabIndex = 9
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(12, 625)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(0, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Tag = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_trans)
        Me.GroupBox2.Controls.Add(Me.btn_trnspdf)
        Me.GroupBox2.Controls.Add(Me.btn_transwo)
        Me.GroupBox2.Location = New System.Drawing.Point(610, 540)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(260, 75)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        '
        'btn_trans
        '
        Me.btn_trans.BackColor = System.Drawing.Color.Transparent
        Me.btn_trans.Image = Global.NORROTIA.My.Resources.Resources.Report
        Me.btn_trans.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_trans.Location = New System.Drawing.Point(100, 22)
        Me.btn_trans.Name = "btn_trans"
        Me.btn_trans.Size = New System.Drawing.Size(150, 30)
        Me.btn_trans.TabIndex = 2
        Me.btn_trans.UseVisualStyleBackColor = False
        '
        'btn_trnspdf
        '
        Me.btn_trnspdf.AutoSize = True
        Me.btn_trnspdf.Location = New System.Drawing.Point(10, 46)
        Me.btn_trnspdf.Name = "btn_trnspdf"
        Me.btn_trnspdf.Size = New System.Drawing.Size(60, 17)
        Me.btn_trnspdf.TabIndex = 1
        Me.btn_trnspdf.UseVisualStyleBackColor = True
        '
        'btn_transwo
        '
        Me.btn_transwo.AutoSize = True
        Me.btn_transwo.Checked = True
        Me.btn_transwo.Location = New System.Drawing.Point(10, 22)
        Me.btn_transwo.Name = "btn_transwo"
        Me.btn_transwo.Size = New System.Drawing.Size(60, 17)
        Me.btn_transwo.TabIndex = 0
        Me.btn_transwo.TabStop = True
        Me.btn_transwo.UseVisualStyleBackColor = True
        '
        'dt_Pre_reprting_perd_from
        '
        Me.dt_Pre_reprting_perd_from.Checked = False
        Me.dt_Pre_reprting_perd_from.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_Pre_reprting_perd_from.Location = New System.Drawing.Point(490, 570)
        Me.dt_Pre_reprting_perd_from.Name = "dt_Pre_reprting_perd_from"
        Me.dt_Pre_reprting_perd_from.ShowCheckBox = True
        Me.dt_Pre_reprting_perd_from.Size = New System.Drawing.Size(110, 20)
        Me.dt_Pre_reprting_perd_from.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(490, 548)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 13)
        Me.Label5.TabIndex = 5
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.chk_sign)
        Me.GroupBox20.Controls.Add(Me.btn_GenerateCertificate)
        Me.GroupBox20.Controls.Add(Me.rbn_PDF)
        Me.GroupBox20.Controls.Add(Me.rbn_word)
        Me.GroupBox20.Location = New System.Drawing.Point(120, 540)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(360, 75)
        Me.GroupBox20.TabIndex = 4
        Me.GroupBox20.TabStop = False
        '
        'chk_sign
        '
        Me.chk_sign.AutoSize = True
        Me.chk_sign.Enabled = False
        Me.chk_sign.Location = New System.Drawing.Point(90, 46)
        Me.chk_sign.Name = "chk_sign"
        Me.chk_sign.Size = New System.Drawing.Size(60, 17)
        Me.chk_sign.TabIndex = 2
        Me.chk_sign.UseVisualStyleBackColor = True
        '
        'btn_GenerateCertificate
        '
        Me.btn_GenerateCertificate.BackColor = System.Drawing.Color.Transparent
        Me.btn_GenerateCertificate.Image = Global.NORROTIA.My.Resources.Resources.Report
        Me.btn_GenerateCertificate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_GenerateCertificate.Location = New System.Drawing.Point(200, 22)
        Me.btn_GenerateCertificate.Name = "btn_GenerateCertificate"
        Me.btn_GenerateCertificate.Size = New System.Drawing.Size(150, 30)
        Me.btn_GenerateCertificate.TabIndex = 3
        Me.btn_GenerateCertificate.UseVisualStyleBackColor = False
        '
        'rbn_PDF
        '
        Me.rbn_PDF.AutoSize = True
        Me.rbn_PDF.Location = New System.Drawing.Point(10, 46)
        Me.rbn_PDF.Name = "rbn_PDF"
        Me.rbn_PDF.Size = New System.Drawing.Size(60, 17)
        Me.rbn_PDF.TabIndex = 1
        Me.rbn_PDF.UseVisualStyleBackColor = True
        '
        'rbn_word
        '
        Me.rbn_word.AutoSize = True
        Me.rbn_word.Checked = True
        Me.rbn_word.Location = New System.Drawing.Point(10, 22)
        Me.rbn_word.Name = "rbn_word"
        Me.rbn_word.Size = New System.Drawing.Size(60, 17)
        Me.rbn_word.TabIndex = 0
        Me.rbn_word.TabStop = True
        Me.rbn_word.UseVisualStyleBackColor = True
        '
        'btn_New
        '
        Me.btn_New.BackColor = System.Drawing.Color.Transparent
        Me.btn_New.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.btn_New.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_New.Location = New System.Drawing.Point(12, 548)
        Me.btn_New.Name = "btn_New"
        Me.btn_New.Size = New System.Drawing.Size(100, 30)
        Me.btn_New.TabIndex = 3
        Me.btn_New.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.grd_LedgerFolio)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 155)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(976, 380)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'grd_LedgerFolio
        '
        Me.grd_LedgerFolio.AllowUserToAddRows = False
        Me.grd_LedgerFolio.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.grd_LedgerFolio.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grd_LedgerFolio.ChangeEscape = False
        Me.grd_LedgerFolio.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_LedgerFolio.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grd_LedgerFolio.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd_LedgerFolio.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn1, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.PAN, Me.Column1, Me.Column2, Me.Column3, Me.DataGridViewTextBoxColumn3})
        Me.grd_LedgerFolio.DataColumns = Nothing
        Me.grd_LedgerFolio.DataColumnsTable = Nothing
        Me.grd_LedgerFolio.DataConnection = Nothing
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grd_LedgerFolio.DefaultCellStyle = DataGridViewCellStyle9
        Me.grd_LedgerFolio.Location = New System.Drawing.Point(6, 16)
        Me.grd_LedgerFolio.Name = "grd_LedgerFolio"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_LedgerFolio.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.grd_LedgerFolio.RowHeadersVisible = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.NullValue = Nothing
        Me.grd_LedgerFolio.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grd_LedgerFolio.Size = New System.Drawing.Size(964, 356)
        Me.grd_LedgerFolio.TabIndex = 0
        '
        'DataGridViewCheckBoxColumn1
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.NullValue = False
        Me.DataGridViewCheckBoxColumn1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Width = 40
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 250
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'PAN
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        Me.PAN.DefaultCellStyle = DataGridViewCellStyle7
        Me.PAN.Name = "PAN"
        Me.PAN.Width = 120
        '
        'Column1
        '
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.Name = "Column2"
        '
        'Column3
        '
        Me.Column3.Name = "Column3"
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_TotNoOfShareAlloted)
        Me.GroupBox1.Controls.Add(Me.txt_AllotedShareCapital)
        Me.GroupBox1.Controls.Add(Me.txt_NominalValue)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.txt_NoofAuthoriseshares)
        Me.GroupBox1.Controls.Add(Me.txt_AuthorisedShareCapital)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cmb_CategoryOfShare)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(976, 110)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'txt_TotNoOfShareAlloted
        '
        Me.txt_TotNoOfShareAlloted.BackColor = System.Drawing.Color.LightGray
        Me.txt_TotNoOfShareAlloted.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_TotNoOfShareAlloted.ConnectToListView = False
        Me.txt_TotNoOfShareAlloted.CustomInputTypeString = Nothing
        Me.txt_TotNoOfShareAlloted.Enabled = False
        Me.txt_TotNoOfShareAlloted.EnterColor = System.Drawing.Color.White
        Me.txt_TotNoOfShareAlloted.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_TotNoOfShareAlloted.EnterForeColor = System.Drawing.Color.Black
        Me.txt_TotNoOfShareAlloted.ForeColor = System.Drawing.Color.Black
        Me.txt_TotNoOfShareAlloted.HelpString = ""
        Me.txt_TotNoOfShareAlloted.IsValidated = False
        Me.txt_TotNoOfShareAlloted.LeaveColor = System.Drawing.Color.White
        Me.txt_TotNoOfShareAlloted.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_TotNoOfShareAlloted.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_TotNoOfShareAlloted.ListView = Nothing
        Me.txt_TotNoOfShareAlloted.Location = New System.Drawing.Point(150, 78)
        Me.txt_TotNoOfShareAlloted.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_TotNoOfShareAlloted.MandatoryField = False
        Me.txt_TotNoOfShareAlloted.Max = 0.0R
        Me.txt_TotNoOfShareAlloted.Min = 0.0R
        Me.txt_TotNoOfShareAlloted.Name = "txt_TotNoOfShareAlloted"
        Me.txt_TotNoOfShareAlloted.OnEnterBackMoveFocus = False
        Me.txt_TotNoOfShareAlloted.OnLeftRightMoveFocus = False
        Me.txt_TotNoOfShareAlloted.ReadOnly = True
        Me.txt_TotNoOfShareAlloted.RegularExpression = Nothing
        Me.txt_TotNoOfShareAlloted.RegularExpressionErrorMessage = Nothing
        Me.txt_TotNoOfShareAlloted.SearchColumnIndex = 0
        Me.txt_TotNoOfShareAlloted.ShowHelp = False
        Me.txt_TotNoOfShareAlloted.ShowMessage = False
        Me.txt_TotNoOfShareAlloted.Size = New System.Drawing.Size(150, 20)
        Me.txt_TotNoOfShareAlloted.TabIndex = 5
        Me.txt_TotNoOfShareAlloted.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_AllotedShareCapital
        '
        Me.txt_AllotedShareCapital.BackColor = System.Drawing.Color.LightGray
        Me.txt_AllotedShareCapital.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_AllotedShareCapital.ConnectToListView = False
        Me.txt_AllotedShareCapital.CustomInputTypeString = Nothing
        Me.txt_AllotedShareCapital.Enabled = False
        Me.txt_AllotedShareCapital.EnterColor = System.Drawing.Color.White
        Me.txt_AllotedShareCapital.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_AllotedShareCapital.EnterForeColor = System.Drawing.Color.Black
        Me.txt_AllotedShareCapital.ForeColor = System.Drawing.Color.Black
        Me.txt_AllotedShareCapital.HelpString = ""
        Me.txt_AllotedShareCapital.IsValidated = False
        Me.txt_AllotedShareCapital.LeaveColor = System.Drawing.Color.White
        Me.txt_AllotedShareCapital.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_AllotedShareCapital.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_AllotedShareCapital.ListView = Nothing
        Me.txt_AllotedShareCapital.Location = New System.Drawing.Point(600, 78)
        Me.txt_AllotedShareCapital.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_AllotedShareCapital.MandatoryField = False
        Me.txt_AllotedShareCapital.Max = 0.0R
        Me.txt_AllotedShareCapital.Min = 0.0R
        Me.txt_AllotedShareCapital.Name = "txt_AllotedShareCapital"
        Me.txt_AllotedShareCapital.OnEnterBackMoveFocus = False
        Me.txt_AllotedShareCapital.OnLeftRightMoveFocus = False
        Me.txt_AllotedShareCapital.ReadOnly = True
        Me.txt_AllotedShareCapital.RegularExpression = Nothing
        Me.txt_AllotedShareCapital.RegularExpressionErrorMessage = Nothing
        Me.txt_AllotedShareCapital.SearchColumnIndex = 0
        Me.txt_AllotedShareCapital.ShowHelp = False
        Me.txt_AllotedShareCapital.ShowMessage = False
        Me.txt_AllotedShareCapital.Size = New System.Drawing.Size(150, 20)
        Me.txt_AllotedShareCapital.TabIndex = 6
        Me.txt_AllotedShareCapital.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_NominalValue
        '
        Me.txt_NominalValue.BackColor = System.Drawing.Color.LightGray
        Me.txt_NominalValue.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_NominalValue.ConnectToListView = False
        Me.txt_NominalValue.CustomInputTypeString = Nothing
        Me.txt_NominalValue.Enabled = False
        Me.txt_NominalValue.EnterColor = System.Drawing.Color.White
        Me.txt_NominalValue.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_NominalValue.EnterForeColor = System.Drawing.Color.Black
        Me.txt_NominalValue.ForeColor = System.Drawing.Color.Black
        Me.txt_NominalValue.HelpString = ""
        Me.txt_NominalValue.IsValidated = False
        Me.txt_NominalValue.LeaveColor = System.Drawing.Color.White
        Me.txt_NominalValue.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_NominalValue.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_NominalValue.ListView = Nothing
        Me.txt_NominalValue.Location = New System.Drawing.Point(600, 18)
        Me.txt_NominalValue.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_NominalValue.MandatoryField = False
        Me.txt_NominalValue.Max = 0.0R
        Me.txt_NominalValue.Min = 0.0R
        Me.txt_NominalValue.Name = "txt_NominalValue"
        Me.txt_NominalValue.OnEnterBackMoveFocus = False
        Me.txt_NominalValue.OnLeftRightMoveFocus = False
        Me.txt_NominalValue.ReadOnly = True
        Me.txt_NominalValue.RegularExpression = Nothing
        Me.txt_NominalValue.RegularExpressionErrorMessage = Nothing
        Me.txt_NominalValue.SearchColumnIndex = 0
        Me.txt_NominalValue.ShowHelp = False
        Me.txt_NominalValue.ShowMessage = False
        Me.txt_NominalValue.Size = New System.Drawing.Size(150, 20)
        Me.txt_NominalValue.TabIndex = 2
        Me.txt_NominalValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(450, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(0, 13)
        Me.Label18.TabIndex = 7
        '
        'txt_NoofAuthoriseshares
        '
        Me.txt_NoofAuthoriseshares.BackColor = System.Drawing.Color.LightGray
        Me.txt_NoofAuthoriseshares.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_NoofAuthoriseshares.ConnectToListView = False
        Me.txt_NoofAuthoriseshares.CustomInputTypeString = Nothing
        Me.txt_NoofAuthoriseshares.Enabled = False
        Me.txt_NoofAuthoriseshares.EnterColor = System.Drawing.Color.White
        Me.txt_NoofAuthoriseshares.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_NoofAuthoriseshares.EnterForeColor = System.Drawing.Color.Black
        Me.txt_NoofAuthoriseshares.ForeColor = System.Drawing.Color.Black
        Me.txt_NoofAuthoriseshares.HelpString = ""
        Me.txt_NoofAuthoriseshares.IsValidated = False
        Me.txt_NoofAuthoriseshares.LeaveColor = System.Drawing.Color.White
        Me.txt_NoofAuthoriseshares.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_NoofAuthoriseshares.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_NoofAuthoriseshares.ListView = Nothing
        Me.txt_NoofAuthoriseshares.Location = New System.Drawing.Point(150, 48)
        Me.txt_NoofAuthoriseshares.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_NoofAuthoriseshares.MandatoryField = False
        Me.txt_NoofAuthoriseshares.Max = 0.0R
        Me.txt_NoofAuthoriseshares.Min = 0.0R
        Me.txt_NoofAuthoriseshares.Name = "txt_NoofAuthoriseshares"
        Me.txt_NoofAuthoriseshares.OnEnterBackMoveFocus = False
        Me.txt_NoofAuthoriseshares.OnLeftRightMoveFocus = False
        Me.txt_NoofAuthoriseshares.ReadOnly = True
        Me.txt_NoofAuthoriseshares.RegularExpression = Nothing
        Me.txt_NoofAuthoriseshares.RegularExpressionErrorMessage = Nothing
        Me.txt_NoofAuthoriseshares.SearchColumnIndex = 0
        Me.txt_NoofAuthoriseshares.ShowHelp = False
        Me.txt_NoofAuthoriseshares.ShowMessage = False
        Me.txt_NoofAuthoriseshares.Size = New System.Drawing.Size(150, 20)
        Me.txt_NoofAuthoriseshares.TabIndex = 3
        Me.txt_NoofAuthoriseshares.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_AuthorisedShareCapital
        '
        Me.txt_AuthorisedShareCapital.BackColor = System.Drawing.Color.LightGray
        Me.txt_AuthorisedShareCapital.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_AuthorisedShareCapital.ConnectToListView = False
        Me.txt_AuthorisedShareCapital.CustomInputTypeString = Nothing
        Me.txt_AuthorisedShareCapital.Enabled = False
        Me.txt_AuthorisedShareCapital.EnterColor = System.Drawing.Color.White
        Me.txt_AuthorisedShareCapital.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_AuthorisedShareCapital.EnterForeColor = System.Drawing.Color.Black
        Me.txt_AuthorisedShareCapital.ForeColor = System.Drawing.Color.Black
        Me.txt_AuthorisedShareCapital.HelpString = ""
        Me.txt_AuthorisedShareCapital.IsValidated = False
        Me.txt_AuthorisedShareCapital.LeaveColor = System.Drawing.Color.White
        Me.txt_AuthorisedShareCapital.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_AuthorisedShareCapital.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_AuthorisedShareCapital.ListView = Nothing
        Me.txt_AuthorisedShareCapital.Location = New System.Drawing.Point(600, 48)
        Me.txt_AuthorisedShareCapital.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_AuthorisedShareCapital.MandatoryField = False
        Me.txt_AuthorisedShareCapital.Max = 0.0R
        Me.txt_AuthorisedShareCapital.Min = 0.0R
        Me.txt_AuthorisedShareCapital.Name = "txt_AuthorisedShareCapital"
        Me.txt_AuthorisedShareCapital.OnEnterBackMoveFocus = False
        Me.txt_AuthorisedShareCapital.OnLeftRightMoveFocus = False
        Me.txt_AuthorisedShareCapital.ReadOnly = True
        Me.txt_AuthorisedShareCapital.RegularExpression = Nothing
        Me.txt_AuthorisedShareCapital.RegularExpressionErrorMessage = Nothing
        Me.txt_AuthorisedShareCapital.SearchColumnIndex = 0
        Me.txt_AuthorisedShareCapital.ShowHelp = False
        Me.txt_AuthorisedShareCapital.ShowMessage = False
        Me.txt_AuthorisedShareCapital.Size = New System.Drawing.Size(150, 20)
        Me.txt_AuthorisedShareCapital.TabIndex = 4
        Me.txt_AuthorisedShareCapital.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 52)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(0, 13)
        Me.Label16.TabIndex = 8
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(450, 52)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(0, 13)
        Me.Label17.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 13)
        Me.Label2.TabIndex = 10
        '
        'cmb_CategoryOfShare
        '
        Me.cmb_CategoryOfShare.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        Me.cmb_CategoryOfShare.BaloonToolTip = CBalloonToolTip1
        Me.cmb_CategoryOfShare.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_CategoryOfShare.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_CategoryOfShare.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_CategoryOfShare.ForeColor = System.Drawing.Color.Black
        Me.cmb_CategoryOfShare.FormattingEnabled = True
        Me.cmb_CategoryOfShare.LeaveColor = System.Drawing.Color.White
        Me.cmb_CategoryOfShare.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_CategoryOfShare.Location = New System.Drawing.Point(150, 18)
        Me.cmb_CategoryOfShare.Name = "cmb_CategoryOfShare"
        Me.cmb_CategoryOfShare.Size = New System.Drawing.Size(260, 21)
        Me.cmb_CategoryOfShare.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(450, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 13)
        Me.Label4.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(400, 12)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(880, 585)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(108, 30)
        Me.btn_Close.TabIndex = 8
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'ContextMenuStrip
        '
        Me.ContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewChangeOfAuthriseToolStripMenuItem, Me.ShareConsolidateToolStripMenuItem})
        Me.ContextMenuStrip.Name = "ContextMenuStrip"
        Me.ContextMenuStrip.Size = New System.Drawing.Size(180, 48)
        '
        'ViewChangeOfAuthriseToolStripMenuItem
        '
        Me.ViewChangeOfAuthriseToolStripMenuItem.Name = "ViewChangeOfAuthriseToolStripMenuItem"
        Me.ViewChangeOfAuthriseToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        '
        'ShareConsolidateToolStripMenuItem
        '
        Me.ShareConsolidateToolStripMenuItem.Name = "ShareConsolidateToolStripMenuItem"
        Me.ShareConsolidateToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        '
        'frm_LedgerFolio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 660)
        Me.Controls.Add(Me.GradientPanel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_LedgerFolio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GradientPanel2.ResumeLayout(False)
        Me.GradientPanel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.grd_LedgerFolio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents btn_New As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_NominalValue As WebControl.WebTextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txt_NoofAuthoriseshares As WebControl.WebTextBox
    Friend WithEvents txt_AuthorisedShareCapital As WebControl.WebTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_CategoryOfShare As WebControl.WebCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents txt_TotNoOfShareAlloted As WebControl.WebTextBox
    Friend WithEvents txt_AllotedShareCapital As WebControl.WebTextBox
    Friend WithEvents grd_LedgerFolio As GenericDataGridView.GenericDataGridView
    Friend WithEvents btn_GenerateCertificate As System.Windows.Forms.Button
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_sign As System.Windows.Forms.CheckBox
    Friend WithEvents rbn_PDF As System.Windows.Forms.RadioButton
    Friend WithEvents rbn_word As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dt_Pre_reprting_perd_from As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PAN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ViewChangeOfAuthriseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShareConsolidateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_trans As System.Windows.Forms.Button
    Friend WithEvents btn_trnspdf As System.Windows.Forms.RadioButton
    Friend WithEvents btn_transwo As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
