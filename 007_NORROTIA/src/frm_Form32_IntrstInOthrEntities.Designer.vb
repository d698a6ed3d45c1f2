<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Form32_IntrstInOthrEntities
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
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.btn_Add = New System.Windows.Forms.Button()
        Me.txt_NameOfDir = New WebControl.WebTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_Update = New System.Windows.Forms.Button()
        Me.lbl_Address = New System.Windows.Forms.Label()
        Me.txt_Address = New WebControl.WebTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl_DIN = New System.Windows.Forms.Label()
        Me.txt_DIN = New WebControl.WebTextBox()
        Me.btn_GetDetails = New System.Windows.Forms.Button()
        Me.grd_InterestDetails = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.Column6 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CIN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Others = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ShowInPDF = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Address = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmb_NameOfDir = New WebControl.WebCombo()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.dtp_Date = New System.Windows.Forms.DateTimePicker()
        Me.lbl_Date = New System.Windows.Forms.Label()
        Me.txt_Place = New WebControl.WebTextBox()
        Me.lbl_Place = New System.Windows.Forms.Label()
        Me.lbl_NoticeDetails = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl_NameOfDir = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grd_InterestDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.btn_Close)
        Me.GroupBox1.Controls.Add(Me.btn_Add)
        Me.GroupBox1.Controls.Add(Me.txt_NameOfDir)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btn_Update)
        Me.GroupBox1.Controls.Add(Me.lbl_Address)
        Me.GroupBox1.Controls.Add(Me.txt_Address)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lbl_DIN)
        Me.GroupBox1.Controls.Add(Me.txt_DIN)
        Me.GroupBox1.Controls.Add(Me.btn_GetDetails)
        Me.GroupBox1.Controls.Add(Me.grd_InterestDetails)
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
        Me.GroupBox1.Location = New System.Drawing.Point(15, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(822, 536)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(473, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 17)
        Me.Label2.TabIndex = 178
        Me.Label2.Text = "*"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(473, 241)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(11, 17)
        Me.Label10.TabIndex = 178
        Me.Label10.Text = "*"
        '
        'btn_Close
        '
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Close.Location = New System.Drawing.Point(687, 296)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(85, 25)
        Me.btn_Close.TabIndex = 175
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_Add
        '
        Me.btn_Add.Image = Global.NORROTIA.My.Resources.Resources.add_file
        Me.btn_Add.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Add.Location = New System.Drawing.Point(687, 269)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(85, 25)
        Me.btn_Add.TabIndex = 174
        Me.btn_Add.Text = "Save  "
        Me.btn_Add.UseVisualStyleBackColor = True
        '
        'txt_NameOfDir
        '
        Me.txt_NameOfDir.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_NameOfDir.BackColor = System.Drawing.Color.White
        Me.txt_NameOfDir.Backcolor1 = System.Drawing.Color.White
        Me.txt_NameOfDir.ConnectToListView = False
        Me.txt_NameOfDir.CustomInputTypeString = Nothing
        Me.txt_NameOfDir.Enabled = False
        Me.txt_NameOfDir.EnterColor = System.Drawing.Color.White
        Me.txt_NameOfDir.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_NameOfDir.EnterForeColor = System.Drawing.Color.Black
        Me.txt_NameOfDir.ForeColor = System.Drawing.Color.Black
        Me.txt_NameOfDir.HelpString = ""
        Me.txt_NameOfDir.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NONE
        Me.txt_NameOfDir.IsValidated = False
        Me.txt_NameOfDir.LeaveColor = System.Drawing.Color.White
        Me.txt_NameOfDir.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_NameOfDir.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_NameOfDir.ListView = Nothing
        Me.txt_NameOfDir.Location = New System.Drawing.Point(489, 10)
        Me.txt_NameOfDir.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_NameOfDir.MandatoryField = False
        Me.txt_NameOfDir.Max = CType(0, Long)
        Me.txt_NameOfDir.Min = CType(0, Long)
        Me.txt_NameOfDir.Name = "txt_NameOfDir"
        Me.txt_NameOfDir.OnEnterBackMoveFocus = False
        Me.txt_NameOfDir.OnLeftRightMoveFocus = False
        Me.txt_NameOfDir.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.GREEDY
        Me.txt_NameOfDir.ReadOnly = True
        Me.txt_NameOfDir.RegularExpression = Nothing
        Me.txt_NameOfDir.RegularExpressionErrorMessage = Nothing
        Me.txt_NameOfDir.SearchColumnIndex = 0
        Me.txt_NameOfDir.ShowHelp = False
        Me.txt_NameOfDir.ShowMessage = False
        Me.txt_NameOfDir.Size = New System.Drawing.Size(197, 21)
        Me.txt_NameOfDir.TabIndex = 150
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(301, 17)
        Me.Label1.TabIndex = 152
        Me.Label1.Tag = ""
        Me.Label1.Text = "*77. Select DIN of the Director and enter other details"
        '
        'btn_Update
        '
        Me.btn_Update.Location = New System.Drawing.Point(386, 473)
        Me.btn_Update.Name = "btn_Update"
        Me.btn_Update.Size = New System.Drawing.Size(92, 23)
        Me.btn_Update.TabIndex = 128
        Me.btn_Update.Text = "Update   "
        Me.btn_Update.UseVisualStyleBackColor = True
        Me.btn_Update.Visible = False
        '
        'lbl_Address
        '
        Me.lbl_Address.AutoSize = True
        Me.lbl_Address.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Address.Location = New System.Drawing.Point(11, 67)
        Me.lbl_Address.Name = "lbl_Address"
        Me.lbl_Address.Size = New System.Drawing.Size(457, 17)
        Me.lbl_Address.TabIndex = 177
        Me.lbl_Address.Tag = "9@1@2"
        Me.lbl_Address.Text = "79. Address of the Other Companies or Other bodies corporate in which interests h" & _
    "eld"
        Me.lbl_Address.Visible = False
        '
        'txt_Address
        '
        Me.txt_Address.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_Address.BackColor = System.Drawing.Color.White
        Me.txt_Address.Backcolor1 = System.Drawing.Color.White
        Me.txt_Address.ConnectToListView = False
        Me.txt_Address.CustomInputTypeString = Nothing
        Me.txt_Address.Enabled = False
        Me.txt_Address.EnterColor = System.Drawing.Color.White
        Me.txt_Address.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Address.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Address.ForeColor = System.Drawing.Color.Black
        Me.txt_Address.HelpString = ""
        Me.txt_Address.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NONE
        Me.txt_Address.IsValidated = False
        Me.txt_Address.LeaveColor = System.Drawing.Color.White
        Me.txt_Address.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Address.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Address.ListView = Nothing
        Me.txt_Address.Location = New System.Drawing.Point(489, 163)
        Me.txt_Address.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Address.MandatoryField = False
        Me.txt_Address.Max = CType(0, Long)
        Me.txt_Address.Min = CType(0, Long)
        Me.txt_Address.Multiline = True
        Me.txt_Address.Name = "txt_Address"
        Me.txt_Address.OnEnterBackMoveFocus = False
        Me.txt_Address.OnLeftRightMoveFocus = False
        Me.txt_Address.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.GREEDY
        Me.txt_Address.RegularExpression = Nothing
        Me.txt_Address.RegularExpressionErrorMessage = Nothing
        Me.txt_Address.SearchColumnIndex = 0
        Me.txt_Address.ShowHelp = False
        Me.txt_Address.ShowMessage = False
        Me.txt_Address.Size = New System.Drawing.Size(197, 97)
        Me.txt_Address.TabIndex = 50000
        Me.txt_Address.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(474, 162)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 17)
        Me.Label6.TabIndex = 151
        Me.Label6.Tag = "6"
        Me.Label6.Text = "In case of change in Companies or Bodies "
        '
        'lbl_DIN
        '
        Me.lbl_DIN.AutoSize = True
        Me.lbl_DIN.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DIN.Location = New System.Drawing.Point(11, 41)
        Me.lbl_DIN.Name = "lbl_DIN"
        Me.lbl_DIN.Size = New System.Drawing.Size(399, 17)
        Me.lbl_DIN.TabIndex = 151
        Me.lbl_DIN.Tag = "9@1@2"
        Me.lbl_DIN.Text = "78. Name of Director and DIN of the Director of Other Company" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txt_DIN
        '
        Me.txt_DIN.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_DIN.BackColor = System.Drawing.Color.White
        Me.txt_DIN.Backcolor1 = System.Drawing.Color.White
        Me.txt_DIN.ConnectToListView = False
        Me.txt_DIN.CustomInputTypeString = Nothing
        Me.txt_DIN.Enabled = False
        Me.txt_DIN.EnterColor = System.Drawing.Color.White
        Me.txt_DIN.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_DIN.EnterForeColor = System.Drawing.Color.Black
        Me.txt_DIN.ForeColor = System.Drawing.Color.Black
        Me.txt_DIN.HelpString = ""
        Me.txt_DIN.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NONE
        Me.txt_DIN.IsValidated = False
        Me.txt_DIN.LeaveColor = System.Drawing.Color.White
        Me.txt_DIN.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_DIN.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_DIN.ListView = Nothing
        Me.txt_DIN.Location = New System.Drawing.Point(489, 37)
        Me.txt_DIN.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_DIN.MandatoryField = False
        Me.txt_DIN.Max = CType(0, Long)
        Me.txt_DIN.Min = CType(0, Long)
        Me.txt_DIN.Name = "txt_DIN"
        Me.txt_DIN.OnEnterBackMoveFocus = False
        Me.txt_DIN.OnLeftRightMoveFocus = False
        Me.txt_DIN.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.GREEDY
        Me.txt_DIN.ReadOnly = True
        Me.txt_DIN.RegularExpression = Nothing
        Me.txt_DIN.RegularExpressionErrorMessage = Nothing
        Me.txt_DIN.SearchColumnIndex = 0
        Me.txt_DIN.ShowHelp = False
        Me.txt_DIN.ShowMessage = False
        Me.txt_DIN.Size = New System.Drawing.Size(197, 21)
        Me.txt_DIN.TabIndex = 100
        '
        'btn_GetDetails
        '
        Me.btn_GetDetails.Location = New System.Drawing.Point(576, 59)
        Me.btn_GetDetails.Name = "btn_GetDetails"
        Me.btn_GetDetails.Size = New System.Drawing.Size(110, 23)
        Me.btn_GetDetails.TabIndex = 99
        Me.btn_GetDetails.Text = "Get   Details   "
        Me.btn_GetDetails.UseVisualStyleBackColor = True
        '
        'grd_InterestDetails
        '
        Me.grd_InterestDetails.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.grd_InterestDetails.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grd_InterestDetails.ChangeEscape = False
        Me.grd_InterestDetails.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_InterestDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grd_InterestDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd_InterestDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column6, Me.CIN, Me.Column1, Me.Column2, Me.Column3, Me.Amount, Me.Others, Me.ShowInPDF, Me.Column4, Me.Address})
        Me.grd_InterestDetails.DataColumns = Nothing
        Me.grd_InterestDetails.DataColumnsTable = Nothing
        Me.grd_InterestDetails.DataConnection = Nothing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grd_InterestDetails.DefaultCellStyle = DataGridViewCellStyle3
        Me.grd_InterestDetails.Location = New System.Drawing.Point(14, 324)
        Me.grd_InterestDetails.Name = "grd_InterestDetails"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_InterestDetails.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grd_InterestDetails.RowHeadersVisible = False
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.NullValue = Nothing
        Me.grd_InterestDetails.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.grd_InterestDetails.Size = New System.Drawing.Size(766, 190)
        Me.grd_InterestDetails.TabIndex = 98
        '
        'Column6
        '
        Me.Column6.HeaderText = ""
        Me.Column6.Name = "Column6"
        Me.Column6.Visible = False
        Me.Column6.Width = 50
        '
        'CIN
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        Me.CIN.DefaultCellStyle = DataGridViewCellStyle6
        Me.CIN.HeaderText = "CIN"
        Me.CIN.Name = "CIN"
        Me.CIN.Width = 96
        '
        'Column1
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column1.HeaderText = "Name of the Company"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 265
        '
        'Column2
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column2.HeaderText = "Designation"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 85
        '
        'Column3
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column3.HeaderText = "Shareholding"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 120
        '
        'Amount
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        Me.Amount.DefaultCellStyle = DataGridViewCellStyle10
        Me.Amount.HeaderText = "Amount"
        Me.Amount.Name = "Amount"
        '
        'Others
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        Me.Others.DefaultCellStyle = DataGridViewCellStyle11
        Me.Others.HeaderText = "Others"
        Me.Others.Name = "Others"
        Me.Others.Width = 150
        '
        'ShowInPDF
        '
        Me.ShowInPDF.HeaderText = "ShowInPDF"
        Me.ShowInPDF.Name = "ShowInPDF"
        Me.ShowInPDF.Width = 50
        '
        'Column4
        '
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column4.HeaderText = "C2"
        Me.Column4.Name = "Column4"
        Me.Column4.Visible = False
        Me.Column4.Width = 50
        '
        'Address
        '
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        Me.Address.DefaultCellStyle = DataGridViewCellStyle13
        Me.Address.HeaderText = "Address"
        Me.Address.Name = "Address"
        Me.Address.Visible = False
        Me.Address.Width = 50
        '
        'cmb_NameOfDir
        '
        Me.cmb_NameOfDir.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = CType(0, Long)
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 500
        CBalloonToolTip1.ForeColor = CType(0, Long)
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 5000
        Me.cmb_NameOfDir.BaloonToolTip = CBalloonToolTip1
        Me.cmb_NameOfDir.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_NameOfDir.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_NameOfDir.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_NameOfDir.ForeColor = System.Drawing.Color.Black
        Me.cmb_NameOfDir.FormattingEnabled = True
        Me.cmb_NameOfDir.LeaveColor = System.Drawing.Color.White
        Me.cmb_NameOfDir.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_NameOfDir.Location = New System.Drawing.Point(489, 64)
        Me.cmb_NameOfDir.Name = "cmb_NameOfDir"
        Me.cmb_NameOfDir.Size = New System.Drawing.Size(79, 21)
        Me.cmb_NameOfDir.TabIndex = 181
        Me.cmb_NameOfDir.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Red
        Me.Label41.Location = New System.Drawing.Point(473, 41)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(11, 17)
        Me.Label41.TabIndex = 178
        Me.Label41.Text = "*"
        Me.Label41.Visible = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Red
        Me.Label36.Location = New System.Drawing.Point(10, 266)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(246, 17)
        Me.Label36.TabIndex = 174
        Me.Label36.Text = "*"
        Me.Label36.Visible = False
        '
        'dtp_Date
        '
        Me.dtp_Date.Checked = False
        Me.dtp_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_Date.Location = New System.Drawing.Point(594, 264)
        Me.dtp_Date.Name = "dtp_Date"
        Me.dtp_Date.ShowCheckBox = True
        Me.dtp_Date.Size = New System.Drawing.Size(92, 21)
        Me.dtp_Date.TabIndex = 173
        Me.dtp_Date.Visible = False
        '
        'lbl_Date
        '
        Me.lbl_Date.AutoSize = True
        Me.lbl_Date.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Date.Location = New System.Drawing.Point(10, 291)
        Me.lbl_Date.Name = "lbl_Date"
        Me.lbl_Date.Size = New System.Drawing.Size(293, 17)
        Me.lbl_Date.TabIndex = 172
        Me.lbl_Date.Tag = "9@5"
        Me.lbl_Date.Text = "Date occurance of change in Interest/concern"
        Me.lbl_Date.Visible = False
        '
        'txt_Place
        '
        Me.txt_Place.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_Place.BackColor = System.Drawing.Color.White
        Me.txt_Place.Backcolor1 = System.Drawing.Color.White
        Me.txt_Place.ConnectToListView = False
        Me.txt_Place.CustomInputTypeString = Nothing
        Me.txt_Place.EnterColor = System.Drawing.Color.White
        Me.txt_Place.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Place.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Place.ForeColor = System.Drawing.Color.Black
        Me.txt_Place.HelpString = ""
        Me.txt_Place.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NONE
        Me.txt_Place.IsValidated = False
        Me.txt_Place.LeaveColor = System.Drawing.Color.White
        Me.txt_Place.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Place.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Place.ListView = Nothing
        Me.txt_Place.Location = New System.Drawing.Point(489, 265)
        Me.txt_Place.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Place.MandatoryField = False
        Me.txt_Place.Max = CType(0, Long)
        Me.txt_Place.Min = CType(0, Long)
        Me.txt_Place.Name = "txt_Place"
        Me.txt_Place.OnEnterBackMoveFocus = False
        Me.txt_Place.OnLeftRightMoveFocus = False
        Me.txt_Place.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.GREEDY
        Me.txt_Place.RegularExpression = Nothing
        Me.txt_Place.RegularExpressionErrorMessage = Nothing
        Me.txt_Place.SearchColumnIndex = 0
        Me.txt_Place.ShowHelp = False
        Me.txt_Place.ShowMessage = False
        Me.txt_Place.Size = New System.Drawing.Size(197, 21)
        Me.txt_Place.TabIndex = 37
        Me.txt_Place.Visible = False
        '
        'lbl_Place
        '
        Me.lbl_Place.AutoSize = True
        Me.lbl_Place.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Place.Location = New System.Drawing.Point(501, 268)
        Me.lbl_Place.Name = "lbl_Place"
        Me.lbl_Place.Size = New System.Drawing.Size(78, 17)
        Me.lbl_Place.TabIndex = 38
        Me.lbl_Place.Tag = "6"
        Me.lbl_Place.Text = "Place        :"
        Me.lbl_Place.Visible = False
        '
        'lbl_NoticeDetails
        '
        Me.lbl_NoticeDetails.AutoSize = True
        Me.lbl_NoticeDetails.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NoticeDetails.Location = New System.Drawing.Point(518, 243)
        Me.lbl_NoticeDetails.Name = "lbl_NoticeDetails"
        Me.lbl_NoticeDetails.Size = New System.Drawing.Size(114, 17)
        Me.lbl_NoticeDetails.TabIndex = 39
        Me.lbl_NoticeDetails.Tag = ""
        Me.lbl_NoticeDetails.Text = "Address Details"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(474, 291)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(11, 17)
        Me.Label7.TabIndex = 171
        Me.Label7.Text = "(B)"
        '
        'lbl_NameOfDir
        '
        Me.lbl_NameOfDir.AutoSize = True
        Me.lbl_NameOfDir.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NameOfDir.Location = New System.Drawing.Point(432, 67)
        Me.lbl_NameOfDir.Name = "lbl_NameOfDir"
        Me.lbl_NameOfDir.Size = New System.Drawing.Size(43, 17)
        Me.lbl_NameOfDir.TabIndex = 170
        Me.lbl_NameOfDir.Tag = "9@1@2"
        Me.lbl_NameOfDir.Text = "a) DIN "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(21, 164)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 17)
        Me.Label5.TabIndex = 85
        Me.Label5.Text = "*"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(21, 242)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(242, 17)
        Me.Label70.TabIndex = 75
        Me.Label70.Text = "Details of change in companies or body"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteRowToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(110, 26)
        '
        'DeleteRowToolStripMenuItem
        '
        Me.DeleteRowToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.DeleteRowToolStripMenuItem.Name = "DeleteRowToolStripMenuItem"
        Me.DeleteRowToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.DeleteRowToolStripMenuItem.Text = "Delete"
        '
        'frm_Form32_IntrstInOthrEntities
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(859, 541)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_Form32_IntrstInOthrEntities"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "32 - Interest In Other Entities"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grd_InterestDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Update As System.Windows.Forms.Button
    Friend WithEvents lbl_Address As System.Windows.Forms.Label
    Friend WithEvents txt_Address As WebControl.WebTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_DIN As System.Windows.Forms.Label
    Friend WithEvents txt_DIN As WebControl.WebTextBox
    Friend WithEvents btn_GetDetails As System.Windows.Forms.Button
    Friend WithEvents grd_InterestDetails As GenericDataGridView.GenericDataGridView
    Friend WithEvents cmb_NameOfDir As WebControl.WebCombo
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents dtp_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Date As System.Windows.Forms.Label
    Friend WithEvents txt_Place As WebControl.WebTextBox
    Friend WithEvents lbl_Place As System.Windows.Forms.Label
    Friend WithEvents lbl_NoticeDetails As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_NameOfDir As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents txt_NameOfDir As WebControl.WebTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CIN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Others As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ShowInPDF As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Address As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
