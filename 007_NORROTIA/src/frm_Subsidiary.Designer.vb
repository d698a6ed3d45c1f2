<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Subsidiary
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
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.btn_clear = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dt_To = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dt_From = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btn_prefill = New System.Windows.Forms.Button()
        Me.cmb_Section = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rb_NtApplcbl = New System.Windows.Forms.RadioButton()
        Me.rb_No = New System.Windows.Forms.RadioButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.rbYes = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_CompName = New WebControl.WebTextBox()
        Me.txt_CIN = New WebControl.WebTextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt_search = New WebControl.WebTextBox()
        Me.lvw = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btn_delete = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.bkw_filldata = New System.ComponentModel.BackgroundWorker()
        Me.GradientPanel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel2
        '
        Me.GradientPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel2.Controls.Add(Me.btn_clear)
        Me.GradientPanel2.Controls.Add(Me.GroupBox2)
        Me.GradientPanel2.Controls.Add(Me.GroupBox1)
        Me.GradientPanel2.Controls.Add(Me.Label2)
        Me.GradientPanel2.Controls.Add(Me.btn_save)
        Me.GradientPanel2.Controls.Add(Me.btn_Close)
        Me.GradientPanel2.CornerType = UIComponents.CornerType.Sharp
        Me.GradientPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel2.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel2.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel2.Name = "GradientPanel2"
        Me.GradientPanel2.Size = New System.Drawing.Size(941, 514)
        Me.GradientPanel2.TabIndex = 0
        '
        'btn_clear
        '
        Me.btn_clear.Font = New System.Drawing.Font("MS Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_clear.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.btn_clear.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_clear.Location = New System.Drawing.Point(769, 491)
        Me.btn_clear.Name = "btn_clear"
        Me.btn_clear.Size = New System.Drawing.Size(75, 23)
        Me.btn_clear.TabIndex = 0
        Me.btn_clear.Text = "&Exit"
        Me.btn_clear.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.btn_prefill)
        Me.GroupBox2.Controls.Add(Me.cmb_Section)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txt_CompName)
        Me.GroupBox2.Controls.Add(Me.txt_CIN)
        Me.GroupBox2.Font = New System.Drawing.Font("MS Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 52)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(924, 382)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(18, 94)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(11, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "*"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(18, 124)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "*"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(552, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(11, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "*"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.dt_To)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.dt_From)
        Me.GroupBox4.Font = New System.Drawing.Font("MS Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(595, 335)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(308, 42)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Period"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(168, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(20, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "To"
        '
        'dt_To
        '
        Me.dt_To.Checked = False
        Me.dt_To.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt_To.Location = New System.Drawing.Point(197, 13)
        Me.dt_To.Name = "dt_To"
        Me.dt_To.ShowCheckBox = True
        Me.dt_To.Size = New System.Drawing.Size(103, 21)
        Me.dt_To.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(9, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 13)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "From"
        '
        'dt_From
        '
        Me.dt_From.Checked = False
        Me.dt_From.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt_From.Location = New System.Drawing.Point(48, 13)
        Me.dt_From.Name = "dt_From"
        Me.dt_From.ShowCheckBox = True
        Me.dt_From.Size = New System.Drawing.Size(103, 21)
        Me.dt_From.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(564, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Section Scheme"
        '
        'btn_prefill
        '
        Me.btn_prefill.Font = New System.Drawing.Font("MS Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_prefill.Location = New System.Drawing.Point(688, 491)
        Me.btn_prefill.Name = "btn_prefill"
        Me.btn_prefill.Size = New System.Drawing.Size(75, 23)
        Me.btn_prefill.TabIndex = 1
        Me.btn_prefill.Text = "Save"
        Me.btn_prefill.UseVisualStyleBackColor = True
        '
        'cmb_Section
        '
        Me.cmb_Section.FormattingEnabled = True
        Me.cmb_Section.Location = New System.Drawing.Point(664, 21)
        Me.cmb_Section.Name = "cmb_Section"
        Me.cmb_Section.Size = New System.Drawing.Size(239, 21)
        Me.cmb_Section.TabIndex = 10
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rb_NtApplcbl)
        Me.GroupBox3.Controls.Add(Me.rb_No)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.rbYes)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Font = New System.Drawing.Font("MS Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(272, 308)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(324, 69)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        '
        'rb_NtApplcbl
        '
        Me.rb_NtApplcbl.AutoSize = True
        Me.rb_NtApplcbl.Checked = True
        Me.rb_NtApplcbl.Location = New System.Drawing.Point(58, 51)
        Me.rb_NtApplcbl.Name = "rb_NtApplcbl"
        Me.rb_NtApplcbl.Size = New System.Drawing.Size(89, 17)
        Me.rb_NtApplcbl.TabIndex = 14
        Me.rb_NtApplcbl.TabStop = True
        Me.rb_NtApplcbl.Text = "not applicable"
        Me.rb_NtApplcbl.UseVisualStyleBackColor = True
        '
        'rb_No
        '
        Me.rb_No.AutoSize = True
        Me.rb_No.Location = New System.Drawing.Point(58, 28)
        Me.rb_No.Name = "rb_No"
        Me.rb_No.Size = New System.Drawing.Size(39, 17)
        Me.rb_No.TabIndex = 10
        Me.rb_No.Text = "No"
        Me.rb_No.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(4, 29)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(33, 13)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "From"
        '
        'rbYes
        '
        Me.rbYes.AutoSize = True
        Me.rbYes.Location = New System.Drawing.Point(58, 10)
        Me.rbYes.Name = "rbYes"
        Me.rbYes.Size = New System.Drawing.Size(43, 17)
        Me.rbYes.TabIndex = 9
        Me.rbYes.Text = "Yes"
        Me.rbYes.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(4, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(20, 13)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "To"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(4, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Period"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(566, 319)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(113, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Full Period Covered by"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(31, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Company &Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(31, 123)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "CIN"
        '
        'txt_CompName
        '
        Me.txt_CompName.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Disable
        Me.txt_CompName.BackColor = System.Drawing.Color.White
        Me.txt_CompName.Backcolor1 = System.Drawing.Color.White
        Me.txt_CompName.ConnectToListView = False
        Me.txt_CompName.CustomInputTypeString = Nothing
        Me.txt_CompName.EnterColor = System.Drawing.Color.White
        Me.txt_CompName.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_CompName.EnterForeColor = System.Drawing.Color.Black
        Me.txt_CompName.ForeColor = System.Drawing.Color.Black
        Me.txt_CompName.HelpString = ""
        Me.txt_CompName.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.String
        Me.txt_CompName.IsValidated = False
        Me.txt_CompName.LeaveColor = System.Drawing.Color.White
        Me.txt_CompName.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_CompName.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_CompName.ListView = Nothing
        Me.txt_CompName.Location = New System.Drawing.Point(112, 91)
        Me.txt_CompName.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_CompName.MandatoryField = False
        Me.txt_CompName.Max = Nothing
        Me.txt_CompName.Min = Nothing
        Me.txt_CompName.Name = "txt_CompName"
        Me.txt_CompName.OnEnterBackMoveFocus = False
        Me.txt_CompName.OnLeftRightMoveFocus = False
        Me.txt_CompName.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Unspecified
        Me.txt_CompName.RegularExpression = Nothing
        Me.txt_CompName.RegularExpressionErrorMessage = Nothing
        Me.txt_CompName.SearchColumnIndex = 0
        Me.txt_CompName.ShowHelp = False
        Me.txt_CompName.ShowMessage = False
        Me.txt_CompName.Size = New System.Drawing.Size(313, 21)
        Me.txt_CompName.TabIndex = 0
        '
        'txt_CIN
        '
        Me.txt_CIN.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Disable
        Me.txt_CIN.BackColor = System.Drawing.Color.White
        Me.txt_CIN.Backcolor1 = System.Drawing.Color.White
        Me.txt_CIN.ConnectToListView = False
        Me.txt_CIN.CustomInputTypeString = Nothing
        Me.txt_CIN.EnterColor = System.Drawing.Color.White
        Me.txt_CIN.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_CIN.EnterForeColor = System.Drawing.Color.Black
        Me.txt_CIN.ForeColor = System.Drawing.Color.Black
        Me.txt_CIN.HelpString = ""
        Me.txt_CIN.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.String
        Me.txt_CIN.IsValidated = False
        Me.txt_CIN.LeaveColor = System.Drawing.Color.White
        Me.txt_CIN.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_CIN.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_CIN.ListView = Nothing
        Me.txt_CIN.Location = New System.Drawing.Point(112, 120)
        Me.txt_CIN.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_CIN.MandatoryField = False
        Me.txt_CIN.Max = Nothing
        Me.txt_CIN.MaxLength = 50
        Me.txt_CIN.Min = Nothing
        Me.txt_CIN.Name = "txt_CIN"
        Me.txt_CIN.OnEnterBackMoveFocus = False
        Me.txt_CIN.OnLeftRightMoveFocus = False
        Me.txt_CIN.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Unspecified
        Me.txt_CIN.RegularExpression = Nothing
        Me.txt_CIN.RegularExpressionErrorMessage = Nothing
        Me.txt_CIN.SearchColumnIndex = 0
        Me.txt_CIN.ShowHelp = False
        Me.txt_CIN.ShowMessage = False
        Me.txt_CIN.Size = New System.Drawing.Size(313, 21)
        Me.txt_CIN.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_search)
        Me.GroupBox1.Controls.Add(Me.btn_delete)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.lvw)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 436)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(924, 76)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'txt_search
        '
        Me.txt_search.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Disable
        Me.txt_search.BackColor = System.Drawing.Color.White
        Me.txt_search.Backcolor1 = System.Drawing.Color.White
        Me.txt_search.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_search.ConnectToListView = False
        Me.txt_search.CustomInputTypeString = Nothing
        Me.txt_search.EnterColor = System.Drawing.Color.White
        Me.txt_search.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_search.EnterForeColor = System.Drawing.Color.Black
        Me.txt_search.ForeColor = System.Drawing.Color.Black
        Me.txt_search.HelpString = ""
        Me.txt_search.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.String
        Me.txt_search.IsValidated = False
        Me.txt_search.LeaveColor = System.Drawing.Color.White
        Me.txt_search.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_search.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_search.ListView = Me.lvw
        Me.txt_search.Location = New System.Drawing.Point(207, 11)
        Me.txt_search.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_search.MandatoryField = False
        Me.txt_search.Max = Nothing
        Me.txt_search.MaxLength = 50
        Me.txt_search.Min = Nothing
        Me.txt_search.Name = "txt_search"
        Me.txt_search.OnEnterBackMoveFocus = False
        Me.txt_search.OnLeftRightMoveFocus = False
        Me.txt_search.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Unspecified
        Me.txt_search.RegularExpression = Nothing
        Me.txt_search.RegularExpressionErrorMessage = Nothing
        Me.txt_search.SearchColumnIndex = 0
        Me.txt_search.ShowHelp = False
        Me.txt_search.ShowMessage = False
        Me.txt_search.Size = New System.Drawing.Size(194, 21)
        Me.txt_search.TabIndex = 1
        '
        'lvw
        '
        Me.lvw.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader4, Me.ColumnHeader2})
        Me.lvw.Font = New System.Drawing.Font("MS Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvw.FullRowSelect = True
        Me.lvw.HideSelection = False
        Me.lvw.Location = New System.Drawing.Point(6, 38)
        Me.lvw.Name = "lvw"
        Me.lvw.Size = New System.Drawing.Size(912, 34)
        Me.lvw.TabIndex = 0
        Me.lvw.UseCompatibleStateImageBehavior = False
        Me.lvw.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Id"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Name"
        Me.ColumnHeader4.Width = 206
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "CIN"
        Me.ColumnHeader2.Width = 100
        '
        'btn_delete
        '
        Me.btn_delete.BackColor = System.Drawing.Color.Transparent
        Me.btn_delete.Font = New System.Drawing.Font("MS Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_delete.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.btn_delete.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_delete.Location = New System.Drawing.Point(822, 9)
        Me.btn_delete.Name = "btn_delete"
        Me.btn_delete.Size = New System.Drawing.Size(96, 24)
        Me.btn_delete.TabIndex = 79
        Me.btn_delete.Text = "Delete"
        Me.btn_delete.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("MS Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(404, 14)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(11, 13)
        Me.Label20.TabIndex = 12
        Me.Label20.Text = "*"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(444, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 16)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Subsidiary"
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("MS Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_save.Location = New System.Drawing.Point(19, 22)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(96, 24)
        Me.btn_save.TabIndex = 79
        Me.btn_save.Text = "Save"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("MS Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Close.Location = New System.Drawing.Point(283, 22)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(96, 24)
        Me.btn_Close.TabIndex = 79
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'bkw_filldata
        '
        Me.bkw_filldata.WorkerSupportsCancellation = True
        '
        'frm_Subsidiary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(941, 514)
        Me.Controls.Add(Me.GradientPanel2)
        Me.KeyPreview = True
        Me.Name = "frm_Subsidiary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Subsidiary Company"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GradientPanel2.ResumeLayout(False)
        Me.GradientPanel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_CompName As WebControl.WebTextBox
    Friend WithEvents txt_CIN As WebControl.WebTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_NtApplcbl As System.Windows.Forms.RadioButton
    Friend WithEvents rb_No As System.Windows.Forms.RadioButton
    Friend WithEvents rbYes As System.Windows.Forms.RadioButton
    Friend WithEvents dt_From As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_To As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lvw As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents bkw_filldata As System.ComponentModel.BackgroundWorker
    Friend WithEvents cmb_Section As System.Windows.Forms.ComboBox
    Friend WithEvents btn_prefill As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_search As WebControl.WebTextBox
    Friend WithEvents btn_delete As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btn_clear As System.Windows.Forms.Button
End Class
