Partial Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_FinancialTaggingAOC4))
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.TLBenh2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SpltC2 = New System.Windows.Forms.SplitContainer()
        Me.GrpBox3 = New System.Windows.Forms.GroupBox()
        Me.Spreadsheet_ThuyetMinh = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.dgr_ThoMo = New AdvancedDataGridView.TreeGridView()
        Me.treeGridColumn2 = New AdvancedDataGridView.TreeGridColumn()
        Me.ms_tm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.un_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btn_Ok = New System.Windows.Forms.Button()
        Me.lbl_TG = New System.Windows.Forms.Label()
        Me.WebTextBox1 = New WebControl.WebTextBox()
        Me.cmb_tagtype = New WebControl.WebCombo()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_ImportCoa = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btn_CTR = New System.Windows.Forms.Button()
        Me.btn_EditTemplate = New System.Windows.Forms.Button()
        Me.label14 = New System.Windows.Forms.Label()
        Me.label13 = New System.Windows.Forms.Label()
        Me.lblMasothue = New System.Windows.Forms.Label()
        Me.label9 = New System.Windows.Forms.Label()
        Me.Lbl_kxv = New System.Windows.Forms.Label()
        Me.btn_First = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Col_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_TagName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_TagValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.con_Tagthuyetminh = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TagTheoChiTieu_Item = New System.Windows.Forms.ToolStripMenuItem()
        Me.tỷGiáGhiChúTiêuChuẩnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TạoMớiTenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_Add_mst = New System.Windows.Forms.ToolStripMenuItem()
        Me.TagTheoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XóaThẻToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XóToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GhiChiTietToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XóaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TạoMớiTenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.optMenuRightTagDinhNghia = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnu_xoaTagDN = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_dinhnghiatag = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.GradientPanel1.SuspendLayout()
        Me.TLBenh2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.SpltC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SpltC2.Panel1.SuspendLayout()
        Me.SpltC2.Panel2.SuspendLayout()
        Me.SpltC2.SuspendLayout()
        Me.GrpBox3.SuspendLayout()
        CType(Me.Spreadsheet_ThuyetMinh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgr_ThoMo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.con_Tagthuyetminh.SuspendLayout()
        Me.optMenuRightTagDinhNghia.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = UIComponents.BorderStyles.RoundedLines
        Me.GradientPanel1.Controls.Add(Me.TLBenh2)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.RoundCorner
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(1200, 625)
        Me.GradientPanel1.TabIndex = 0
        '
        'TLBenh2
        '
        Me.TLBenh2.ColumnCount = 2
        Me.TLBenh2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLBenh2.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TLBenh2.Controls.Add(Me.Panel3, 0, 1)
        Me.TLBenh2.Controls.Add(Me.Panel1, 0, 2)
        Me.TLBenh2.Location = New System.Drawing.Point(3, 1)
        Me.TLBenh2.Name = "TLBenh2"
        Me.TLBenh2.RowCount = 3
        Me.TLBenh2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLBenh2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TLBenh2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.TLBenh2.Size = New System.Drawing.Size(1194, 621)
        Me.TLBenh2.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1188, 581)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.SpltC2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1182, 575)
        Me.Panel2.TabIndex = 0
        '
        'SpltC2
        '
        Me.SpltC2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SpltC2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SpltC2.Location = New System.Drawing.Point(0, 0)
        Me.SpltC2.Name = "SpltC2"
        '
        'SpltC2.Panel1
        '
        Me.SpltC2.Panel1.Controls.Add(Me.GrpBox3)
        '
        'SpltC2.Panel2
        '
        Me.SpltC2.Panel2.Controls.Add(Me.dgr_ThoMo)
        Me.SpltC2.Size = New System.Drawing.Size(1182, 575)
        Me.SpltC2.SplitterDistance = 478
        Me.SpltC2.TabIndex = 0
        '
        'GrpBox3
        '
        Me.GrpBox3.Controls.Add(Me.Spreadsheet_ThuyetMinh)
        Me.GrpBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpBox3.Location = New System.Drawing.Point(0, 0)
        Me.GrpBox3.Name = "GrpBox3"
        Me.GrpBox3.Size = New System.Drawing.Size(474, 571)
        Me.GrpBox3.TabIndex = 0
        Me.GrpBox3.TabStop = False
        '
        'Spreadsheet_ThuyetMinh
        '
        Me.Spreadsheet_ThuyetMinh.DataSource = Nothing
        Me.Spreadsheet_ThuyetMinh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spreadsheet_ThuyetMinh.Enabled = False
        Me.Spreadsheet_ThuyetMinh.Location = New System.Drawing.Point(3, 16)
        Me.Spreadsheet_ThuyetMinh.Name = "Spreadsheet_ThuyetMinh"
        Me.Spreadsheet_ThuyetMinh.OcxState = CType(resources.GetObject("Spreadsheet_ThuyetMinh.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Spreadsheet_ThuyetMinh.Size = New System.Drawing.Size(468, 552)
        Me.Spreadsheet_ThuyetMinh.TabIndex = 2
        '
        'dgr_ThoMo
        '
        Me.dgr_ThoMo.AllowDrop = True
        Me.dgr_ThoMo.AllowUserToAddRows = False
        Me.dgr_ThoMo.AllowUserToDeleteRows = False
        Me.dgr_ThoMo.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgr_ThoMo.ChangeEscape = False
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgr_ThoMo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgr_ThoMo.ColumnHeadersHeight = 22
        Me.dgr_ThoMo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.treeGridColumn2, Me.ms_tm, Me.code, Me.un_id})
        Me.dgr_ThoMo.DataColumns = Nothing
        Me.dgr_ThoMo.DataColumnsTable = Nothing
        Me.dgr_ThoMo.DataConnection = Nothing
        Me.dgr_ThoMo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgr_ThoMo.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgr_ThoMo.ImageList = Me.ImageList1
        Me.dgr_ThoMo.Location = New System.Drawing.Point(0, 0)
        Me.dgr_ThoMo.MultiSelect = False
        Me.dgr_ThoMo.Name = "dgr_ThoMo"
        Me.dgr_ThoMo.RowHeadersVisible = False
        Me.dgr_ThoMo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgr_ThoMo.Size = New System.Drawing.Size(696, 575)
        Me.dgr_ThoMo.TabIndex = 1
        '
        'treeGridColumn2
        '
        Me.treeGridColumn2.DefaultNodeImage = Nothing
        Me.treeGridColumn2.HeaderText = "Tên chỉ tiêu"
        Me.treeGridColumn2.Name = "clTenChiTieu"
        Me.treeGridColumn2.ReadOnly = True
        Me.treeGridColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.treeGridColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.treeGridColumn2.Width = 2500
        '
        'ms_tm
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ms_tm.DefaultCellStyle = DataGridViewCellStyle13
        Me.ms_tm.HeaderText = "Mã số"
        Me.ms_tm.Name = "Column2"
        Me.ms_tm.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ms_tm.Width = 50
        '
        'code
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.code.DefaultCellStyle = DataGridViewCellStyle14
        Me.code.HeaderText = "Ma"
        Me.code.Name = "p_code"
        Me.code.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.code.Width = 150
        '
        'un_id
        '
        Me.un_id.HeaderText = "MaVaiTro"
        Me.un_id.Name = "MaVaiTro"
        Me.un_id.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.un_id.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        ' The image strip ships in no resource here, so the names are given only when it holds images.
        If Me.ImageList1.Images.Count > 3 Then
        Me.ImageList1.Images.SetKeyName(0, "he_thong")
        Me.ImageList1.Images.SetKeyName(1, "nhom")
        Me.ImageList1.Images.SetKeyName(2, "chi_tieu")
        Me.ImageList1.Images.SetKeyName(3, "chi_tieu_bosung")
        End If
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btn_Ok)
        Me.Panel3.Controls.Add(Me.lbl_TG)
        Me.Panel3.Controls.Add(Me.WebTextBox1)
        Me.Panel3.Controls.Add(Me.cmb_tagtype)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 590)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1188, 28)
        Me.Panel3.TabIndex = 4
        '
        'btn_Ok
        '
        Me.btn_Ok.Location = New System.Drawing.Point(3, 3)
        Me.btn_Ok.Name = "btn_Ok"
        Me.btn_Ok.Size = New System.Drawing.Size(31, 23)
        Me.btn_Ok.TabIndex = 43
        Me.btn_Ok.Text = "Ok"
        Me.btn_Ok.UseVisualStyleBackColor = True
        '
        'lbl_TG
        '
        Me.lbl_TG.AutoSize = True
        Me.lbl_TG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TG.ForeColor = System.Drawing.Color.Green
        Me.lbl_TG.Location = New System.Drawing.Point(123, 4)
        Me.lbl_TG.Margin = New System.Windows.Forms.Padding(4, 0, 3, 0)
        Me.lbl_TG.Name = "lbl_TG"
        Me.lbl_TG.Size = New System.Drawing.Size(44, 14)
        Me.lbl_TG.TabIndex = 42
        Me.lbl_TG.Text = "Dán thẻ thuyết minh"
        '
        'WebTextBox1
        '
        Me.WebTextBox1.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NoThousandAutoFormat
        Me.WebTextBox1.BackColor = System.Drawing.Color.White
        Me.WebTextBox1.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox1.ConnectToListView = False
        Me.WebTextBox1.CustomInputTypeString = Nothing
        Me.WebTextBox1.EnterColor = System.Drawing.Color.White
        Me.WebTextBox1.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox1.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox1.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox1.HelpString = ""
        Me.WebTextBox1.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AllCharacters
        Me.WebTextBox1.IsValidated = False
        Me.WebTextBox1.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox1.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox1.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox1.ListView = Nothing
        Me.WebTextBox1.Location = New System.Drawing.Point(35, 0)
        Me.WebTextBox1.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox1.MandatoryField = False
        Me.WebTextBox1.Max = 0R
        Me.WebTextBox1.Min = 0R
        Me.WebTextBox1.Name = "Text_TG"
        Me.WebTextBox1.OnEnterBackMoveFocus = False
        Me.WebTextBox1.OnLeftRightMoveFocus = False
        Me.WebTextBox1.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO_PLACES
        Me.WebTextBox1.RegularExpression = Nothing
        Me.WebTextBox1.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox1.SearchColumnIndex = 0
        Me.WebTextBox1.ShowHelp = False
        Me.WebTextBox1.ShowMessage = False
        Me.WebTextBox1.Size = New System.Drawing.Size(83, 22)
        Me.WebTextBox1.TabIndex = 41
        Me.WebTextBox1.Text = "Text_TG"
        '
        'cmb_tagtype
        '
        Me.cmb_tagtype.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = 16777215
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 0
        CBalloonToolTip1.ForeColor = 0
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.ttIconInfo
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 0
        Me.cmb_tagtype.BaloonToolTip = CBalloonToolTip1
        Me.cmb_tagtype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_tagtype.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_tagtype.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_tagtype.ForeColor = System.Drawing.Color.Black
        Me.cmb_tagtype.FormattingEnabled = False
        Me.cmb_tagtype.Items.AddRange(New Object() {"Giá trị", "Bằng chữ", "Bổ sung"})
        Me.cmb_tagtype.LeaveColor = System.Drawing.Color.White
        Me.cmb_tagtype.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_tagtype.Location = New System.Drawing.Point(462, 0)
        Me.cmb_tagtype.Name = "Cmb_TagType"
        Me.cmb_tagtype.Size = New System.Drawing.Size(28, 23)
        Me.cmb_tagtype.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btn_ImportCoa)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.btn_CTR)
        Me.Panel1.Controls.Add(Me.btn_EditTemplate)
        Me.Panel1.Controls.Add(Me.label14)
        Me.Panel1.Controls.Add(Me.label13)
        Me.Panel1.Controls.Add(Me.lblMasothue)
        Me.Panel1.Controls.Add(Me.label9)
        Me.Panel1.Controls.Add(Me.Lbl_kxv)
        Me.Panel1.Controls.Add(Me.btn_First)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 624)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1188, 34)
        Me.Panel1.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(67, 2)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(212, 14)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "[Shift+Tab]: Chuột phải Treeview"
        '
        'btn_ImportCoa
        '
        Me.btn_ImportCoa.BackColor = System.Drawing.Color.Transparent
        Me.btn_ImportCoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ImportCoa.Image = Global.NORROTIA.My.Resources.Resources.Import
        Me.btn_ImportCoa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ImportCoa.Location = New System.Drawing.Point(1039, 5)
        Me.btn_ImportCoa.Name = "btn_ImportCoa"
        Me.btn_ImportCoa.Size = New System.Drawing.Size(110, 23)
        Me.btn_ImportCoa.TabIndex = 19
        Me.btn_ImportCoa.Text = "Import TT200"
        Me.btn_ImportCoa.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = Global.NORROTIA.My.Resources.Resources.movie_file
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(1151, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(36, 23)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "Term"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'btn_CTR
        '
        Me.btn_CTR.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_CTR.Image = Global.NORROTIA.My.Resources.Resources.xls1
        Me.btn_CTR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_CTR.Location = New System.Drawing.Point(327, 5)
        Me.btn_CTR.Name = "btn_CTR"
        Me.btn_CTR.Size = New System.Drawing.Size(80, 23)
        Me.btn_CTR.TabIndex = 22
        Me.btn_CTR.Text = "CTR"
        Me.btn_CTR.UseVisualStyleBackColor = True
        '
        'btn_EditTemplate
        '
        Me.btn_EditTemplate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_EditTemplate.Image = Global.NORROTIA.My.Resources.Resources.EditDoc
        Me.btn_EditTemplate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_EditTemplate.Location = New System.Drawing.Point(1193, 4)
        Me.btn_EditTemplate.Name = "btn_EditTemplate"
        Me.btn_EditTemplate.Size = New System.Drawing.Size(95, 23)
        Me.btn_EditTemplate.TabIndex = 21
        Me.btn_EditTemplate.Text = "Template"
        Me.btn_EditTemplate.UseVisualStyleBackColor = True
        '
        'label14
        '
        Me.label14.AutoSize = True
        Me.label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label14.ForeColor = System.Drawing.Color.Maroon
        Me.label14.Location = New System.Drawing.Point(854, 8)
        Me.label14.Margin = New System.Windows.Forms.Padding(4, 0, 3, 0)
        Me.label14.Name = "label14"
        Me.label14.Size = New System.Drawing.Size(38, 14)
        Me.label14.TabIndex = 16
        Me.label14.Text = "khoa"
        '
        'label13
        '
        Me.label13.AutoSize = True
        Me.label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label13.ForeColor = System.Drawing.Color.Maroon
        Me.label13.Location = New System.Drawing.Point(512, 8)
        Me.label13.Margin = New System.Windows.Forms.Padding(4, 0, 3, 0)
        Me.label13.Name = "label13"
        Me.label13.Size = New System.Drawing.Size(52, 14)
        Me.label13.TabIndex = 13
        Me.label13.Text = "MST/doi:"
        '
        'lblMasothue
        '
        Me.lblMasothue.AutoSize = True
        Me.lblMasothue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMasothue.ForeColor = System.Drawing.Color.Maroon
        Me.lblMasothue.Location = New System.Drawing.Point(760, 8)
        Me.lblMasothue.Margin = New System.Windows.Forms.Padding(4, 0, 3, 0)
        Me.lblMasothue.Name = "lblMasothue"
        Me.lblMasothue.Size = New System.Drawing.Size(38, 14)
        Me.lblMasothue.TabIndex = 15
        Me.lblMasothue.Text = "khoa"
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label9.ForeColor = System.Drawing.Color.Maroon
        Me.label9.Location = New System.Drawing.Point(706, 8)
        Me.label9.Margin = New System.Windows.Forms.Padding(4, 0, 3, 0)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(52, 14)
        Me.label9.TabIndex = 14
        Me.label9.Text = "MST/doi:"
        '
        'Lbl_kxv
        '
        Me.Lbl_kxv.AutoSize = True
        Me.Lbl_kxv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_kxv.ForeColor = System.Drawing.Color.Maroon
        Me.Lbl_kxv.Location = New System.Drawing.Point(567, 8)
        Me.Lbl_kxv.Margin = New System.Windows.Forms.Padding(4, 0, 3, 0)
        Me.Lbl_kxv.Name = "Lbl_kxv"
        Me.Lbl_kxv.Size = New System.Drawing.Size(38, 14)
        Me.Lbl_kxv.TabIndex = 12
        Me.Lbl_kxv.Text = "khoa"
        '
        'btn_First
        '
        Me.btn_First.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_First.Image = Global.NORROTIA.My.Resources.Resources.xls1
        Me.btn_First.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_First.Location = New System.Drawing.Point(6, 2)
        Me.btn_First.Name = "btn_First"
        Me.btn_First.Size = New System.Drawing.Size(54, 23)
        Me.btn_First.TabIndex = 11
        Me.btn_First.Text = "Excel"
        Me.btn_First.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(424, 6)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(60, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Thoát"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Col_ID
        '
        Me.Col_ID.HeaderText = "Tên chỉ tiêu"
        Me.Col_ID.Name = "Col_ID"
        Me.Col_ID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_Name
        '
        Me.Col_Name.HeaderText = "Tên chỉ tiêu"
        Me.Col_Name.Name = "Col_Name"
        Me.Col_Name.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_TagName
        '
        Me.Col_TagName.HeaderText = "TagName"
        Me.Col_TagName.Name = "Col_TagName"
        Me.Col_TagName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_TagValue
        '
        Me.Col_TagValue.HeaderText = "TagValue"
        Me.Col_TagValue.Name = "Col_TagValue"
        Me.Col_TagValue.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'con_Tagthuyetminh
        '
        Me.con_Tagthuyetminh.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TagTheoChiTieu_Item, Me.mnu_Add_mst, Me.TagTheoToolStripMenuItem, Me.XóaThẻToolStripMenuItem, Me.XóToolStripMenuItem, Me.GhiChiTietToolStripMenuItem})
        Me.con_Tagthuyetminh.Name = "ContextMenuStrip1"
        Me.con_Tagthuyetminh.Size = New System.Drawing.Size(143, 70)
        '
        'TagTheoChiTieu_Item
        '
        Me.TagTheoChiTieu_Item.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tỷGiáGhiChúTiêuChuẩnToolStripMenuItem, Me.TạoMớiTenToolStripMenuItem})
        Me.TagTheoChiTieu_Item.Name = "TagTheoChiTieu_Item"
        Me.TagTheoChiTieu_Item.Size = New System.Drawing.Size(142, 22)
        Me.TagTheoChiTieu_Item.Text = "Tag theo chỉ tiêu"
        '
        'tỷGiáGhiChúTiêuChuẩnToolStripMenuItem
        '
        Me.tỷGiáGhiChúTiêuChuẩnToolStripMenuItem.Name = "tỷGiáGhiChúTiêuChuẩnToolStripMenuItem"
        Me.tỷGiáGhiChúTiêuChuẩnToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.tỷGiáGhiChúTiêuChuẩnToolStripMenuItem.Text = "Mã số"
        '
        'TạoMớiTenToolStripMenuItem
        '
        Me.TạoMớiTenToolStripMenuItem.Name = "TạoMớiTenToolStripMenuItem"
        Me.TạoMớiTenToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.TạoMớiTenToolStripMenuItem.Text = "Tạo mới tên"
        '
        'mnu_Add_mst
        '
        Me.mnu_Add_mst.Name = "mnu_Add_mst"
        Me.mnu_Add_mst.Size = New System.Drawing.Size(197, 22)
        Me.mnu_Add_mst.Text = "Tạo thẻ MST"
        '
        'TagTheoToolStripMenuItem
        '
        Me.TagTheoToolStripMenuItem.Name = "TagTheoToolStripMenuItem"
        Me.TagTheoToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.TagTheoToolStripMenuItem.Text = "Xóa tag theo..."
        '
        'XóaThẻToolStripMenuItem
        '
        Me.XóaThẻToolStripMenuItem.Name = "XóaThẻToolStripMenuItem"
        Me.XóaThẻToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.XóaThẻToolStripMenuItem.Text = "Xóa thẻ"
        Me.XóaThẻToolStripMenuItem.Visible = False
        '
        'XóToolStripMenuItem
        '
        Me.XóToolStripMenuItem.Name = "XóToolStripMenuItem"
        Me.XóToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
        Me.XóToolStripMenuItem.Text = "Xóa chỉ tiêu"
        '
        'GhiChiTietToolStripMenuItem
        '
        Me.GhiChiTietToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.XóaToolStripMenuItem1, Me.TạoMớiTenToolStripMenuItem1})
        Me.GhiChiTietToolStripMenuItem.Name = "GhiChiTietToolStripMenuItem"
        Me.GhiChiTietToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.GhiChiTietToolStripMenuItem.Text = "Ghi chi tiết"
        '
        'XóaToolStripMenuItem1
        '
        Me.XóaToolStripMenuItem1.Name = "XóaToolStripMenuItem1"
        Me.XóaToolStripMenuItem1.Size = New System.Drawing.Size(90, 22)
        Me.XóaToolStripMenuItem1.Text = "Mã số"
        '
        'TạoMớiTenToolStripMenuItem1
        '
        Me.TạoMớiTenToolStripMenuItem1.Name = "TạoMớiTenToolStripMenuItem1"
        Me.TạoMớiTenToolStripMenuItem1.Size = New System.Drawing.Size(90, 22)
        Me.TạoMớiTenToolStripMenuItem1.Text = "Tạo mới tên"
        '
        'optMenuRightTagDinhNghia
        '
        Me.optMenuRightTagDinhNghia.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_xoaTagDN, Me.mnu_dinhnghiatag})
        Me.optMenuRightTagDinhNghia.Name = "ContextMenuStrip1"
        Me.optMenuRightTagDinhNghia.Size = New System.Drawing.Size(144, 48)
        '
        'mnu_xoaTagDN
        '
        Me.mnu_xoaTagDN.Name = "mnu_xoaTagDN"
        Me.mnu_xoaTagDN.Size = New System.Drawing.Size(143, 22)
        Me.mnu_xoaTagDN.Text = "Xóa tag"
        '
        'mnu_dinhnghiatag
        '
        Me.mnu_dinhnghiatag.Name = "mnu_dinhnghiatag"
        Me.mnu_dinhnghiatag.Size = New System.Drawing.Size(143, 22)
        Me.mnu_dinhnghiatag.Text = "Định nghĩa tag"
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'frm_FinancialTaggingAOC4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 625)
        Me.Controls.Add(Me.GradientPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_FinancialTaggingAOC4"
        Me.Text = "Dán thẻ thuyết minh"
        Me.GradientPanel1.ResumeLayout(False)
        Me.TLBenh2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.SpltC2.Panel1.ResumeLayout(False)
        Me.SpltC2.Panel2.ResumeLayout(False)
        CType(Me.SpltC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SpltC2.ResumeLayout(False)
        Me.GrpBox3.ResumeLayout(False)
        CType(Me.Spreadsheet_ThuyetMinh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgr_ThoMo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.con_Tagthuyetminh.ResumeLayout(False)
        Me.optMenuRightTagDinhNghia.ResumeLayout(False)
        Me.m_Exit = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.m_Exit)
        Me.mnu_Tag = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxMenuXBRL = New System.Windows.Forms.ContextMenuStrip()
        Me.CtxMenuXBRL.Items.Add(Me.mnu_Tag)
        Me.mnu_AddSameRuleToNext = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxMenuXBRL.Items.Add(Me.mnu_AddSameRuleToNext)
        Me.mnu_TagSameRuleInNext = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxMenuXBRL.Items.Add(Me.mnu_TagSameRuleInNext)
        Me.mnu_ClearSameRuleInNext = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxMenuXBRL.Items.Add(Me.mnu_ClearSameRuleInNext)
        Me.tre_TransactionBS = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.tre_TransactionBS)
        Me.btn_AddEquityNodes = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_AddEquityNodes)
        Me.btn_Retrieve = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Retrieve)
        Me._Grd1_TrGrd1 = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me._Grd1_TrGrd1)
        Me.btn_FeedLiab = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_FeedLiab)
        Me.__n4d7b3ef7300acf70c892d832 = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.__n4d7b3ef7300acf70c892d832)
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button17)
        Me.MenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxMenuXBRL.Items.Add(Me.MenuItem1)
        Me.MenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxMenuXBRL.Items.Add(Me.MenuItem2)
        Me.dgvMain = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.dgvMain)
        Me.btnViewValue = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnViewValue)
        Me.AxWebButton = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.AxWebButton)
        Me.Btn_ViewDetails = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Btn_ViewDetails)
        Me.bgwLoad = New System.ComponentModel.BackgroundWorker()
        Me.btnSaveESG = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnSaveESG)
        Me.btnSaveNet = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.btnSaveNet)
        Me.btnSaveEnvironment = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnSaveEnvironment)
        Me.btn_ProfitandLoss_Insert = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_ProfitandLoss_Insert)
        Me.btn_cashInsert = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_cashInsert)
        Me.btn_balanceSheetInsert = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_balanceSheetInsert)
        Me.btnSaveAOC41_L = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnSaveAOC41_L)
        Me.btnSaveAOC41_P = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnSaveAOC41_P)
        Me.btn_PrevYearTag = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_PrevYearTag)
        Me.__nf94d7226f46fe9ddfec9f135 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__nf94d7226f46fe9ddfec9f135)
        Me.__ne8546cc76760ca144478fd5a = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__ne8546cc76760ca144478fd5a)
        Me.__n988af319139bfea146ca2abd = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n988af319139bfea146ca2abd)
        Me.__nd2b626dae0c97499d0cc2bdc = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__nd2b626dae0c97499d0cc2bdc)
        Me.__n76041893ded822cad95e7825 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n76041893ded822cad95e7825)
        Me.__nd26b715881de3752c4e857a1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__nd26b715881de3752c4e857a1)
        Me.tvList = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.tvList)
        Me.btnLoadPresentation = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnLoadPresentation)
        Me.btnLoadFootnotes = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnLoadFootnotes)
        Me.btnLoadTagging = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnLoadTagging)
        Me.btnLoadTree = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnLoadTree)
        Me.btn_refresh = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.btn_refresh)
        Me.dx_aocftagging = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.dx_aocftagging)
        Me.mnu_expandactivity = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxMenuXBRL.Items.Add(Me.mnu_expandactivity)
        Me.__n77adfc95029e73b173f60e55 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n77adfc95029e73b173f60e55)
        Me.__nab897fbdedfa502b2d839b6a = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__nab897fbdedfa502b2d839b6a)
        Me.__n50cff72c8e550546d661ec23 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n50cff72c8e550546d661ec23)
        Me.btnTag = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnTag)
        Me.btnLoadWordDoc = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnLoadWordDoc)
        Me.btnImportFromExcel = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnImportFromExcel)
        Me.Financial_tag_sheet2 = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.Financial_tag_sheet2)
        Me.AdvancedDataGridView1 = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.AdvancedDataGridView1)
        Me.mnp = New System.Windows.Forms.ToolTip()
        Me.dgvrow = New AdvancedDataGridView.TreeGridNode()
        Me.pdgvrow = New AdvancedDataGridView.TreeGridNode()
        Me.pdgvrow3 = New AdvancedDataGridView.TreeGridNode()
        Me.pdgvrow1 = New AdvancedDataGridView.TreeGridNode()
        Me.pdgvrow2 = New AdvancedDataGridView.TreeGridNode()
        Me.SumRow = New AdvancedDataGridView.TreeGridNode()
        Me.TemppdgvRow = New AdvancedDataGridView.TreeGridNode()
        Me.TempRow = New AdvancedDataGridView.TreeGridNode()
        Me.l_nodeFinTag = New AdvancedDataGridView.TreeGridNode()
        Me.l_nodeChild = New AdvancedDataGridView.TreeGridNode()
        Me.mcaprofitTreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.boardmeetingprofitTreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.auditprofitTreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.ceoprofitTreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.remainDetail_TreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.ESRemainNode = New AdvancedDataGridView.TreeGridNode()
        Me.taxRecs_TreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.gstSettledAtOthers_TreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.otherdeductions_TreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.ProvisionTax_TreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.OtherCurrentGovernmentsales33_TreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.ProfitandLossStatement = New AdvancedDataGridView.TreeGridNode()
        Me.row = New AdvancedDataGridView.TreeGridNode()
        Me.amountransfrom_TreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.Furboardmeetingr_TreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.divide_TreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.FinaDividen_TreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.taxondividendTreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.Transfer_TreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.total_TreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.ProfitandLossCurrentperiod = New AdvancedDataGridView.TreeGridNode()
        Me.columnResolution = New AdvancedDataGridView.TreeGridColumn()
        Me.soa41_TreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.faminorTreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.mCAcashTreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.boardmeetingcashTreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.auditCashTreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.ceocashTreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.totalaj_TreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.fun = New AdvancedDataGridView.TreeGridNode()
        Me.as_TreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.totalS_TreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.ts_TreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.totaltS_TreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.F_BeginningPeriod_TreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.totalL = New AdvancedDataGridView.TreeGridNode()
        Me.mcabalanceTreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.boardmeetingbalanceTreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.auditbalanceTreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.ceobalanceTreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.totalas_wf_TreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.nandn_TreeNode = New AdvancedDataGridView.TreeGridNode()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Panel6)
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Panel8)
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Panel7)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnClose)
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnAdd)
        Me.Section = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContentNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Maintag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tgvMain = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.tgvMain)
        Me.mnuAddDefinition = New System.Windows.Forms.ToolStripMenuItem()
        Me.gpbExcel = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.gpbExcel)
        Me.axSpreadSheet = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.axSpreadSheet)
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnRefresh)
        Me.imlGridImages = New System.Windows.Forms.ImageList()
        Me.mnuFinancialItems = New System.Windows.Forms.ContextMenuStrip()
        Me.mnuAddItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMaintainDimention = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuModifyItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeleteItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRemoveAddItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddDetail = New System.Windows.Forms.ToolStripMenuItem()
        Me.bgwVoilateCheck = New System.ComponentModel.BackgroundWorker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.Label10s = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10s)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.mnufinaliseitem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnAddFootNote = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnAddFootNote)
        Me.mnuFootnoteMaintain = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnOpenExcel = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnOpenExcel)
        Me.ContentDetail = New AdvancedDataGridView.TreeGridColumn()
        Me.GridData = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridHiddenColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridDateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mnuEditDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRemove = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditFinancialTag = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnNextYear = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnNextYear)
        Me.btnQuestionReport = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnQuestionReport)
        Me.Row2 = New AdvancedDataGridView.TreeGridNode()
        Me.Row = New AdvancedDataGridView.TreeGridNode()
        Me.lbTotal_L = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbTotal_L)
        Me.lbTotal2_L = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbTotal2_L)
        Me.tg_L = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.tg_L)
        Me.btnPleaseSpecify = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnPleaseSpecify)
        Me.tn = New AdvancedDataGridView.TreeGridNode()
        Me.tn1 = New AdvancedDataGridView.TreeGridNode()
        Me.tn2 = New AdvancedDataGridView.TreeGridNode()
        Me.tn3 = New AdvancedDataGridView.TreeGridNode()
        Me.tn4 = New AdvancedDataGridView.TreeGridNode()
        Me.g = New AdvancedDataGridView.TreeGridNode()
        Me.g1 = New AdvancedDataGridView.TreeGridNode()
        Me.gr = New AdvancedDataGridView.TreeGridNode()
        Me.chilren_node = New AdvancedDataGridView.TreeGridNode()
        Me.i = New AdvancedDataGridView.TreeGridNode()
        Me.aNode = New AdvancedDataGridView.TreeGridNode()
        Me.__nf299791cddd3d6664f667084 = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.__nf299791cddd3d6664f667084)
        Me.sectionNode = New AdvancedDataGridView.TreeGridNode()
        Me.firstNode = New AdvancedDataGridView.TreeGridNode()
        Me.debitNode = New AdvancedDataGridView.TreeGridNode()
        Me.dgv1 = New AdvancedDataGridView.TreeGridNode()
        Me.dgv2 = New AdvancedDataGridView.TreeGridNode()
        Me.dgn = New AdvancedDataGridView.TreeGridNode()
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Panel4)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.btn_Search = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Search)
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.trv_Presentation = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.trv_Presentation)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip()
        Me.ExpandAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.btn_Load = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Load)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip()
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReplaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrentYearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreviousYearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.bkw_LoadDAta = New System.ComponentModel.BackgroundWorker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.lbl_eqandliabPYear = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_eqandliabPYear)
        Me.lbl_eqandliabCYear = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_eqandliabCYear)
        Me.PleaseSpecifyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Controls.Add(Me.SplitContainer1)
        Me.btn_autofill = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_autofill)
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_video = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_video)
        Me.Column5 = New AdvancedDataGridView.TreeGridColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EditTaggingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrentYearToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreviousYearToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_exls = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_exls)
        Me.btn_pvs = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_pvs)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.trv_financial = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.trv_financial)
        Me.xlsApplication = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.xlsApplication)
        Me.mnt_insertrow = New WebControl.WebTextBox()
        Me.Controls.Add(Me.mnt_insertrow)
        Me.mnt_insertupdatetuplelabel = New WebControl.WebTextBox()
        Me.Controls.Add(Me.mnt_insertupdatetuplelabel)
        Me.mnu_removerealtag = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_removetuple = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_runcalculationtree = New System.Windows.Forms.ToolStripMenuItem()
        Me.TreeMain1 = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.TreeMain1)
        Me.nrt_file_Selector = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.nrt_file_Selector)
        Me.fpSpread12 = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.fpSpread12)
        Me.xlWorkBook = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.xlWorkBook)
        Me.dgv_CurrentPeriod = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.dgv_CurrentPeriod)
        Me.TV_Task = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.TV_Task)
        Me.TreeComponent11 = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.TreeComponent11)
        Me.nrt_file_selector_Mapping = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.nrt_file_selector_Mapping)
        Me.GetWorksheet = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.GetWorksheet)
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents m_Exit As System.Windows.Forms.Button
    Friend WithEvents mnu_Tag As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_AddSameRuleToNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_TagSameRuleInNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_ClearSameRuleInNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tre_TransactionBS As AdvancedDataGridView.TreeGridView
    Friend WithEvents btn_AddEquityNodes As System.Windows.Forms.Button
    Friend WithEvents btn_Retrieve As System.Windows.Forms.Button
    Friend WithEvents _Grd1_TrGrd1 As AdvancedDataGridView.TreeGridView
    Friend WithEvents btn_FeedLiab As System.Windows.Forms.Button
    Friend WithEvents __n4d7b3ef7300acf70c892d832 As AdvancedDataGridView.TreeGridView
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents MenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgvMain As AdvancedDataGridView.TreeGridView
    Friend WithEvents btnViewValue As System.Windows.Forms.Button
    Friend WithEvents AxWebButton As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents Btn_ViewDetails As System.Windows.Forms.Button
    Friend WithEvents bgwLoad As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnSaveESG As System.Windows.Forms.Button
    Friend WithEvents btnSaveNet As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents btnSaveEnvironment As System.Windows.Forms.Button
    Friend WithEvents btn_ProfitandLoss_Insert As System.Windows.Forms.Button
    Friend WithEvents btn_cashInsert As System.Windows.Forms.Button
    Friend WithEvents btn_balanceSheetInsert As System.Windows.Forms.Button
    Friend WithEvents btnSaveAOC41_L As System.Windows.Forms.Button
    Friend WithEvents btnSaveAOC41_P As System.Windows.Forms.Button
    Friend WithEvents btn_PrevYearTag As System.Windows.Forms.Button
    Friend WithEvents __nf94d7226f46fe9ddfec9f135 As System.Windows.Forms.Button
    Friend WithEvents __ne8546cc76760ca144478fd5a As System.Windows.Forms.Button
    Friend WithEvents __n988af319139bfea146ca2abd As System.Windows.Forms.Button
    Friend WithEvents __nd2b626dae0c97499d0cc2bdc As System.Windows.Forms.Button
    Friend WithEvents __n76041893ded822cad95e7825 As System.Windows.Forms.Button
    Friend WithEvents __nd26b715881de3752c4e857a1 As System.Windows.Forms.Button
    Friend WithEvents tvList As AdvancedDataGridView.TreeGridView
    Friend WithEvents btnLoadPresentation As System.Windows.Forms.Button
    Friend WithEvents btnLoadFootnotes As System.Windows.Forms.Button
    Friend WithEvents btnLoadTagging As System.Windows.Forms.Button
    Friend WithEvents btnLoadTree As System.Windows.Forms.Button
    Friend WithEvents btn_refresh As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents dx_aocftagging As AdvancedDataGridView.TreeGridView
    Friend WithEvents mnu_expandactivity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n77adfc95029e73b173f60e55 As System.Windows.Forms.Button
    Friend WithEvents __nab897fbdedfa502b2d839b6a As System.Windows.Forms.Button
    Friend WithEvents __n50cff72c8e550546d661ec23 As System.Windows.Forms.Button
    Friend WithEvents btnTag As System.Windows.Forms.Button
    Friend WithEvents btnLoadWordDoc As System.Windows.Forms.Button
    Friend WithEvents btnImportFromExcel As System.Windows.Forms.Button
    Friend WithEvents dgr_ThoMo As AdvancedDataGridView.TreeGridView
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents trv_financial As AdvancedDataGridView.TreeGridView
    Friend WithEvents xlsApplication As AxOWC11.AxSpreadsheet
    Friend WithEvents mnt_insertrow As WebControl.WebTextBox
    Friend WithEvents mnt_insertupdatetuplelabel As WebControl.WebTextBox
    Friend WithEvents mnu_removerealtag As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_removetuple As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_runcalculationtree As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TreeMain1 As AdvancedDataGridView.TreeGridView
    Friend WithEvents nrt_file_Selector As AdvancedDataGridView.TreeGridView
    Friend WithEvents fpSpread12 As AxOWC11.AxSpreadsheet
    Friend WithEvents TLBenh2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SpltC2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GrpBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Spreadsheet_ThuyetMinh As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents ms_tm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents un_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents treeGridColumn2 As AdvancedDataGridView.TreeGridColumn
    Friend WithEvents btn_Ok As System.Windows.Forms.Button
    Friend WithEvents lbl_TG As System.Windows.Forms.Label
    Friend WithEvents btn_ImportCoa As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btn_CTR As System.Windows.Forms.Button
    Friend WithEvents btn_EditTemplate As System.Windows.Forms.Button
    Friend WithEvents label14 As System.Windows.Forms.Label
    Friend WithEvents lblMasothue As System.Windows.Forms.Label
    Friend WithEvents Lbl_kxv As System.Windows.Forms.Label
    Friend WithEvents btn_First As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Col_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_TagName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_TagValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents con_Tagthuyetminh As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TagTheoChiTieu_Item As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tỷGiáGhiChúTiêuChuẩnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TạoMớiTenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Add_mst As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TagTheoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XóaThẻToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XóToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GhiChiTietToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XóaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TạoMớiTenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents optMenuRightTagDinhNghia As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnu_dinhnghiatag As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_xoaTagDN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents l_nodeFinTag As AdvancedDataGridView.TreeGridNode
    Friend WithEvents l_nodeChild As AdvancedDataGridView.TreeGridNode
    Friend WithEvents ESRemainNode As AdvancedDataGridView.TreeGridNode
    Friend WithEvents F_BeginningPeriod_TreeNode As AdvancedDataGridView.TreeGridNode
    Friend WithEvents i As AdvancedDataGridView.TreeGridNode
    Friend WithEvents sectionNode As AdvancedDataGridView.TreeGridNode
    Friend WithEvents xlWorkBook As AxOWC11.AxSpreadsheet
    Friend WithEvents dgv_CurrentPeriod As GenericDataGridView.GenericDataGridView
    Friend WithEvents frmWaitForm As frm_wait
    Friend WithEvents TV_Task As AdvancedDataGridView.TreeGridView
    Friend WithEvents TreeComponent11 As AxOWC11.AxSpreadsheet
    Friend WithEvents nrt_file_selector_Mapping As AxOWC11.AxSpreadsheet
    Friend WithEvents GetWorksheet As AxOWC11.AxSpreadsheet
End Class
