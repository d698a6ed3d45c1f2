Partial Class Frm_genrateMGT7
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_genrateMGT7))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim BalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim BalloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim BalloonToolTip3 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1 = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Rbt_outloan_ac_yes = New System.Windows.Forms.RadioButton()
        Me.Rbt_outloan_ac_no = New System.Windows.Forms.RadioButton()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txt_Mob_no = New WebControl.WebTextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Udrow_WebTextBox4 = New WebControl.WebTextBox()
        Me.Udtp_edate = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.Rbt_msmedxm_yes = New System.Windows.Forms.RadioButton()
        Me.Rbt_msmedxm_no = New System.Windows.Forms.RadioButton()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Udrow_Gooddm_edate = New System.Windows.Forms.DateTimePicker()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Udrow_Stard_sdate = New System.Windows.Forms.DateTimePicker()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.Rbt_argo_no = New System.Windows.Forms.RadioButton()
        Me.Rbt_argo_yes = New System.Windows.Forms.RadioButton()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Udrow_WebTextBox3 = New WebControl.WebTextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Udrow_WebTextBox2 = New WebControl.WebTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BTN_auto_pull = New System.Windows.Forms.Button()
        Me.Udrow_WebTextBox1 = New WebControl.WebTextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.Rbt_notice_yes = New System.Windows.Forms.RadioButton()
        Me.Rbt_notice_no = New System.Windows.Forms.RadioButton()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Udrow_Notice_edate = New System.Windows.Forms.DateTimePicker()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Udrow_Notice_sdate = New System.Windows.Forms.DateTimePicker()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.AxSpreadsheet2 = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.rbt_pablen_yes = New System.Windows.Forms.RadioButton()
        Me.rbt_pablen_no = New System.Windows.Forms.RadioButton()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txt_guartor_debt = New WebControl.WebTextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.rbt_liabill_yes = New System.Windows.Forms.RadioButton()
        Me.rbt_liabill_no = New System.Windows.Forms.RadioButton()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.stckDataGridViewComboBoxColumn = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.RankDataGridViewComboBoxColumn = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.AxSpreadsheet3 = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.AxSpreadsheet1 = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.AxSpreadsheet5 = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txt_budg_macy = New WebControl.WebTextBox()
        Me.combo_conf = New WebControl.WebCombo()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.dtp_report_date = New System.Windows.Forms.DateTimePicker()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.combo_cpname = New WebControl.WebCombo()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox1_1 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.combo_rpt_name = New WebControl.WebCombo()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Btn_save_validate = New System.Windows.Forms.Button()
        Me.btn_Exit = New System.Windows.Forms.Button()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.Context_Menu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Delete_Row = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Btn_import_excel = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btn_back = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Btn_Next_Tab = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        CType(Me.AxSpreadsheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        CType(Me.AxSpreadsheet3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.AxSpreadsheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.AxSpreadsheet5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1_1.SuspendLayout()
        Me.Context_Menu.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(-4, 1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 3
        Me.TabControl1.Size = New System.Drawing.Size(893, 570)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(885, 544)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Authorised Share Capital and Provisioning of Loans"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.GroupBox20)
        Me.GroupBox1.Controls.Add(Me.Label63)
        Me.GroupBox1.Controls.Add(Me.Label64)
        Me.GroupBox1.Controls.Add(Me.Label65)
        Me.GroupBox1.Controls.Add(Me.txt_Mob_no)
        Me.GroupBox1.Controls.Add(Me.Label70)
        Me.GroupBox1.Controls.Add(Me.Label71)
        Me.GroupBox1.Controls.Add(Me.Udrow_WebTextBox4)
        Me.GroupBox1.Controls.Add(Me.Udtp_edate)
        Me.GroupBox1.Controls.Add(Me.GroupBox21)
        Me.GroupBox1.Controls.Add(Me.Label54)
        Me.GroupBox1.Controls.Add(Me.Label55)
        Me.GroupBox1.Controls.Add(Me.Label56)
        Me.GroupBox1.Controls.Add(Me.Label57)
        Me.GroupBox1.Controls.Add(Me.Label58)
        Me.GroupBox1.Controls.Add(Me.Label59)
        Me.GroupBox1.Controls.Add(Me.Label60)
        Me.GroupBox1.Controls.Add(Me.Label61)
        Me.GroupBox1.Controls.Add(Me.Label66)
        Me.GroupBox1.Controls.Add(Me.Label67)
        Me.GroupBox1.Controls.Add(Me.Udrow_Gooddm_edate)
        Me.GroupBox1.Controls.Add(Me.Label68)
        Me.GroupBox1.Controls.Add(Me.Udrow_Stard_sdate)
        Me.GroupBox1.Controls.Add(Me.Label69)
        Me.GroupBox1.Controls.Add(Me.GroupBox19)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.Label53)
        Me.GroupBox1.Controls.Add(Me.Label51)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.Label76)
        Me.GroupBox1.Controls.Add(Me.Label77)
        Me.GroupBox1.Controls.Add(Me.Udrow_WebTextBox3)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.Udrow_WebTextBox2)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.BTN_auto_pull)
        Me.GroupBox1.Controls.Add(Me.Udrow_WebTextBox1)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.GroupBox18)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.Udrow_Notice_edate)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.Label72)
        Me.GroupBox1.Controls.Add(Me.Udrow_Notice_sdate)
        Me.GroupBox1.Controls.Add(Me.Label78)
        Me.GroupBox1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(-1, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(887, 543)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(9, -18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 18)
        Me.Label6.TabIndex = 20
        Me.Label6.Tag = ""
        Me.Label6.Text = "Click here to start manually"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.DataGridView1)
        Me.GroupBox20.Controls.Add(Me.Label75)
        Me.GroupBox20.Controls.Add(Me.Label74)
        Me.GroupBox20.Controls.Add(Me.Label73)
        Me.GroupBox20.Controls.Add(Me.GroupBox11)
        Me.GroupBox20.Controls.Add(Me.Label62)
        Me.GroupBox20.Location = New System.Drawing.Point(18, 353)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(862, 180)
        Me.GroupBox20.TabIndex = 6
        Me.GroupBox20.TabStop = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ChangeEscape = False
        Me.DataGridView1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        Me.DataGridView1.DataColumns = Nothing
        Me.DataGridView1.DataColumnsTable = Nothing
        Me.DataGridView1.DataConnection = Nothing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.Location = New System.Drawing.Point(4, 24)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.Size = New System.Drawing.Size(855, 150)
        Me.DataGridView1.TabIndex = 8
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn1.HeaderText = "Sr.no"
        Me.DataGridViewTextBoxColumn1.Name = "sr_no"
        Me.DataGridViewTextBoxColumn1.Width = 186
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn2.HeaderText = "Loan Taker Name(Name of the Co./LLP)."
        Me.DataGridViewTextBoxColumn2.Name = "loan_taker_name"
        Me.DataGridViewTextBoxColumn2.Width = 585
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn3.Name = "amount"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(255, -2)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(86, 18)
        Me.Label75.TabIndex = 24
        Me.Label75.Tag = ""
        Me.Label75.Text = "(in Rupees)"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(5, -4)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(426, 18)
        Me.Label74.TabIndex = 23
        Me.Label74.Tag = "|Yet to comply with certain condition|"
        Me.Label74.Text = "Details of Loans Given to Companies Covered under section 185(3) of the Companies Act 2013:"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(6, -21)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(865, 18)
        Me.Label73.TabIndex = 22
        Me.Label73.Tag = "|Yet to comply with certain condition|"
        Me.Label73.Text = "Loans/Advances in Nature of Loan Given by the Company to any person covered u/s 185(2)(c)(i) and Loans given for Business Purpose to any Person to whom provision od Section 185 is not applicable:"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Rbt_outloan_ac_yes)
        Me.GroupBox11.Controls.Add(Me.Rbt_outloan_ac_no)
        Me.GroupBox11.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(100, -145)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(300, 100)
        Me.GroupBox11.TabIndex = 17
        Me.GroupBox11.TabStop = False
        '
        'Rbt_outloan_ac_yes
        '
        Me.Rbt_outloan_ac_yes.AutoSize = True
        Me.Rbt_outloan_ac_yes.Checked = True
        Me.Rbt_outloan_ac_yes.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbt_outloan_ac_yes.ForeColor = System.Drawing.Color.Black
        Me.Rbt_outloan_ac_yes.Location = New System.Drawing.Point(228, 163)
        Me.Rbt_outloan_ac_yes.Name = "Rbt_outloan_ac_yes"
        Me.Rbt_outloan_ac_yes.Size = New System.Drawing.Size(14, 13)
        Me.Rbt_outloan_ac_yes.TabIndex = 46
        Me.Rbt_outloan_ac_yes.TabStop = True
        Me.Rbt_outloan_ac_yes.Text = "Yes"
        Me.Rbt_outloan_ac_yes.UseVisualStyleBackColor = True
        '
        'Rbt_outloan_ac_no
        '
        Me.Rbt_outloan_ac_no.AutoSize = True
        Me.Rbt_outloan_ac_no.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbt_outloan_ac_no.ForeColor = System.Drawing.Color.Black
        Me.Rbt_outloan_ac_no.Location = New System.Drawing.Point(260, 163)
        Me.Rbt_outloan_ac_no.Name = "Rbt_outloan_ac_no"
        Me.Rbt_outloan_ac_no.Size = New System.Drawing.Size(13, 12)
        Me.Rbt_outloan_ac_no.TabIndex = 47
        Me.Rbt_outloan_ac_no.Text = "No"
        Me.Rbt_outloan_ac_no.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(590, -249)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(22, 18)
        Me.Label62.TabIndex = 57
        Me.Label62.Tag = ""
        Me.Label62.Text = "as"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(404, -249)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(178, 18)
        Me.Label63.TabIndex = 56
        Me.Label63.Tag = ""
        Me.Label63.Text = "am Notice of change to be file"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(21, -249)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(218, 18)
        Me.Label64.TabIndex = 55
        Me.Label64.Tag = ""
        Me.Label64.Text = "w not specified whether p.m or a.m"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(83, -282)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(221, 18)
        Me.Label65.TabIndex = 54
        Me.Label65.Tag = "||"
        Me.Label65.Text = "st which is available in the softw"
        '
        'txt_Mob_no
        '
        Me.txt_Mob_no.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.ON
        Me.txt_Mob_no.BackColor = System.Drawing.Color.White
        Me.txt_Mob_no.Backcolor1 = System.Drawing.Color.White
        Me.txt_Mob_no.ConnectToListView = False
        Me.txt_Mob_no.CustomInputTypeString = Nothing
        Me.txt_Mob_no.EnterColor = System.Drawing.Color.White
        Me.txt_Mob_no.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Mob_no.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Mob_no.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Mob_no.ForeColor = System.Drawing.Color.Black
        Me.txt_Mob_no.HelpString = ""
        Me.txt_Mob_no.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DIGIT
        Me.txt_Mob_no.IsValidated = False
        Me.txt_Mob_no.LeaveColor = System.Drawing.Color.White
        Me.txt_Mob_no.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Mob_no.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Mob_no.ListView = Nothing
        Me.txt_Mob_no.Location = New System.Drawing.Point(217, -214)
        Me.txt_Mob_no.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Mob_no.MandatoryField = False
        Me.txt_Mob_no.Max = Nothing
        Me.txt_Mob_no.Min = Nothing
        Me.txt_Mob_no.Multiline = True
        Me.txt_Mob_no.Name = "txt_Mob_no"
        Me.txt_Mob_no.OnEnterBackMoveFocus = False
        Me.txt_Mob_no.OnLeftRightMoveFocus = False
        Me.txt_Mob_no.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.MONEY
        Me.txt_Mob_no.RegularExpression = Nothing
        Me.txt_Mob_no.RegularExpressionErrorMessage = Nothing
        Me.txt_Mob_no.SearchColumnIndex = 0
        Me.txt_Mob_no.ShowHelp = False
        Me.txt_Mob_no.ShowMessage = False
        Me.txt_Mob_no.Size = New System.Drawing.Size(230, 24)
        Me.txt_Mob_no.TabIndex = 53
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(13, -210)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(197, 18)
        Me.Label70.TabIndex = 52
        Me.Label70.Tag = ""
        Me.Label70.Text = "Telephone (with STD Code)"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(8, -249)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(8, 18)
        Me.Label71.TabIndex = 51
        Me.Label71.Tag = "||"
        Me.Label71.Text = "."
        '
        'Udrow_WebTextBox4
        '
        Me.Udrow_WebTextBox4.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.ON
        Me.Udrow_WebTextBox4.BackColor = System.Drawing.Color.White
        Me.Udrow_WebTextBox4.Backcolor1 = System.Drawing.Color.White
        Me.Udrow_WebTextBox4.ConnectToListView = False
        Me.Udrow_WebTextBox4.CustomInputTypeString = Nothing
        Me.Udrow_WebTextBox4.EnterColor = System.Drawing.Color.White
        Me.Udrow_WebTextBox4.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Udrow_WebTextBox4.EnterForeColor = System.Drawing.Color.Black
        Me.Udrow_WebTextBox4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Udrow_WebTextBox4.ForeColor = System.Drawing.Color.Black
        Me.Udrow_WebTextBox4.HelpString = ""
        Me.Udrow_WebTextBox4.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DIGIT
        Me.Udrow_WebTextBox4.IsValidated = False
        Me.Udrow_WebTextBox4.LeaveColor = System.Drawing.Color.White
        Me.Udrow_WebTextBox4.LeaveFocusColor = System.Drawing.Color.White
        Me.Udrow_WebTextBox4.LeaveForeColor = System.Drawing.Color.Black
        Me.Udrow_WebTextBox4.ListView = Nothing
        Me.Udrow_WebTextBox4.Location = New System.Drawing.Point(2, -279)
        Me.Udrow_WebTextBox4.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Udrow_WebTextBox4.MandatoryField = False
        Me.Udrow_WebTextBox4.Max = Nothing
        Me.Udrow_WebTextBox4.Min = Nothing
        Me.Udrow_WebTextBox4.Name = "Udrow_WebTextBox4"
        Me.Udrow_WebTextBox4.OnEnterBackMoveFocus = False
        Me.Udrow_WebTextBox4.OnLeftRightMoveFocus = False
        Me.Udrow_WebTextBox4.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.MONEY
        Me.Udrow_WebTextBox4.RegularExpression = Nothing
        Me.Udrow_WebTextBox4.RegularExpressionErrorMessage = Nothing
        Me.Udrow_WebTextBox4.SearchColumnIndex = 0
        Me.Udrow_WebTextBox4.ShowHelp = False
        Me.Udrow_WebTextBox4.ShowMessage = False
        Me.Udrow_WebTextBox4.Size = New System.Drawing.Size(80, 24)
        Me.Udrow_WebTextBox4.TabIndex = 50
        '
        'Udtp_edate
        '
        Me.Udtp_edate.Checked = False
        Me.Udtp_edate.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Udtp_edate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Udtp_edate.Location = New System.Drawing.Point(222, -101)
        Me.Udtp_edate.Name = "Udtp_edate"
        Me.Udtp_edate.ShowCheckBox = True
        Me.Udtp_edate.Size = New System.Drawing.Size(122, 24)
        Me.Udtp_edate.TabIndex = 44
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Rbt_msmedxm_yes)
        Me.GroupBox21.Controls.Add(Me.Rbt_msmedxm_no)
        Me.GroupBox21.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox21.Location = New System.Drawing.Point(100, -26)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(300, 100)
        Me.GroupBox21.TabIndex = 18
        Me.GroupBox21.TabStop = False
        '
        'Rbt_msmedxm_yes
        '
        Me.Rbt_msmedxm_yes.AutoSize = True
        Me.Rbt_msmedxm_yes.Checked = True
        Me.Rbt_msmedxm_yes.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbt_msmedxm_yes.ForeColor = System.Drawing.Color.Black
        Me.Rbt_msmedxm_yes.Location = New System.Drawing.Point(230, 185)
        Me.Rbt_msmedxm_yes.Name = "Rbt_msmedxm_yes"
        Me.Rbt_msmedxm_yes.Size = New System.Drawing.Size(14, 13)
        Me.Rbt_msmedxm_yes.TabIndex = 68
        Me.Rbt_msmedxm_yes.TabStop = True
        Me.Rbt_msmedxm_yes.Text = "Yes"
        Me.Rbt_msmedxm_yes.UseVisualStyleBackColor = True
        '
        'Rbt_msmedxm_no
        '
        Me.Rbt_msmedxm_no.AutoSize = True
        Me.Rbt_msmedxm_no.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbt_msmedxm_no.ForeColor = System.Drawing.Color.Black
        Me.Rbt_msmedxm_no.Location = New System.Drawing.Point(262, 186)
        Me.Rbt_msmedxm_no.Name = "Rbt_msmedxm_no"
        Me.Rbt_msmedxm_no.Size = New System.Drawing.Size(13, 12)
        Me.Rbt_msmedxm_no.TabIndex = 67
        Me.Rbt_msmedxm_no.Text = "No"
        Me.Rbt_msmedxm_no.UseVisualStyleBackColor = True
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(590, -294)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(22, 18)
        Me.Label54.TabIndex = 46
        Me.Label54.Tag = ""
        Me.Label54.Text = "as"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(404, -294)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(178, 18)
        Me.Label55.TabIndex = 45
        Me.Label55.Tag = "||"
        Me.Label55.Text = "am Notice of change to be file"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(21, -294)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(218, 18)
        Me.Label56.TabIndex = 44
        Me.Label56.Tag = "||"
        Me.Label56.Text = "w not specified whether p.m or a.m"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(83, -327)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(221, 18)
        Me.Label57.TabIndex = 43
        Me.Label57.Tag = "||"
        Me.Label57.Text = "st which is available in the softw"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Red
        Me.Label58.Location = New System.Drawing.Point(8, -294)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(8, 18)
        Me.Label58.TabIndex = 42
        Me.Label58.Tag = "||"
        Me.Label58.Text = "am Notice of change to be file"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(590, -34)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(22, 18)
        Me.Label59.TabIndex = 41
        Me.Label59.Tag = ""
        Me.Label59.Text = "as"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Red
        Me.Label60.Location = New System.Drawing.Point(404, -34)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(178, 18)
        Me.Label60.TabIndex = 40
        Me.Label60.Tag = "||"
        Me.Label60.Text = "am Notice of change to be file"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(21, -34)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(218, 18)
        Me.Label61.TabIndex = 39
        Me.Label61.Tag = "||"
        Me.Label61.Text = "w not specified whether p.m or a.m"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(83, -79)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(221, 18)
        Me.Label66.TabIndex = 38
        Me.Label66.Tag = ""
        Me.Label66.Text = "st which is available in the softw"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(8, -34)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(8, 18)
        Me.Label67.TabIndex = 37
        Me.Label67.Tag = ""
        Me.Label67.Text = "."
        '
        'Udrow_Gooddm_edate
        '
        Me.Udrow_Gooddm_edate.Checked = False
        Me.Udrow_Gooddm_edate.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Udrow_Gooddm_edate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Udrow_Gooddm_edate.Location = New System.Drawing.Point(222, 14)
        Me.Udrow_Gooddm_edate.Name = "Udrow_Gooddm_edate"
        Me.Udrow_Gooddm_edate.ShowCheckBox = True
        Me.Udrow_Gooddm_edate.Size = New System.Drawing.Size(122, 24)
        Me.Udrow_Gooddm_edate.TabIndex = 35
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(590, -61)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(22, 18)
        Me.Label68.TabIndex = 36
        Me.Label68.Tag = "||"
        Me.Label68.Text = "as"
        '
        'Udrow_Stard_sdate
        '
        Me.Udrow_Stard_sdate.Checked = False
        Me.Udrow_Stard_sdate.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Udrow_Stard_sdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Udrow_Stard_sdate.Location = New System.Drawing.Point(222, -134)
        Me.Udrow_Stard_sdate.Name = "Udrow_Stard_sdate"
        Me.Udrow_Stard_sdate.ShowCheckBox = True
        Me.Udrow_Stard_sdate.Size = New System.Drawing.Size(122, 24)
        Me.Udrow_Stard_sdate.TabIndex = 33
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Red
        Me.Label69.Location = New System.Drawing.Point(404, -61)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(178, 18)
        Me.Label69.TabIndex = 34
        Me.Label69.Tag = "||"
        Me.Label69.Text = "am Notice of change to be file"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Rbt_argo_no)
        Me.GroupBox19.Controls.Add(Me.Rbt_argo_yes)
        Me.GroupBox19.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox19.Location = New System.Drawing.Point(100, -278)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(300, 100)
        Me.GroupBox19.TabIndex = 16
        Me.GroupBox19.TabStop = False
        '
        'Rbt_argo_no
        '
        Me.Rbt_argo_no.AutoSize = True
        Me.Rbt_argo_no.Checked = True
        Me.Rbt_argo_no.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbt_argo_no.ForeColor = System.Drawing.Color.Black
        Me.Rbt_argo_no.Location = New System.Drawing.Point(229, 180)
        Me.Rbt_argo_no.Name = "Rbt_argo_no"
        Me.Rbt_argo_no.Size = New System.Drawing.Size(14, 13)
        Me.Rbt_argo_no.TabIndex = 90
        Me.Rbt_argo_no.TabStop = True
        Me.Rbt_argo_no.Text = "No"
        Me.Rbt_argo_no.UseVisualStyleBackColor = True
        '
        'Rbt_argo_yes
        '
        Me.Rbt_argo_yes.AutoSize = True
        Me.Rbt_argo_yes.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbt_argo_yes.ForeColor = System.Drawing.Color.Black
        Me.Rbt_argo_yes.Location = New System.Drawing.Point(261, 180)
        Me.Rbt_argo_yes.Name = "Rbt_argo_yes"
        Me.Rbt_argo_yes.Size = New System.Drawing.Size(13, 12)
        Me.Rbt_argo_yes.TabIndex = 91
        Me.Rbt_argo_yes.Text = "Yes"
        Me.Rbt_argo_yes.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(360, -168)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(22, 18)
        Me.Label52.TabIndex = 89
        Me.Label52.Tag = ""
        Me.Label52.Text = "as"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(248, -168)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(103, 18)
        Me.Label53.TabIndex = 88
        Me.Label53.Tag = ""
        Me.Label53.Text = "Notification for"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(53, -168)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(150, 18)
        Me.Label51.TabIndex = 87
        Me.Label51.Tag = ""
        Me.Label51.Text = "is not specified under"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(26, -201)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(221, 18)
        Me.Label50.TabIndex = 86
        Me.Label50.Tag = ""
        Me.Label50.Text = "st which is available in the softw"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(8, -168)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(57, 18)
        Me.Label76.TabIndex = 92
        Me.Label76.Tag = ""
        Me.Label76.Text = "Label76"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(400, -168)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(57, 18)
        Me.Label77.TabIndex = 93
        Me.Label77.Tag = "||"
        Me.Label77.Text = "Label77"
        '
        'Udrow_WebTextBox3
        '
        Me.Udrow_WebTextBox3.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.ON
        Me.Udrow_WebTextBox3.BackColor = System.Drawing.Color.White
        Me.Udrow_WebTextBox3.Backcolor1 = System.Drawing.Color.White
        Me.Udrow_WebTextBox3.ConnectToListView = False
        Me.Udrow_WebTextBox3.CustomInputTypeString = Nothing
        Me.Udrow_WebTextBox3.EnterColor = System.Drawing.Color.White
        Me.Udrow_WebTextBox3.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Udrow_WebTextBox3.EnterForeColor = System.Drawing.Color.Black
        Me.Udrow_WebTextBox3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Udrow_WebTextBox3.ForeColor = System.Drawing.Color.Black
        Me.Udrow_WebTextBox3.HelpString = ""
        Me.Udrow_WebTextBox3.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DIGIT
        Me.Udrow_WebTextBox3.IsValidated = False
        Me.Udrow_WebTextBox3.LeaveColor = System.Drawing.Color.White
        Me.Udrow_WebTextBox3.LeaveFocusColor = System.Drawing.Color.White
        Me.Udrow_WebTextBox3.LeaveForeColor = System.Drawing.Color.Black
        Me.Udrow_WebTextBox3.ListView = Nothing
        Me.Udrow_WebTextBox3.Location = New System.Drawing.Point(4, -199)
        Me.Udrow_WebTextBox3.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Udrow_WebTextBox3.MandatoryField = False
        Me.Udrow_WebTextBox3.Max = Nothing
        Me.Udrow_WebTextBox3.Min = Nothing
        Me.Udrow_WebTextBox3.Name = "Udrow_WebTextBox3"
        Me.Udrow_WebTextBox3.OnEnterBackMoveFocus = False
        Me.Udrow_WebTextBox3.OnLeftRightMoveFocus = False
        Me.Udrow_WebTextBox3.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.MONEY
        Me.Udrow_WebTextBox3.RegularExpression = Nothing
        Me.Udrow_WebTextBox3.RegularExpressionErrorMessage = Nothing
        Me.Udrow_WebTextBox3.SearchColumnIndex = 0
        Me.Udrow_WebTextBox3.ShowHelp = False
        Me.Udrow_WebTextBox3.ShowMessage = False
        Me.Udrow_WebTextBox3.Size = New System.Drawing.Size(83, 24)
        Me.Udrow_WebTextBox3.TabIndex = 85
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(5, -154)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(317, 18)
        Me.Label49.TabIndex = 84
        Me.Label49.Tag = "||"
        Me.Label49.Text = "No Notification under this head in the system."
        '
        'Udrow_WebTextBox2
        '
        Me.Udrow_WebTextBox2.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.ON
        Me.Udrow_WebTextBox2.BackColor = System.Drawing.Color.White
        Me.Udrow_WebTextBox2.Backcolor1 = System.Drawing.Color.White
        Me.Udrow_WebTextBox2.ConnectToListView = False
        Me.Udrow_WebTextBox2.CustomInputTypeString = Nothing
        Me.Udrow_WebTextBox2.EnterColor = System.Drawing.Color.White
        Me.Udrow_WebTextBox2.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Udrow_WebTextBox2.EnterForeColor = System.Drawing.Color.Black
        Me.Udrow_WebTextBox2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Udrow_WebTextBox2.ForeColor = System.Drawing.Color.Black
        Me.Udrow_WebTextBox2.HelpString = ""
        Me.Udrow_WebTextBox2.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DIGIT
        Me.Udrow_WebTextBox2.IsValidated = False
        Me.Udrow_WebTextBox2.LeaveColor = System.Drawing.Color.White
        Me.Udrow_WebTextBox2.LeaveFocusColor = System.Drawing.Color.White
        Me.Udrow_WebTextBox2.LeaveForeColor = System.Drawing.Color.Black
        Me.Udrow_WebTextBox2.ListView = Nothing
        Me.Udrow_WebTextBox2.Location = New System.Drawing.Point(54, -133)
        Me.Udrow_WebTextBox2.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Udrow_WebTextBox2.MandatoryField = False
        Me.Udrow_WebTextBox2.Max = Nothing
        Me.Udrow_WebTextBox2.Min = Nothing
        Me.Udrow_WebTextBox2.Name = "Udrow_WebTextBox2"
        Me.Udrow_WebTextBox2.OnEnterBackMoveFocus = False
        Me.Udrow_WebTextBox2.OnLeftRightMoveFocus = False
        Me.Udrow_WebTextBox2.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.MONEY
        Me.Udrow_WebTextBox2.RegularExpression = Nothing
        Me.Udrow_WebTextBox2.RegularExpressionErrorMessage = Nothing
        Me.Udrow_WebTextBox2.SearchColumnIndex = 0
        Me.Udrow_WebTextBox2.ShowHelp = False
        Me.Udrow_WebTextBox2.ShowMessage = False
        Me.Udrow_WebTextBox2.Size = New System.Drawing.Size(83, 24)
        Me.Udrow_WebTextBox2.TabIndex = 83
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(7, -21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(317, 18)
        Me.Label11.TabIndex = 82
        Me.Label11.Tag = "|Yet to comply with certain condition|"
        Me.Label11.Text = "No Notification under this head in the system."
        '
        'BTN_auto_pull
        '
        Me.BTN_auto_pull.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_auto_pull.ForeColor = System.Drawing.Color.Black
        Me.BTN_auto_pull.Location = New System.Drawing.Point(575, -39)
        Me.BTN_auto_pull.Name = "BTN_auto_pull"
        Me.BTN_auto_pull.Size = New System.Drawing.Size(65, 24)
        Me.BTN_auto_pull.TabIndex = 81
        Me.BTN_auto_pull.Text = "Refresh"
        Me.BTN_auto_pull.UseVisualStyleBackColor = True
        '
        'Udrow_WebTextBox1
        '
        Me.Udrow_WebTextBox1.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.ON
        Me.Udrow_WebTextBox1.BackColor = System.Drawing.Color.White
        Me.Udrow_WebTextBox1.Backcolor1 = System.Drawing.Color.White
        Me.Udrow_WebTextBox1.ConnectToListView = False
        Me.Udrow_WebTextBox1.CustomInputTypeString = Nothing
        Me.Udrow_WebTextBox1.EnterColor = System.Drawing.Color.White
        Me.Udrow_WebTextBox1.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Udrow_WebTextBox1.EnterForeColor = System.Drawing.Color.Black
        Me.Udrow_WebTextBox1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Udrow_WebTextBox1.ForeColor = System.Drawing.Color.Black
        Me.Udrow_WebTextBox1.HelpString = ""
        Me.Udrow_WebTextBox1.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DIGIT
        Me.Udrow_WebTextBox1.IsValidated = False
        Me.Udrow_WebTextBox1.LeaveColor = System.Drawing.Color.White
        Me.Udrow_WebTextBox1.LeaveFocusColor = System.Drawing.Color.White
        Me.Udrow_WebTextBox1.LeaveForeColor = System.Drawing.Color.Black
        Me.Udrow_WebTextBox1.ListView = Nothing
        Me.Udrow_WebTextBox1.Location = New System.Drawing.Point(3, -39)
        Me.Udrow_WebTextBox1.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Udrow_WebTextBox1.MandatoryField = False
        Me.Udrow_WebTextBox1.Max = Nothing
        Me.Udrow_WebTextBox1.MaxLength = 10
        Me.Udrow_WebTextBox1.Min = Nothing
        Me.Udrow_WebTextBox1.Name = "Udrow_WebTextBox1"
        Me.Udrow_WebTextBox1.OnEnterBackMoveFocus = False
        Me.Udrow_WebTextBox1.OnLeftRightMoveFocus = False
        Me.Udrow_WebTextBox1.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.MONEY
        Me.Udrow_WebTextBox1.RegularExpression = Nothing
        Me.Udrow_WebTextBox1.RegularExpressionErrorMessage = Nothing
        Me.Udrow_WebTextBox1.SearchColumnIndex = 0
        Me.Udrow_WebTextBox1.ShowHelp = False
        Me.Udrow_WebTextBox1.ShowMessage = False
        Me.Udrow_WebTextBox1.Size = New System.Drawing.Size(83, 24)
        Me.Udrow_WebTextBox1.TabIndex = 79
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(12, 14)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(277, 18)
        Me.Label48.TabIndex = 80
        Me.Label48.Tag = ""
        Me.Label48.Text = "Additional details in respect of the Company:"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Rbt_notice_yes)
        Me.GroupBox18.Controls.Add(Me.Rbt_notice_no)
        Me.GroupBox18.Enabled = False
        Me.GroupBox18.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox18.Location = New System.Drawing.Point(100, -366)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(300, 100)
        Me.GroupBox18.TabIndex = 15
        Me.GroupBox18.TabStop = False
        '
        'Rbt_notice_yes
        '
        Me.Rbt_notice_yes.AutoSize = True
        Me.Rbt_notice_yes.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbt_notice_yes.ForeColor = System.Drawing.Color.Black
        Me.Rbt_notice_yes.Location = New System.Drawing.Point(229, 180)
        Me.Rbt_notice_yes.Name = "Rbt_notice_yes"
        Me.Rbt_notice_yes.Size = New System.Drawing.Size(14, 13)
        Me.Rbt_notice_yes.TabIndex = 95
        Me.Rbt_notice_yes.Text = "Yes"
        Me.Rbt_notice_yes.UseVisualStyleBackColor = True
        '
        'Rbt_notice_no
        '
        Me.Rbt_notice_no.AutoSize = True
        Me.Rbt_notice_no.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbt_notice_no.ForeColor = System.Drawing.Color.Black
        Me.Rbt_notice_no.Location = New System.Drawing.Point(261, 180)
        Me.Rbt_notice_no.Name = "Rbt_notice_no"
        Me.Rbt_notice_no.Size = New System.Drawing.Size(13, 12)
        Me.Rbt_notice_no.TabIndex = 94
        Me.Rbt_notice_no.Text = "No"
        Me.Rbt_notice_no.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(590, -28)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(22, 18)
        Me.Label46.TabIndex = 43
        Me.Label46.Tag = "||"
        Me.Label46.Text = "as"
        '
        'Udrow_Notice_edate
        '
        Me.Udrow_Notice_edate.Checked = False
        Me.Udrow_Notice_edate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Udrow_Notice_edate.Location = New System.Drawing.Point(222, 8)
        Me.Udrow_Notice_edate.Name = "Udrow_Notice_edate"
        Me.Udrow_Notice_edate.ShowCheckBox = True
        Me.Udrow_Notice_edate.Size = New System.Drawing.Size(122, 24)
        Me.Udrow_Notice_edate.TabIndex = 41
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(404, -28)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(178, 18)
        Me.Label47.TabIndex = 42
        Me.Label47.Tag = "||"
        Me.Label47.Text = "am Notice of change to be file"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(21, -55)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(218, 18)
        Me.Label72.TabIndex = 40
        Me.Label72.Tag = "||"
        Me.Label72.Text = "w not specified whether p.m or a.m"
        '
        'Udrow_Notice_sdate
        '
        Me.Udrow_Notice_sdate.Checked = False
        Me.Udrow_Notice_sdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Udrow_Notice_sdate.Location = New System.Drawing.Point(222, -20)
        Me.Udrow_Notice_sdate.Name = "Udrow_Notice_sdate"
        Me.Udrow_Notice_sdate.ShowCheckBox = True
        Me.Udrow_Notice_sdate.Size = New System.Drawing.Size(122, 24)
        Me.Udrow_Notice_sdate.TabIndex = 96
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(21, -20)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(57, 18)
        Me.Label78.TabIndex = 97
        Me.Label78.Tag = ""
        Me.Label78.Text = "Label78"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(885, 544)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Net Worth of the Company.(Applicable for NBFCs having CIC-NBFC)"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.GroupBox23)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Button7)
        Me.GroupBox2.Controls.Add(Me.GroupBox10)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.txt_guartor_debt)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.GroupBox9)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.Label79)
        Me.GroupBox2.Controls.Add(Me.Label80)
        Me.GroupBox2.Controls.Add(Me.DataGridView2)
        Me.GroupBox2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(-1, 1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(886, 543)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = Global.NORROTIA.My.Resources.Resources.xls1
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.Location = New System.Drawing.Point(784, 516)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(93, 23)
        Me.Button3.TabIndex = 22
        Me.Button3.Text = "Export to Excel"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.Location = New System.Drawing.Point(743, 516)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(40, 23)
        Me.Button2.TabIndex = 21
        Me.Button2.Text = "Clear"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.AxSpreadsheet2)
        Me.GroupBox23.Location = New System.Drawing.Point(3, 197)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(866, 308)
        Me.GroupBox23.TabIndex = 19
        Me.GroupBox23.TabStop = False
        '
        'AxSpreadsheet2
        '
        Me.AxSpreadsheet2.AllowDrop = True
        Me.AxSpreadsheet2.DataSource = Nothing
        Me.AxSpreadsheet2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxSpreadsheet2.Enabled = True
        Me.AxSpreadsheet2.Location = New System.Drawing.Point(3, 16)
        Me.AxSpreadsheet2.Name = "AxSpreadsheet2"
        Me.AxSpreadsheet2.OcxState = CType(resources.GetObject("AxSpreadsheet2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxSpreadsheet2.Size = New System.Drawing.Size(860, 289)
        Me.AxSpreadsheet2.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(531, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(178, 18)
        Me.Label3.TabIndex = 21
        Me.Label3.Tag = ""
        Me.Label3.Text = "Click here to start manually"
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Location = New System.Drawing.Point(786, 31)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(65, 24)
        Me.Button7.TabIndex = 28
        Me.Button7.Text = "Start"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.rbt_pablen_yes)
        Me.GroupBox10.Controls.Add(Me.rbt_pablen_no)
        Me.GroupBox10.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(5, 107)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(862, 93)
        Me.GroupBox10.TabIndex = 2
        Me.GroupBox10.TabStop = False
        '
        'rbt_pablen_yes
        '
        Me.rbt_pablen_yes.AutoSize = True
        Me.rbt_pablen_yes.Checked = True
        Me.rbt_pablen_yes.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt_pablen_yes.Location = New System.Drawing.Point(487, 63)
        Me.rbt_pablen_yes.Name = "rbt_pablen_yes"
        Me.rbt_pablen_yes.Size = New System.Drawing.Size(35, 22)
        Me.rbt_pablen_yes.TabIndex = 24
        Me.rbt_pablen_yes.TabStop = True
        Me.rbt_pablen_yes.Text = "Yes"
        Me.rbt_pablen_yes.UseVisualStyleBackColor = True
        '
        'rbt_pablen_no
        '
        Me.rbt_pablen_no.AutoSize = True
        Me.rbt_pablen_no.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt_pablen_no.Location = New System.Drawing.Point(438, 63)
        Me.rbt_pablen_no.Name = "rbt_pablen_no"
        Me.rbt_pablen_no.Size = New System.Drawing.Size(34, 22)
        Me.rbt_pablen_no.TabIndex = 23
        Me.rbt_pablen_no.Text = "No"
        Me.rbt_pablen_no.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(5, 68)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(615, 18)
        Me.Label45.TabIndex = 44
        Me.Label45.Tag = "Label45"
        Me.Label45.Text = "(b) Is applicable fraction (aforementioned portion of IND AS computed Net Owned Funds) based on guaranteed / obligatory debt securities issued by the Company?"
        '
        'txt_guartor_debt
        '
        Me.txt_guartor_debt.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.ON
        Me.txt_guartor_debt.BackColor = System.Drawing.Color.White
        Me.txt_guartor_debt.Backcolor1 = System.Drawing.Color.White
        Me.txt_guartor_debt.ConnectToListView = False
        Me.txt_guartor_debt.CustomInputTypeString = Nothing
        Me.txt_guartor_debt.EnterColor = System.Drawing.Color.White
        Me.txt_guartor_debt.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_guartor_debt.EnterForeColor = System.Drawing.Color.Black
        Me.txt_guartor_debt.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_guartor_debt.ForeColor = System.Drawing.Color.Black
        Me.txt_guartor_debt.HelpString = ""
        Me.txt_guartor_debt.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DIGIT
        Me.txt_guartor_debt.IsValidated = False
        Me.txt_guartor_debt.LeaveColor = System.Drawing.Color.White
        Me.txt_guartor_debt.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_guartor_debt.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_guartor_debt.ListView = Nothing
        Me.txt_guartor_debt.Location = New System.Drawing.Point(729, 65)
        Me.txt_guartor_debt.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_guartor_debt.MandatoryField = False
        Me.txt_guartor_debt.Max = Nothing
        Me.txt_guartor_debt.Min = Nothing
        Me.txt_guartor_debt.Name = "txt_guartor_debt"
        Me.txt_guartor_debt.OnEnterBackMoveFocus = False
        Me.txt_guartor_debt.OnLeftRightMoveFocus = False
        Me.txt_guartor_debt.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.MONEY
        Me.txt_guartor_debt.RegularExpression = Nothing
        Me.txt_guartor_debt.RegularExpressionErrorMessage = Nothing
        Me.txt_guartor_debt.SearchColumnIndex = 0
        Me.txt_guartor_debt.ShowHelp = False
        Me.txt_guartor_debt.ShowMessage = False
        Me.txt_guartor_debt.Size = New System.Drawing.Size(111, 24)
        Me.txt_guartor_debt.TabIndex = 43
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(5, 32)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(554, 18)
        Me.Label43.TabIndex = 41
        Me.Label43.Tag = "||"
        Me.Label43.Text = "(a) Has the Company issued any guaranteed/ obligatory debt securities like non-cashable redeemable preference shares?"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.rbt_liabill_yes)
        Me.GroupBox9.Controls.Add(Me.rbt_liabill_no)
        Me.GroupBox9.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(3, 19)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(864, 85)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        '
        'rbt_liabill_yes
        '
        Me.rbt_liabill_yes.AutoSize = True
        Me.rbt_liabill_yes.Checked = True
        Me.rbt_liabill_yes.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt_liabill_yes.Location = New System.Drawing.Point(455, 60)
        Me.rbt_liabill_yes.Name = "rbt_liabill_yes"
        Me.rbt_liabill_yes.Size = New System.Drawing.Size(39, 22)
        Me.rbt_liabill_yes.TabIndex = 20
        Me.rbt_liabill_yes.TabStop = True
        Me.rbt_liabill_yes.Text = "Yes"
        Me.rbt_liabill_yes.UseVisualStyleBackColor = True
        '
        'rbt_liabill_no
        '
        Me.rbt_liabill_no.AutoSize = True
        Me.rbt_liabill_no.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt_liabill_no.Location = New System.Drawing.Point(405, 58)
        Me.rbt_liabill_no.Name = "rbt_liabill_no"
        Me.rbt_liabill_no.Size = New System.Drawing.Size(34, 22)
        Me.rbt_liabill_no.TabIndex = 19
        Me.rbt_liabill_no.Text = "No"
        Me.rbt_liabill_no.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(14, -121)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(155, 18)
        Me.Label37.TabIndex = 12
        Me.Label37.Tag = "||"
        Me.Label37.Text = "Is the treatment policy"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(3, -96)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(384, 18)
        Me.Label38.TabIndex = 11
        Me.Label38.Text = "No entry under this head in the system. It is advisable to update the same."
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(3, -138)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(384, 18)
        Me.Label39.TabIndex = 10
        Me.Label39.Text = "No entry under this head in the system. It is advisable to update the same."
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(187, -122)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(79, 18)
        Me.Label40.TabIndex = 7
        Me.Label40.Text = "Confirmed?"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(4, 59)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(396, 18)
        Me.Label41.TabIndex = 18
        Me.Label41.Text = "(II) Is the treatment policy stated in revenue recognition policy correct?"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(2, 12)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(229, 18)
        Me.Label42.TabIndex = 17
        Me.Label42.Text = "(I) Is the balance sheet classified?"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(4, 150)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(57, 18)
        Me.Label79.TabIndex = 23
        Me.Label79.Text = "Label79"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(4, 175)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(57, 18)
        Me.Label80.TabIndex = 24
        Me.Label80.Text = "Label80"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToDeleteRows = False
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView2.ChangeEscape = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.stckDataGridViewComboBoxColumn, Me.RankDataGridViewComboBoxColumn, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5})
        Me.DataGridView2.DataColumns = Nothing
        Me.DataGridView2.DataColumnsTable = Nothing
        Me.DataGridView2.DataConnection = Nothing
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView2.Location = New System.Drawing.Point(6, 284)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersVisible = False
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView2.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView2.Size = New System.Drawing.Size(45, 28)
        Me.DataGridView2.TabIndex = 8
        '
        'stckDataGridViewComboBoxColumn
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.stckDataGridViewComboBoxColumn.DefaultCellStyle = DataGridViewCellStyle10
        Me.stckDataGridViewComboBoxColumn.HeaderText = "Stock"
        Me.stckDataGridViewComboBoxColumn.Name = "stck"
        Me.stckDataGridViewComboBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.stckDataGridViewComboBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.stckDataGridViewComboBoxColumn.Width = 200
        '
        'RankDataGridViewComboBoxColumn
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.RankDataGridViewComboBoxColumn.DefaultCellStyle = DataGridViewCellStyle11
        Me.RankDataGridViewComboBoxColumn.HeaderText = "Rank"
        Me.RankDataGridViewComboBoxColumn.Name = "Rank"
        Me.RankDataGridViewComboBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RankDataGridViewComboBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.RankDataGridViewComboBoxColumn.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn4.HeaderText = "Remarks"
        Me.DataGridViewTextBoxColumn4.Name = "remarks"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn5.Name = "amount_value"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(885, 544)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Provisions For Depreciation, Renewal Or Diminution In The Value Of Investments."
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.Controls.Add(Me.Button11)
        Me.GroupBox8.Controls.Add(Me.Button12)
        Me.GroupBox8.Controls.Add(Me.Button13)
        Me.GroupBox8.Controls.Add(Me.Button14)
        Me.GroupBox8.Controls.Add(Me.Button15)
        Me.GroupBox8.Controls.Add(Me.Button16)
        Me.GroupBox8.Controls.Add(Me.GroupBox16)
        Me.GroupBox8.Controls.Add(Me.Label14)
        Me.GroupBox8.Controls.Add(Me.GroupBox5)
        Me.GroupBox8.Controls.Add(Me.Label21)
        Me.GroupBox8.Controls.Add(Me.Label81)
        Me.GroupBox8.Controls.Add(Me.GroupBox6)
        Me.GroupBox8.Controls.Add(Me.Label22)
        Me.GroupBox8.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(-1, 3)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(887, 543)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Transparent
        Me.Button11.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Image = Global.NORROTIA.My.Resources.Resources.xls1
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button11.Location = New System.Drawing.Point(-309, 225)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(40, 23)
        Me.Button11.TabIndex = 16
        Me.Button11.Text = "Export to Excel"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.Transparent
        Me.Button12.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Image = Global.NORROTIA.My.Resources.Resources.xls1
        Me.Button12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button12.Location = New System.Drawing.Point(845, 517)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(40, 23)
        Me.Button12.TabIndex = 22
        Me.Button12.Text = "Export to Excel"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Transparent
        Me.Button13.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Image = Global.NORROTIA.My.Resources.Resources.xls1
        Me.Button13.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button13.Location = New System.Drawing.Point(-309, 335)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(40, 23)
        Me.Button13.TabIndex = 20
        Me.Button13.Text = "Export to Excel"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.Button14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button14.Location = New System.Drawing.Point(706, 191)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(65, 24)
        Me.Button14.TabIndex = 29
        Me.Button14.Text = "Clear"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.Button15.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button15.Location = New System.Drawing.Point(353, 22)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(65, 24)
        Me.Button15.TabIndex = 30
        Me.Button15.Text = "Clear"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.Button16.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button16.Location = New System.Drawing.Point(780, -132)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(65, 24)
        Me.Button16.TabIndex = 31
        Me.Button16.Text = "Clear"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.AxSpreadsheet3)
        Me.GroupBox16.Location = New System.Drawing.Point(7, 265)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(864, 224)
        Me.GroupBox16.TabIndex = 2
        Me.GroupBox16.TabStop = False
        '
        'AxSpreadsheet3
        '
        Me.AxSpreadsheet3.AllowDrop = True
        Me.AxSpreadsheet3.DataSource = Nothing
        Me.AxSpreadsheet3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxSpreadsheet3.Enabled = True
        Me.AxSpreadsheet3.Location = New System.Drawing.Point(3, 16)
        Me.AxSpreadsheet3.Name = "AxSpreadsheet3"
        Me.AxSpreadsheet3.OcxState = CType(resources.GetObject("AxSpreadsheet3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxSpreadsheet3.Size = New System.Drawing.Size(858, 205)
        Me.AxSpreadsheet3.TabIndex = 20
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(267, -26)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(615, 18)
        Me.Label14.TabIndex = 11
        Me.Label14.Tag = "||"
        Me.Label14.Text = "(b) If Yes, please insert overall net loss including movement in Diminution in Value of Investments in the statement of Profit and Loss"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.AxSpreadsheet1)
        Me.GroupBox5.Location = New System.Drawing.Point(7, 20)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(340, 245)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        '
        'AxSpreadsheet1
        '
        Me.AxSpreadsheet1.AllowDrop = True
        Me.AxSpreadsheet1.DataSource = Nothing
        Me.AxSpreadsheet1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxSpreadsheet1.Enabled = True
        Me.AxSpreadsheet1.Location = New System.Drawing.Point(3, 16)
        Me.AxSpreadsheet1.Name = "AxSpreadsheet1"
        Me.AxSpreadsheet1.OcxState = CType(resources.GetObject("AxSpreadsheet1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxSpreadsheet1.Size = New System.Drawing.Size(334, 226)
        Me.AxSpreadsheet1.TabIndex = 11
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(7, 3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(79, 18)
        Me.Label21.TabIndex = 1
        Me.Label21.Tag = "||"
        Me.Label21.Text = "Confirmed?"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(360, 3)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(57, 18)
        Me.Label81.TabIndex = 18
        Me.Label81.Tag = ""
        Me.Label81.Text = "Label81"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.AxSpreadsheet5)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 265)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(864, 224)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        '
        'AxSpreadsheet5
        '
        Me.AxSpreadsheet5.AllowDrop = True
        Me.AxSpreadsheet5.DataSource = Nothing
        Me.AxSpreadsheet5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxSpreadsheet5.Enabled = True
        Me.AxSpreadsheet5.Location = New System.Drawing.Point(3, 16)
        Me.AxSpreadsheet5.Name = "AxSpreadsheet5"
        Me.AxSpreadsheet5.OcxState = CType(resources.GetObject("AxSpreadsheet5.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxSpreadsheet5.Size = New System.Drawing.Size(858, 205)
        Me.AxSpreadsheet5.TabIndex = 20
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(7, 249)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(79, 18)
        Me.Label22.TabIndex = 17
        Me.Label22.Tag = "||"
        Me.Label22.Text = "Confirmed?"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox7)
        Me.TabPage4.Controls.Add(Me.GroupBox1_1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(885, 544)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Dealing in or holding investments in the name of any person other than in its name."
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label25)
        Me.GroupBox7.Controls.Add(Me.txt_budg_macy)
        Me.GroupBox7.Controls.Add(Me.combo_conf)
        Me.GroupBox7.Controls.Add(Me.Label27)
        Me.GroupBox7.Controls.Add(Me.Label26)
        Me.GroupBox7.Controls.Add(Me.Label23)
        Me.GroupBox7.Controls.Add(Me.dtp_report_date)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Controls.Add(Me.combo_cpname)
        Me.GroupBox7.Controls.Add(Me.Label30)
        Me.GroupBox7.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(876, 537)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(334, 226)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(480, 18)
        Me.Label25.TabIndex = 96
        Me.Label25.Tag = "|Yet to comply with certain condition|"
        Me.Label25.Text = "Is the report correct based on Companies (Indian Accouting) Rules 2015? If no"
        '
        'txt_budg_macy
        '
        Me.txt_budg_macy.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.ON
        Me.txt_budg_macy.BackColor = System.Drawing.Color.White
        Me.txt_budg_macy.Backcolor1 = System.Drawing.Color.White
        Me.txt_budg_macy.ConnectToListView = False
        Me.txt_budg_macy.CustomInputTypeString = Nothing
        Me.txt_budg_macy.EnterColor = System.Drawing.Color.White
        Me.txt_budg_macy.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_budg_macy.EnterForeColor = System.Drawing.Color.Black
        Me.txt_budg_macy.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_budg_macy.ForeColor = System.Drawing.Color.Black
        Me.txt_budg_macy.HelpString = ""
        Me.txt_budg_macy.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.DIGIT
        Me.txt_budg_macy.IsValidated = False
        Me.txt_budg_macy.LeaveColor = System.Drawing.Color.White
        Me.txt_budg_macy.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_budg_macy.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_budg_macy.ListView = Nothing
        Me.txt_budg_macy.Location = New System.Drawing.Point(558, -109)
        Me.txt_budg_macy.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_budg_macy.MandatoryField = False
        Me.txt_budg_macy.Max = Nothing
        Me.txt_budg_macy.Min = Nothing
        Me.txt_budg_macy.Name = "txt_budg_macy"
        Me.txt_budg_macy.OnEnterBackMoveFocus = False
        Me.txt_budg_macy.OnLeftRightMoveFocus = False
        Me.txt_budg_macy.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.MONEY
        Me.txt_budg_macy.RegularExpression = Nothing
        Me.txt_budg_macy.RegularExpressionErrorMessage = Nothing
        Me.txt_budg_macy.SearchColumnIndex = 0
        Me.txt_budg_macy.ShowHelp = False
        Me.txt_budg_macy.ShowMessage = False
        Me.txt_budg_macy.Size = New System.Drawing.Size(85, 24)
        Me.txt_budg_macy.TabIndex = 95
        Me.txt_budg_macy.Text = "Select"
        Me.txt_budg_macy.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'combo_conf
        '
        Me.combo_conf.BackColor = System.Drawing.Color.White
        BalloonToolTip1.BackColor = CType(65763, Long)
        BalloonToolTip1.Centered = False
        BalloonToolTip1.DelayTime = 0
        BalloonToolTip1.ForeColor = CType(2016, Long)
        BalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.None
        BalloonToolTip1.PopupOnDemand = False
        BalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.Custom
        BalloonToolTip1.TipFont = Nothing
        BalloonToolTip1.TipText = Nothing
        BalloonToolTip1.Title = Nothing
        BalloonToolTip1.VisibleTime = 0
        Me.combo_conf.BaloonToolTip = BalloonToolTip1
        Me.combo_conf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_conf.EnterColor = System.Drawing.Color.Lavender
        Me.combo_conf.EnterForeColor = System.Drawing.Color.Black
        Me.combo_conf.ForeColor = System.Drawing.Color.Black
        Me.combo_conf.FormattingEnabled = True
        Me.combo_conf.LeaveColor = System.Drawing.Color.White
        Me.combo_conf.LeaveForeColor = System.Drawing.Color.Black
        Me.combo_conf.Location = New System.Drawing.Point(223, 159)
        Me.combo_conf.Name = "combo_conf"
        Me.combo_conf.OnLeftRightMoveFocus = False
        Me.combo_conf.Size = New System.Drawing.Size(123, 25)
        Me.combo_conf.TabIndex = 77
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Location = New System.Drawing.Point(378, -109)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(185, 18)
        Me.Label27.TabIndex = 89
        Me.Label27.Tag = "||"
        Me.Label27.Text = "am Notice of change to be file"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(1, -109)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(180, 18)
        Me.Label26.TabIndex = 88
        Me.Label26.Tag = "||"
        Me.Label26.Text = "(c) The Budget is presented"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(170, 3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(473, 18)
        Me.Label23.TabIndex = 32
        Me.Label23.Tag = "||"
        Me.Label23.Text = "Statutory Auditor & his firm being Chartered Acoutants, himself/ itself adhered to:"
        '
        'dtp_report_date
        '
        Me.dtp_report_date.Checked = False
        Me.dtp_report_date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_report_date.Location = New System.Drawing.Point(352, -137)
        Me.dtp_report_date.Name = "dtp_report_date"
        Me.dtp_report_date.ShowCheckBox = True
        Me.dtp_report_date.Size = New System.Drawing.Size(182, 24)
        Me.dtp_report_date.TabIndex = 54
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(400, 20)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(374, 18)
        Me.Label18.TabIndex = 33
        Me.Label18.Tag = "||"
        Me.Label18.Text = "am Notice of change to be file"
        '
        'combo_cpname
        '
        Me.combo_cpname.BackColor = System.Drawing.Color.White
        BalloonToolTip2.BackColor = CType(65763, Long)
        BalloonToolTip2.Centered = False
        BalloonToolTip2.DelayTime = 0
        BalloonToolTip2.ForeColor = CType(2016, Long)
        BalloonToolTip2.Icon = WebControl.CBalloonToolTip.ttIconType.None
        BalloonToolTip2.PopupOnDemand = False
        BalloonToolTip2.Style = WebControl.CBalloonToolTip.ttStyleEnum.Custom
        BalloonToolTip2.TipFont = Nothing
        BalloonToolTip2.TipText = Nothing
        BalloonToolTip2.Title = Nothing
        BalloonToolTip2.VisibleTime = 0
        Me.combo_cpname.BaloonToolTip = BalloonToolTip2
        Me.combo_cpname.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_cpname.EnterColor = System.Drawing.Color.Lavender
        Me.combo_cpname.EnterForeColor = System.Drawing.Color.Black
        Me.combo_cpname.ForeColor = System.Drawing.Color.Black
        Me.combo_cpname.FormattingEnabled = True
        Me.combo_cpname.LeaveColor = System.Drawing.Color.White
        Me.combo_cpname.LeaveForeColor = System.Drawing.Color.Black
        Me.combo_cpname.Location = New System.Drawing.Point(223, 49)
        Me.combo_cpname.Name = "combo_cpname"
        Me.combo_cpname.OnLeftRightMoveFocus = False
        Me.combo_cpname.Size = New System.Drawing.Size(123, 25)
        Me.combo_cpname.TabIndex = 76
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(4, 54)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(184, 18)
        Me.Label30.TabIndex = 34
        Me.Label30.Tag = "||"
        Me.Label30.Text = "(a) The same is complied with"
        '
        'GroupBox1_1
        '
        Me.GroupBox1_1.Controls.Add(Me.Label10)
        Me.GroupBox1_1.Controls.Add(Me.Label13)
        Me.GroupBox1_1.Controls.Add(Me.combo_rpt_name)
        Me.GroupBox1_1.Controls.Add(Me.Label15)
        Me.GroupBox1_1.Location = New System.Drawing.Point(4, -99)
        Me.GroupBox1_1.Name = "GroupBox1_1"
        Me.GroupBox1_1.Size = New System.Drawing.Size(868, 522)
        Me.GroupBox1_1.TabIndex = 31
        Me.GroupBox1_1.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(472, 287)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(344, 18)
        Me.Label10.TabIndex = 96
        Me.Label10.Tag = ""
        Me.Label10.Text = "Is the basis of classification of assets as NPA as per margin"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(239, -110)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(477, 18)
        Me.Label13.TabIndex = 90
        Me.Label13.Tag = "Label13"
        Me.Label13.Text = "Contd. ROSE should be a positive figure less than 1.00. If ROSE is less than Zero. then it is"
        '
        'combo_rpt_name
        '
        Me.combo_rpt_name.BackColor = System.Drawing.Color.White
        BalloonToolTip3.BackColor = CType(65763, Long)
        BalloonToolTip3.Centered = False
        BalloonToolTip3.DelayTime = 0
        BalloonToolTip3.ForeColor = CType(2016, Long)
        BalloonToolTip3.Icon = WebControl.CBalloonToolTip.ttIconType.None
        BalloonToolTip3.PopupOnDemand = False
        BalloonToolTip3.Style = WebControl.CBalloonToolTip.ttStyleEnum.Custom
        BalloonToolTip3.TipFont = Nothing
        BalloonToolTip3.TipText = Nothing
        BalloonToolTip3.Title = Nothing
        BalloonToolTip3.VisibleTime = 0
        Me.combo_rpt_name.BaloonToolTip = BalloonToolTip3
        Me.combo_rpt_name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_rpt_name.EnterColor = System.Drawing.Color.Lavender
        Me.combo_rpt_name.EnterForeColor = System.Drawing.Color.Black
        Me.combo_rpt_name.ForeColor = System.Drawing.Color.Black
        Me.combo_rpt_name.FormattingEnabled = True
        Me.combo_rpt_name.LeaveColor = System.Drawing.Color.White
        Me.combo_rpt_name.LeaveForeColor = System.Drawing.Color.Black
        Me.combo_rpt_name.Location = New System.Drawing.Point(52, -532)
        Me.combo_rpt_name.Name = "combo_rpt_name"
        Me.combo_rpt_name.OnLeftRightMoveFocus = False
        Me.combo_rpt_name.Size = New System.Drawing.Size(123, 25)
        Me.combo_rpt_name.TabIndex = 88
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(66, -502)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(779, 18)
        Me.Label15.TabIndex = 86
        Me.Label15.Tag = "||"
        Me.Label15.Text = resources.GetString("Label15.Text")
        '
        'Btn_save_validate
        '
        Me.Btn_save_validate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_save_validate.BackColor = System.Drawing.Color.Transparent
        Me.Btn_save_validate.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_save_validate.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.Btn_save_validate.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_save_validate.Location = New System.Drawing.Point(804, 576)
        Me.Btn_save_validate.Name = "Btn_save_validate"
        Me.Btn_save_validate.Size = New System.Drawing.Size(93, 24)
        Me.Btn_save_validate.TabIndex = 36
        Me.Btn_save_validate.Text = "Save"
        Me.Btn_save_validate.UseVisualStyleBackColor = False
        '
        'btn_Exit
        '
        Me.btn_Exit.BackColor = System.Drawing.Color.Transparent
        Me.btn_Exit.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Exit.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Exit.Location = New System.Drawing.Point(802, 235)
        Me.btn_Exit.Name = "btn_Exit"
        Me.btn_Exit.Size = New System.Drawing.Size(70, 24)
        Me.btn_Exit.TabIndex = 27
        Me.btn_Exit.Text = "Exit"
        Me.btn_Exit.UseVisualStyleBackColor = False
        '
        'BackgroundWorker2
        '
        Me.BackgroundWorker2.WorkerSupportsCancellation = True
        '
        'Context_Menu
        '
        Me.Context_Menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Delete_Row})
        Me.Context_Menu.Name = "Context_Menu"
        Me.Context_Menu.Size = New System.Drawing.Size(135, 26)
        '
        'Delete_Row
        '
        Me.Delete_Row.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.Delete_Row.Name = "Delete_Row"
        Me.Delete_Row.Size = New System.Drawing.Size(134, 22)
        Me.Delete_Row.Text = "Clear"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "Context_Menu"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(135, 26)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(134, 22)
        Me.ToolStripMenuItem1.Text = "Clear"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2})
        Me.ContextMenuStrip2.Name = "Context_Menu"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(135, 26)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(134, 22)
        Me.ToolStripMenuItem2.Text = "Clear"
        '
        'Button10
        '
        Me.Button10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button10.BackColor = System.Drawing.Color.Transparent
        Me.Button10.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Image = Global.NORROTIA.My.Resources.Resources.Report
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button10.Location = New System.Drawing.Point(517, 576)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(140, 24)
        Me.Button10.TabIndex = 35
        Me.Button10.Text = "Generate XBRL"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Btn_import_excel
        '
        Me.Btn_import_excel.BackColor = System.Drawing.Color.Transparent
        Me.Btn_import_excel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_import_excel.Image = Global.NORROTIA.My.Resources.Resources.Import
        Me.Btn_import_excel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_import_excel.Location = New System.Drawing.Point(943, 263)
        Me.Btn_import_excel.Name = "Btn_import_excel"
        Me.Btn_import_excel.Size = New System.Drawing.Size(102, 24)
        Me.Btn_import_excel.TabIndex = 28
        Me.Btn_import_excel.Text = "Import Excel"
        Me.Btn_import_excel.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Maroon
        Me.Label9.Location = New System.Drawing.Point(9, -18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 18)
        Me.Label9.TabIndex = 20
        Me.Label9.Tag = ""
        Me.Label9.Text = "Control"
        '
        'btn_back
        '
        Me.btn_back.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_back.BackColor = System.Drawing.Color.Transparent
        Me.btn_back.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_back.Image = Global.NORROTIA.My.Resources.Resources.left
        Me.btn_back.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_back.Location = New System.Drawing.Point(597, 578)
        Me.btn_back.Name = "btn_back"
        Me.btn_back.Size = New System.Drawing.Size(99, 24)
        Me.btn_back.TabIndex = 25
        Me.btn_back.Text = "Previous"
        Me.btn_back.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Maroon
        Me.Label20.Location = New System.Drawing.Point(76, 504)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 18)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "Cross -"
        '
        'Btn_Next_Tab
        '
        Me.Btn_Next_Tab.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_Next_Tab.BackColor = System.Drawing.Color.Transparent
        Me.Btn_Next_Tab.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Next_Tab.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_Next_Tab.Location = New System.Drawing.Point(696, 578)
        Me.Btn_Next_Tab.Name = "Btn_Next_Tab"
        Me.Btn_Next_Tab.Size = New System.Drawing.Size(68, 24)
        Me.Btn_Next_Tab.TabIndex = 26
        Me.Btn_Next_Tab.Text = "Next"
        Me.Btn_Next_Tab.UseVisualStyleBackColor = False
        '
        'Frm_genrateMGT7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(894, 604)
        Me.Controls.Add(Me.Btn_Next_Tab)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.btn_back)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Btn_import_excel)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Btn_save_validate)
        Me.Controls.Add(Me.btn_Exit)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_genrateMGT7"
        Me.Text = "Form MGT 7"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        CType(Me.AxSpreadsheet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        CType(Me.AxSpreadsheet3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.AxSpreadsheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.AxSpreadsheet5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox1_1.ResumeLayout(False)
        Me.GroupBox1_1.PerformLayout()
        Me.Context_Menu.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.CmdPrefill = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.CmdPrefill)
        Me.ButPhysicalSave = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.ButPhysicalSave)
        Me.ButUsbJSave = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.ButUsbJSave)
        Me.ButSaveIncentiveScheme = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.ButSaveIncentiveScheme)
        Me.DgvTrustee = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.DgvTrustee)
        Me.CmdDeleteMember = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.CmdDeleteMember)
        Me.ButSharePhysical = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.ButSharePhysical)
        Me.AxOWC11_SharePhy = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.AxOWC11_SharePhy)
        Me.CmdSubmitMember = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.CmdSubmitMember)
        Me.ButUsbInformation = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.ButUsbInformation)
        Me.CmdSubmitFinancial = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.CmdSubmitFinancial)
        Me.__ndc0e9c3658a1a3ed1ec94274 = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.__ndc0e9c3658a1a3ed1ec94274)
        Me.Spreadsheet3 = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.Spreadsheet3)
        Me.btnLoadPrevious = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnLoadPrevious)
        Me.btnAuthorisedMember = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnAuthorisedMember)
        Me.btnSetupSheets = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnSetupSheets)
        Me.txtText4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtText4)
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnCancel)
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnUpdate)
        Me.btnLastYear = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnLastYear)
        Me.chk = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk)
        Me.grd_an29_pan_directors = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.grd_an29_pan_directors)
        Me.grd_an29_related = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.grd_an29_related)
        Me.grd_an29_related_previous = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.grd_an29_related_previous)
        Me.chkFillEasements = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkFillEasements)
        Me.ChkSaveAll = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.ChkSaveAll)
        Me.ChkShowStock = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.ChkShowStock)
        Me.ChkSaveStock = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.ChkSaveStock)
        Me.ChkSavePrincipalBuss = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.ChkSavePrincipalBuss)
        Me.ChkSaveHoliday = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.ChkSaveHoliday)
        Me.RbShareYes = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RbShareYes)
        Me.RbShareNo = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RbShareNo)
        Me.Rbpre = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Rbpre)
        Me.Rbcur = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Rbcur)
        Me.BtnPreviousSE = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.BtnPreviousSE)
        Me.BtnCurrentSE = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.BtnCurrentSE)
        Me.BtnCurrentOwnership = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.BtnCurrentOwnership)
        Me.BtnPreviousOwnership = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.BtnPreviousOwnership)
        Me.OWC112 = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.OWC112)
        Me.BtnCurrentHoliday = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.BtnCurrentHoliday)
        Me.btnMemberMeeting = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnMemberMeeting)
        Me.btnPenality = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnPenality)
        Me.__n05565904fe65aa6c49626e54 = New System.Windows.Forms.ContextMenuStrip()
        Me.DeletePanalityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n05565904fe65aa6c49626e54.Items.Add(Me.DeletePanalityToolStripMenuItem)
        Me.dg_detailofpenalty = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.dg_detailofpenalty)
        Me.DeleteMemberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n05565904fe65aa6c49626e54.Items.Add(Me.DeleteMemberToolStripMenuItem)
        Me.dg_membersfromannualgenmtg = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.dg_membersfromannualgenmtg)
        Me.DeleteMutipleMemberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n05565904fe65aa6c49626e54.Items.Add(Me.DeleteMutipleMemberToolStripMenuItem)
        Me.DeleteMultiPanalityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n05565904fe65aa6c49626e54.Items.Add(Me.DeleteMultiPanalityToolStripMenuItem)
        Me.DeleteMultipleDetailcomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n05565904fe65aa6c49626e54.Items.Add(Me.DeleteMultipleDetailcomToolStripMenuItem)
        Me.cmd_prefill = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmd_prefill)
        Me.cmd_Generate = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmd_Generate)
        ' Beside the other buttons of the bottom row.
        Me.cmd_Generate.Location = New System.Drawing.Point(370, 576)
        Me.cmd_Generate.Size = New System.Drawing.Size(140, 24)
        Me.cmd_Generate.Text = "Generate XML"
        Me.cmd_Generate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rad_cinNotAllocate = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rad_cinNotAllocate)
        Me.rad_CinAllocate = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rad_CinAllocate)
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox2)
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox3)
        Me.rad_yesLessThan = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rad_yesLessThan)
        Me.rad_noLessThan = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rad_noLessThan)
        Me.rad_yesMore = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rad_yesMore)
        Me.rad_noMore = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rad_noMore)
        Me.chk_fromHere = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_fromHere)
        Me.chk_notFromHere = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_notFromHere)
        Me.TextBox32 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox32)
        Me.bgwModelSheet = New System.ComponentModel.BackgroundWorker()
        Me.txt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt)
        Me.TabPage16 = New System.Windows.Forms.TabPage()
        Me.GroupBox58 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox58)
        Me.GV_governance = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.GV_governance)
        Me.DateT_govrnaceFrom = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateT_govrnaceFrom)
        Me.Label322 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label322)
        Me.Label362 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label362)
        Me.DateT_governanceTo = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateT_governanceTo)
        Me.Label438 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label438)
        Me.Label435 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label435)
        Me.Label359 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label359)
        Me.TabPage17 = New System.Windows.Forms.TabPage()
        Me.GroupBox59 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox59)
        Me.Label441 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label441)
        Me.GV_EmergingRisk = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.GV_EmergingRisk)
        Me.TabPage18 = New System.Windows.Forms.TabPage()
        Me.GroupBox60 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox60)
        Me.TabPage19 = New System.Windows.Forms.TabPage()
        Me.WebCombo_strategyYear = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo_strategyYear)
        Me.Label_strategyTo = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label_strategyTo)
        Me.DateT_strategyYearFrom = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateT_strategyYearFrom)
        Me.WebCombo_strategyTo = New WebControl.WebCombo()
        Me.Controls.Add(Me.WebCombo_strategyTo)
        Me.Label366 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label366)
        Me.Label_strategy = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label_strategy)
        Me.Label_strategyFrom = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label_strategyFrom)
        Me.Label452 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label452)
        Me.Label456 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label456)
        Me.WebTextBox_noOfStrategy = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox_noOfStrategy)
        Me.GroupBox61 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox61)
        Me.RB_strategyTrue = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RB_strategyTrue)
        Me.RB_strategyFalse = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RB_strategyFalse)
        Me.Label467 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label467)
        Me.Label470 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label470)
        Me.GroupBox62 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox62)
        Me.RB_CVOutComeTrue = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RB_CVOutComeTrue)
        Me.RB_CVOutcomeFalse = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RB_CVOutcomeFalse)
        Me.Label473 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label473)
        Me.Label474 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label474)
        Me.Label459 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label459)
        Me.Btn_CVOutcome = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Btn_CVOutcome)
        Me.WebTextBox_CVOutcome = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox_CVOutcome)
        Me.Label478 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label478)
        Me.WebTextBox_cvIdentified = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox_cvIdentified)
        Me.Label484 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label484)
        Me.WebTextBox_externaldevice = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox_externaldevice)
        Me.Label490 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label490)
        Me.Label486 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label486)
        Me.Label476 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label476)
        Me.Label488 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label488)
        Me.Label460 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label460)
        Me.Label461 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label461)
        Me.Label440 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label440)
        Me.Label529 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label529)
        Me.Label414 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label414)
        Me.WebTextBox1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox1)
        Me.Label492 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label492)
        Me.Label493 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label493)
        Me.DateT_CVOutcomeYear = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateT_CVOutcomeYear)
        Me.GroupBox63 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox63)
        Me.RB_deciIntelligenceTrue = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RB_deciIntelligenceTrue)
        Me.RB_deciIntelligenceFalse = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RB_deciIntelligenceFalse)
        Me.Label494 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label494)
        Me.Label495 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label495)
        Me.Label522 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label522)
        Me.Label523 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label523)
        Me.Label524 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label524)
        Me.Label531 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label531)
        Me.Label533 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label533)
        Me.Label534 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label534)
        Me.Label536 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label536)
        Me.Label538 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label538)
        Me.DateT_riskYearFrom = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateT_riskYearFrom)
        Me.Label543 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label543)
        Me.DateT_riskYearTo = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateT_riskYearTo)
        Me.Label544 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label544)
        Me.GroupBox64 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox64)
        Me.RB_optimumAllLevelTrue = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RB_optimumAllLevelTrue)
        Me.RB_optimumAllLevelFalse = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RB_optimumAllLevelFalse)
        Me.Label545 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label545)
        Me.Label546 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label546)
        Me.Label547 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label547)
        Me.Label548 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label548)
        Me.GroupBox65 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox65)
        Me.RB_discretionTrue = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RB_discretionTrue)
        Me.RB_discretionFalse = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RB_discretionFalse)
        Me.Label549 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label549)
        Me.WebTextBox2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.WebTextBox2)
        Me.Label550 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label550)
        Me.GroupBox55 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox55)
        Me.RB_internalTrue = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RB_internalTrue)
        Me.__nba3f41a0f9a89d07b7bfb26e = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.__nba3f41a0f9a89d07b7bfb26e)
        Me.__nb0dc5c381a7c21a3fa9fdc2b = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nb0dc5c381a7c21a3fa9fdc2b)
        Me.__n556fc67dccaa745d4770d698 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n556fc67dccaa745d4770d698)
        Me.__n742ef2bb209e9ea73760a276 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.__n742ef2bb209e9ea73760a276)
        Me.__ne52a17ac92fe77c8d553d5a4 = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.__ne52a17ac92fe77c8d553d5a4)
        Me.__nffd2b38b328fe2e10d03587f = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nffd2b38b328fe2e10d03587f)
        Me.__na8d5dd63fba471ebcb1f3e8f = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__na8d5dd63fba471ebcb1f3e8f)
        Me.__n421dd6c30feb9149b349ae67 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.__n421dd6c30feb9149b349ae67)
        Me.__n0ce3940bebf2b22a5d2108ec = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.__n0ce3940bebf2b22a5d2108ec)
        Me.__nb4cc09a903fa62a167ff8ad0 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nb4cc09a903fa62a167ff8ad0)
        Me.__n9eefa461c6e7babd740914c9 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.__n9eefa461c6e7babd740914c9)
        Me.__n5ea6d85d0fbe5fe428c0ac09 = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.__n5ea6d85d0fbe5fe428c0ac09)
        Me.__nae73cbf5ed35a09a919057d9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nae73cbf5ed35a09a919057d9)
        Me.__n0c5490ca2f6d61c2d410e790 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n0c5490ca2f6d61c2d410e790)
        Me.__nf0f639189843668f480629df = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__nf0f639189843668f480629df)
        Me.__nab34c342b3b99152861b162b = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nab34c342b3b99152861b162b)
        Me.__n6d2bae4fd9f6892ec95bdbc8 = New System.ComponentModel.BackgroundWorker()
        Me.__naa885d1d2fc9879a4af1d726 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__na7f9045547466ec8dd4ae6db = New System.Windows.Forms.ContextMenuStrip()
        Me.__n2aebe12132ddb192f4a5160f = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n14c85afd45ee6028313acea4 = New System.Windows.Forms.ContextMenuStrip()
        Me.__nc3cc23dd4a7202e19f344b6a = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n330f727f4b59150983aa6292 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n330f727f4b59150983aa6292)
        Me.__n91f2c23bfd965fd6fbf8c7b3 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n91f2c23bfd965fd6fbf8c7b3)
        Me.__n65d0cdc55364cc2d9439ebcf = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n65d0cdc55364cc2d9439ebcf)
        Me.__n2d8a2f07b3508ed650e91220 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n2d8a2f07b3508ed650e91220)
        Me.__n9c85ae29c8bdc4831e0bebe9 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n9c85ae29c8bdc4831e0bebe9)
        Me.__nabaf3907d9d8ae0f0abff3e5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.__n60f36778672960a29dea1793 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.__n92eba72bd612cf1d4846597b = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.__n9429193a40303966886d9f1d = New WebControl.WebCombo()
        Me.Controls.Add(Me.__n9429193a40303966886d9f1d)
        Me.__n7f5465b4bea12e7c94f8ff2e = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.__n7f5465b4bea12e7c94f8ff2e)
        Me.__na5d1bfc41f7c667e3904d7c6 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.__na5d1bfc41f7c667e3904d7c6)
        Me.__na7c8b8d447cd4c99415c906a = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.__na7c8b8d447cd4c99415c906a)
        Me.__n1d862ab0c2c6246bdfa5a7e5 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n1d862ab0c2c6246bdfa5a7e5)
        Me.__n97593e9d571686f39790eeee = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n97593e9d571686f39790eeee)
        Me.__ncde0a477c1bd5d1169068fae = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__ncde0a477c1bd5d1169068fae)
        Me.__nbc5959f43bc6e47175374b67 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__nbc5959f43bc6e47175374b67)
        Me.__n167fa3bd837a7c1db48f1fdd = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n167fa3bd837a7c1db48f1fdd)
        Me.__n67df21b268fabeed13b2f2e4 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.__n2fa1b377bf67309f65e5e7bc = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.__n4a35ad75f928b2364bae7003 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.__n678feb3f747a2d2f550e9442 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.__nfbc5bc32805d29f815000497 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nfbc5bc32805d29f815000497)
        Me.__n9fb9d223021739797a567e44 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n9fb9d223021739797a567e44)
        Me.__nd41ab920863795a707bd1797 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.__nd41ab920863795a707bd1797)
        Me.__n7991e5727f4e5f4d6d8e679e = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.__n7991e5727f4e5f4d6d8e679e)
        Me.__n6cd1a1a840a03e7e590161f9 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n6cd1a1a840a03e7e590161f9)
        Me.__n6c166939bbd94a6b63f83d11 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n6c166939bbd94a6b63f83d11)
        Me.__nd10c8375d0a88efd1bb0fa1a = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nd10c8375d0a88efd1bb0fa1a)
        Me.__ncc3b39181a7b3677e834cc35 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__ncc3b39181a7b3677e834cc35)
        Me.__n5ed9f33e4b004682e03bed14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__n5ed9f33e4b004682e03bed14)
        Me.__nbe6554d953b60391e44550af = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__nbe6554d953b60391e44550af)
        Me.__nd388221116240aed3ee378a5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.__nd388221116240aed3ee378a5)
        Me.__n8cbe9b40a9caad8751f0d148 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n8cbe9b40a9caad8751f0d148)
        Me.ddTTP = New System.Windows.Forms.ToolTip()
        Me.sprSheetOne = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.sprSheetOne)
        Me.sprSheetTwo = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.sprSheetTwo)
        Me.sprSheetThree = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.sprSheetThree)
        Me.sprDirectorSheet = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.sprDirectorSheet)
        Me.dgvDirectorDetails = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.dgvDirectorDetails)
        Me.dgvGoodwillValidationSheet = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.dgvGoodwillValidationSheet)
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.tabMain)
        Me.tpDirectors = New System.Windows.Forms.TabPage()
        Me.tpValidation = New System.Windows.Forms.TabPage()
        Me.lifinalresult = New System.Windows.Forms.DialogResult()
        Me.gdv_StockEx = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.gdv_StockEx)
        Me.dt_finyearPeriodFRom = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dt_finyearPeriodFRom)
        Me.lbl_finyearPeriodTo = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_finyearPeriodTo)
        Me.lbl_finyearPeriodFRom = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_finyearPeriodFRom)
        Me.dt_finyearPeriodTo = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dt_finyearPeriodTo)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox3)
        Me.gdv_Auditor = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.gdv_Auditor)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox4)
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.cmb_Certificate = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Certificate)
        Me.lbl_Certificate = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Certificate)
        Me.dtp_dated = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_dated)
        Me.cmb_signdby = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_signdby)
        Me.lbl_Signedby = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Signedby)
        Me.lbl_dated = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_dated)
        Me.lbl_BoardResNo = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_BoardResNo)
        Me.txt_BoardResNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_BoardResNo)
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox14)
        Me.rb_ShareN = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_ShareN)
        Me.rb_ShareY = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_ShareY)
        Me.lbl_ShareCapital = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ShareCapital)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.RegStockN = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RegStockN)
        Me.RegStockY = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.RegStockY)
        Me.lbl_Sharelisted = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Sharelisted)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.lbl_CIN = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_CIN)
        Me.btn_prefill = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_prefill)
        Me.txt_CIN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CIN)
        Me.lbl_RegAddd = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_RegAddd)
        Me.Txt_RegOffice = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_RegOffice)
        Me.lbl_NameRg = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NameRg)
        Me.txt_NameReg = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NameReg)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label19)
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label28)
        Me.lbl_Name = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Name)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label17)
        Me.lbl_Specify = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Specify)
        Me.Txt_SpecifySame = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_SpecifySame)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.lbl_dueDate = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_dueDate)
        Me.dt_dueAGM_Grant_Extension = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dt_dueAGM_Grant_Extension)
        Me.rb_frmWhthrExtnsnNo = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_frmWhthrExtnsnNo)
        Me.rb_frmWhthrExtnsnYes = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_frmWhthrExtnsnYes)
        Me.lbl_dueAGM_Grant_Extension = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_dueAGM_Grant_Extension)
        Me.lbl_frmWhthrExtnsn = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_frmWhthrExtnsn)
        Me.lbl_frmDueDateAGM = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_frmDueDateAGM)
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label34)
        Me.lbl_frmAGMDate = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_frmAGMDate)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label24)
        Me.dt_frmDueDateAGM = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dt_frmDueDateAGM)
        Me.lbl_frmWhthrAGMHeld = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_frmWhthrAGMHeld)
        Me.dt_frmAGMDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dt_frmAGMDate)
        Me.rb_frmWhthrAGMHeldYes = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_frmWhthrAGMHeldYes)
        Me.rb_frmWhthrAGMHeldNO = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rb_frmWhthrAGMHeldNO)
        Me.rub_CompilN = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rub_CompilN)
        Me.rub_CompilY = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rub_CompilY)
        Me.lbl_attachment = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_attachment)
        Me.Txt_supporting = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_supporting)
        Me.lbl_dacument = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_dacument)
        Me.rub_wetherCompN = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rub_wetherCompN)
        Me.rub_wetherCompY = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rub_wetherCompY)
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label32)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label31)
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label33)
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.Txt_AgmGranted = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_AgmGranted)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.btn_delMember = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_delMember)
        Me.btn_delPanalty = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_delPanalty)
        Me.btn_deldetailCom = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_deldetailCom)
        Me.btn_genratePDF = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_genratePDF)
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmb_CertificateName = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_CertificateName)
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox12)
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox13)
        Me.btn_Prefillall = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Prefillall)
        Me.btn_exportexobj = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_exportexobj)
        Me.btn_exportexobjpenalty = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_exportexobjpenalty)
        Me.btn_exportoffence = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_exportoffence)
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewComboBoxColumn2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl_wetherCom = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_wetherCom)
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox15)
        Me.Exl_susi = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Exl_susi)
        Me.btnSubdelete = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnSubdelete)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button1)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.btn_Previousfrm = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Previousfrm)
        Me.btn_UplTemp = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_UplTemp)
        Me.XSh_Caf = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.XSh_Caf)
        Me.Xsh_Caf_n1 = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.Xsh_Caf_n1)
        Me.XSh_Caf_n2 = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.XSh_Caf_n2)
        Me.DataGridView3 = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.DataGridView3)
        Me.DataGridView4 = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.DataGridView4)
        Me.DataGridView16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.DataGridView16)
        Me.DataGridView17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.DataGridView17)
        Me.DataGridView18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.DataGridView18)
        Me.DvSE = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.DvSE)
        Me.Dgvbs_ownership = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.Dgvbs_ownership)
        Me.dg_detailofcomplnc = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.dg_detailofcomplnc)
        Me.txtCIN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCIN)
        Me.TextBox9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox9)
        Me.TextBox10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox10)
        Me.grp_members = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grp_members)
        Me.chk_copyOfResolution = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_copyOfResolution)
        Me.txt_copyOfResolution = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_copyOfResolution)
        Me.txt_PrefixMore = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PrefixMore)
        Me.chk_copy = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_copy)
        Me.txt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt)
        Me.__nffe679bb831c95b67dc17819 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.__nffe679bb831c95b67dc17819)
        Me.__n9652595f37edd08c51dfa265 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.__n9652595f37edd08c51dfa265)
        Me.__nbd3dd7a61e34584edd374ac1 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.__nbd3dd7a61e34584edd374ac1)
        Me.__n332078622e9d44ebffd2e1df = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.__n332078622e9d44ebffd2e1df)
        Me.__n3ff9292ba5f21031dff50cc2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n3ff9292ba5f21031dff50cc2)
        Me.__nf5ced90fd1be73a76a863237 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.__nf5ced90fd1be73a76a863237)
        Me.__n2d88972e9536ba54deed37db = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.__n2d88972e9536ba54deed37db)
        Me.__n951a5261ad98036aba4de65a = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.__n951a5261ad98036aba4de65a)
        Me.__nddc33e37775dda87f02e504e = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.__nddc33e37775dda87f02e504e)
        Me.__n730cf5cef8fe9097fe1f450c = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n730cf5cef8fe9097fe1f450c)
        Me.__na352b1a99ea9f8e7a2db9014 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.__na352b1a99ea9f8e7a2db9014)
        Me.__ndffc5883aeb580c84ea339b2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__ndffc5883aeb580c84ea339b2)
        Me.__nf9535535516e208e35e9c0e7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nf9535535516e208e35e9c0e7)
        Me.__nd2b626dae0c97499d0cc2bdc = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nd2b626dae0c97499d0cc2bdc)
        Me.__ne8546cc76760ca144478fd5a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__ne8546cc76760ca144478fd5a)
        Me.__n7a53cc5deb60512f3dacacc7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n7a53cc5deb60512f3dacacc7)
        Me.cmbDirector = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbDirector)
        Me.cmbCompanySecretary = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbCompanySecretary)
        Me.CmbAuthorisedMemberId = New WebControl.WebCombo()
        Me.Controls.Add(Me.CmbAuthorisedMemberId)
        Me.chkOption3A = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkOption3A)
        Me.chkOption3B = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkOption3B)
        Me.chkOption5A = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkOption5A)
        Me.chkCheck3 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkCheck3)
        Me.txtText5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtText5)
        Me.txtText6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtText6)
        Me.cbEsop = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.cbEsop)
        Me.w1_sheet = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.w1_sheet)
        Me.w2_sheet = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.w2_sheet)
        Me.W_sheet = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.W_sheet)
        Me.ContextMenuStrip5 = New System.Windows.Forms.ContextMenuStrip()
        Me.ContextMenuStrip8 = New System.Windows.Forms.ContextMenuStrip()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As GenericDataGridView.GenericDataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Rbt_outloan_ac_yes As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_outloan_ac_no As System.Windows.Forms.RadioButton
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txt_Mob_no As WebControl.WebTextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Udrow_WebTextBox4 As WebControl.WebTextBox
    Friend WithEvents Udtp_edate As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents Rbt_msmedxm_yes As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_msmedxm_no As System.Windows.Forms.RadioButton
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Udrow_Gooddm_edate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Udrow_Stard_sdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Rbt_argo_no As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_argo_yes As System.Windows.Forms.RadioButton
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Udrow_WebTextBox3 As WebControl.WebTextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Udrow_WebTextBox2 As WebControl.WebTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BTN_auto_pull As System.Windows.Forms.Button
    Friend WithEvents Udrow_WebTextBox1 As WebControl.WebTextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents Rbt_notice_yes As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_notice_no As System.Windows.Forms.RadioButton
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Udrow_Notice_edate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Udrow_Notice_sdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents AxSpreadsheet2 As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents rbt_pablen_yes As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_pablen_no As System.Windows.Forms.RadioButton
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txt_guartor_debt As WebControl.WebTextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents rbt_liabill_yes As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_liabill_no As System.Windows.Forms.RadioButton
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As GenericDataGridView.GenericDataGridView
    Friend WithEvents stckDataGridViewComboBoxColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents RankDataGridViewComboBoxColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents AxSpreadsheet3 As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents AxSpreadsheet1 As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents AxSpreadsheet5 As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txt_budg_macy As WebControl.WebTextBox
    Friend WithEvents combo_conf As WebControl.WebCombo
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents dtp_report_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents combo_cpname As WebControl.WebCombo
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1_1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents combo_rpt_name As WebControl.WebCombo
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Btn_save_validate As System.Windows.Forms.Button
    Friend WithEvents btn_Exit As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Context_Menu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Delete_Row As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Btn_import_excel As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btn_back As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Btn_Next_Tab As System.Windows.Forms.Button
    Friend WithEvents CmdPrefill As System.Windows.Forms.Button
    Friend WithEvents ButPhysicalSave As System.Windows.Forms.Button
    Friend WithEvents ButUsbJSave As System.Windows.Forms.Button
    Friend WithEvents ButSaveIncentiveScheme As System.Windows.Forms.Button
    Friend WithEvents DgvTrustee As System.Windows.Forms.DataGridView
    Friend WithEvents CmdDeleteMember As System.Windows.Forms.Button
    Friend WithEvents ButSharePhysical As System.Windows.Forms.Button
    Friend WithEvents AxOWC11_SharePhy As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents CmdSubmitMember As System.Windows.Forms.Button
    Friend WithEvents ButUsbInformation As System.Windows.Forms.Button
    Friend WithEvents CmdSubmitFinancial As System.Windows.Forms.Button
    Friend WithEvents __ndc0e9c3658a1a3ed1ec94274 As System.Windows.Forms.DataGridView
    Friend WithEvents Spreadsheet3 As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents btnLoadPrevious As System.Windows.Forms.Button
    Friend WithEvents btnAuthorisedMember As System.Windows.Forms.Button
    Friend WithEvents btnSetupSheets As System.Windows.Forms.Button
    Friend WithEvents txtText4 As WebControl.WebTextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnLastYear As System.Windows.Forms.Button
    Friend WithEvents chk As System.Windows.Forms.CheckBox
    Friend WithEvents grd_an29_pan_directors As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents grd_an29_related As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents grd_an29_related_previous As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents chkFillEasements As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSaveAll As System.Windows.Forms.CheckBox
    Friend WithEvents ChkShowStock As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSaveStock As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSavePrincipalBuss As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSaveHoliday As System.Windows.Forms.CheckBox
    Friend WithEvents RbShareYes As System.Windows.Forms.RadioButton
    Friend WithEvents RbShareNo As System.Windows.Forms.RadioButton
    Friend WithEvents Rbpre As System.Windows.Forms.Button
    Friend WithEvents Rbcur As System.Windows.Forms.Button
    Friend WithEvents BtnPreviousSE As System.Windows.Forms.Button
    Friend WithEvents BtnCurrentSE As System.Windows.Forms.Button
    Friend WithEvents BtnCurrentOwnership As System.Windows.Forms.Button
    Friend WithEvents BtnPreviousOwnership As System.Windows.Forms.Button
    Friend WithEvents OWC112 As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents BtnCurrentHoliday As System.Windows.Forms.Button
    Friend WithEvents btnMemberMeeting As System.Windows.Forms.Button
    Friend WithEvents btnPenality As System.Windows.Forms.Button
    Friend WithEvents DeletePanalityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dg_detailofpenalty As System.Windows.Forms.DataGridView
    Friend WithEvents DeleteMemberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dg_membersfromannualgenmtg As System.Windows.Forms.DataGridView
    Friend WithEvents DeleteMutipleMemberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMultiPanalityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMultipleDetailcomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmd_prefill As System.Windows.Forms.Button
    Friend WithEvents cmd_Generate As System.Windows.Forms.Button
    Friend WithEvents rad_cinNotAllocate As System.Windows.Forms.RadioButton
    Friend WithEvents rad_CinAllocate As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents rad_yesLessThan As System.Windows.Forms.RadioButton
    Friend WithEvents rad_noLessThan As System.Windows.Forms.RadioButton
    Friend WithEvents rad_yesMore As System.Windows.Forms.RadioButton
    Friend WithEvents rad_noMore As System.Windows.Forms.RadioButton
    Friend WithEvents chk_fromHere As System.Windows.Forms.CheckBox
    Friend WithEvents chk_notFromHere As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox32 As WebControl.WebTextBox
    Friend WithEvents bgwModelSheet As System.ComponentModel.BackgroundWorker
    Friend WithEvents XSh_Caf As AxOWC11.AxSpreadsheet
    Friend WithEvents Xsh_Caf_n1 As AxOWC11.AxSpreadsheet
    Friend WithEvents XSh_Caf_n2 As AxOWC11.AxSpreadsheet
    Friend WithEvents DataGridView3 As GenericDataGridView.GenericDataGridView
    Friend WithEvents DataGridView4 As GenericDataGridView.GenericDataGridView
    Friend WithEvents DataGridView16 As WebControl.WebTextBox
    Friend WithEvents DataGridView17 As WebControl.WebTextBox
    Friend WithEvents DataGridView18 As WebControl.WebTextBox
    Friend WithEvents DvSE As GenericDataGridView.GenericDataGridView
    Friend WithEvents Dgvbs_ownership As GenericDataGridView.GenericDataGridView
    Friend WithEvents dg_detailofcomplnc As AxOWC11.AxSpreadsheet
    Friend WithEvents txtCIN As WebControl.WebTextBox
    Friend WithEvents TextBox9 As WebControl.WebTextBox
    Friend WithEvents TextBox10 As WebControl.WebTextBox
    Friend WithEvents grp_members As System.Windows.Forms.GroupBox
    Friend WithEvents chk_copyOfResolution As System.Windows.Forms.CheckBox
    Friend WithEvents txt_copyOfResolution As WebControl.WebTextBox
    Friend WithEvents txt_PrefixMore As WebControl.WebTextBox
    Friend WithEvents chk_copy As System.Windows.Forms.CheckBox
    Friend WithEvents txt As WebControl.WebTextBox
    Friend WithEvents __nffe679bb831c95b67dc17819 As WebControl.WebCheckBox
    Friend WithEvents __n9652595f37edd08c51dfa265 As WebControl.WebCheckBox
    Friend WithEvents __nbd3dd7a61e34584edd374ac1 As WebControl.WebCheckBox
    Friend WithEvents __n332078622e9d44ebffd2e1df As WebControl.WebCheckBox
    Friend WithEvents __n3ff9292ba5f21031dff50cc2 As WebControl.WebTextBox
    Friend WithEvents __nf5ced90fd1be73a76a863237 As WebControl.WebCheckBox
    Friend WithEvents __n2d88972e9536ba54deed37db As WebControl.WebCheckBox
    Friend WithEvents __n951a5261ad98036aba4de65a As WebControl.WebCheckBox
    Friend WithEvents __nddc33e37775dda87f02e504e As WebControl.WebCheckBox
    Friend WithEvents __n730cf5cef8fe9097fe1f450c As WebControl.WebTextBox
    Friend WithEvents __na352b1a99ea9f8e7a2db9014 As WebControl.WebCheckBox
    Friend WithEvents __ndffc5883aeb580c84ea339b2 As WebControl.WebTextBox
    Friend WithEvents __nf9535535516e208e35e9c0e7 As WebControl.WebTextBox
    Friend WithEvents __nd2b626dae0c97499d0cc2bdc As WebControl.WebTextBox
    Friend WithEvents __ne8546cc76760ca144478fd5a As WebControl.WebTextBox
    Friend WithEvents __n7a53cc5deb60512f3dacacc7 As WebControl.WebTextBox
    Friend WithEvents cmbDirector As WebControl.WebCombo
    Friend WithEvents cmbCompanySecretary As WebControl.WebCombo
    Friend WithEvents CmbAuthorisedMemberId As WebControl.WebCombo
    Friend WithEvents chkOption3A As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption3B As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption5A As System.Windows.Forms.CheckBox
    Friend WithEvents chkCheck3 As System.Windows.Forms.CheckBox
    Friend WithEvents txtText5 As WebControl.WebTextBox
    Friend WithEvents txtText6 As WebControl.WebTextBox
    Friend WithEvents cbEsop As WebControl.WebCheckBox
    Friend WithEvents w1_sheet As AxOWC11.AxSpreadsheet
    Friend WithEvents w2_sheet As AxOWC11.AxSpreadsheet
    Friend WithEvents W_sheet As AxOWC11.AxSpreadsheet
    Friend WithEvents ContextMenuStrip5 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuStrip8 As System.Windows.Forms.ContextMenuStrip
End Class
