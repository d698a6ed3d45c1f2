Partial Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    '''<summary>
    '''IContainer required for designer support
    '''</summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As UIComponents.GradientPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents AxSpreadsheet1 As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents TreeGridView1 As AdvancedDataGridView.TreeGridView
    Friend WithEvents TreeGridColumn1 As AdvancedDataGridView.TreeGridColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents OK_btn As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Sent_To_Client As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents POOL_item As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Initialize all form controls
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_FinancialTagging))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        CBalloonToolTip1 = New WebControl.CBalloonToolTip()
        Me.Panel1 = New UIComponents.GradientPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.AxSpreadsheet1 = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.TreeGridView1 = New AdvancedDataGridView.TreeGridView()
        Me.TreeGridColumn1 = New AdvancedDataGridView.TreeGridColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.WebTextBox1 = New WebControl.WebTextBox()
        Me.cmb_tagtype = New WebControl.WebCombo()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.OK_btn = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Sent_To_Client = New System.Windows.Forms.ToolStripMenuItem()
        Me.POOL_item = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.AxSpreadsheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.CornerType = UIComponents.CornerType.Standard
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Gradient.End = System.Drawing.Color.White
        Me.Panel1.Gradient.Start = System.Drawing.Color.Silver
        Me.Panel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(799, 499)
        Me.Panel1.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(789, 489)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 3.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(783, 231)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.SplitContainer1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(777, 225)
        Me.Panel2.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TreeGridView1)
        Me.SplitContainer1.Size = New System.Drawing.Size(777, 225)
        Me.SplitContainer1.SplitterDistance = 500
        Me.SplitContainer1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.AxSpreadsheet1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(496, 221)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'AxSpreadsheet1
        '
        Me.AxSpreadsheet1.DataSource = Nothing
        Me.AxSpreadsheet1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxSpreadsheet1.Enabled = True
        Me.AxSpreadsheet1.Location = New System.Drawing.Point(0, 0)
        Me.AxSpreadsheet1.Name = "AxSpreadsheet1"
        Me.AxSpreadsheet1.OcxState = CType(resources.GetObject("AxSpreadsheet1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxSpreadsheet1.Size = New System.Drawing.Size(492, 217)
        Me.AxSpreadsheet1.TabIndex = 1
        '
        'TreeGridView1
        '
        Me.TreeGridView1.AllowDrop = True
        Me.TreeGridView1.AllowUserToAddRows = False
        Me.TreeGridView1.AllowUserToDeleteRows = False
        Me.TreeGridView1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.TreeGridView1.ChangeEscape = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TreeGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.TreeGridView1.ColumnHeadersHeight = 20
        Me.TreeGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TreeGridColumn1, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        Me.TreeGridView1.DataColumns = Nothing
        Me.TreeGridView1.DataColumnsTable = Nothing
        Me.TreeGridView1.DataConnection = Nothing
        Me.TreeGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.TreeGridView1.ImageList = Me.ImageList1
        Me.TreeGridView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeGridView1.MultiSelect = False
        Me.TreeGridView1.Name = "TreeGridView1"
        Me.TreeGridView1.RowHeadersVisible = False
        Me.TreeGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TreeGridView1.Size = New System.Drawing.Size(269, 221)
        Me.TreeGridView1.TabIndex = 5
        '
        'TreeGridColumn1
        '
        Me.TreeGridColumn1.DefaultNodeImage = Nothing
        Me.TreeGridColumn1.HeaderText = "Element's Name"
        Me.TreeGridColumn1.Name = "EL_name"
        Me.TreeGridColumn1.ReadOnly = True
        Me.TreeGridColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TreeGridColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TreeGridColumn1.Width = 466
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn1.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn1.Name = "TAGtype"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 30
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn2.HeaderText = "Value"
        Me.DataGridViewTextBoxColumn2.Name = "value"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 100
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Cell"
        Me.DataGridViewTextBoxColumn3.Name = "Cell"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        ' The image strip ships in no resource here, so the names are given only when it holds images.
        If Me.ImageList1.Images.Count > 3 Then
        Me.ImageList1.Images.SetKeyName(0, "e.gif")
        Me.ImageList1.Images.SetKeyName(1, "e2.gif")
        Me.ImageList1.Images.SetKeyName(2, "l.gif")
        Me.ImageList1.Images.SetKeyName(3, "v.gif")
        End If
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Button4)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.WebTextBox1)
        Me.Panel5.Controls.Add(Me.cmb_tagtype)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(777, 225)
        Me.Panel5.TabIndex = 1
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(676, 13)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(67, 26)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "Delete"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(31, 20)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 2, 20, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Financial Tagging"
        '
        'WebTextBox1
        '
        Me.WebTextBox1.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.IsNumber
        Me.WebTextBox1.BackColor = System.Drawing.Color.White
        Me.WebTextBox1.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox1.ConnectToListView = False
        Me.WebTextBox1.CustomInputTypeString = Nothing
        Me.WebTextBox1.EnterColor = System.Drawing.Color.White
        Me.WebTextBox1.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox1.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox1.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox1.HelpString = ""
        Me.WebTextBox1.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Numbers
        Me.WebTextBox1.IsValidated = False
        Me.WebTextBox1.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox1.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox1.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox1.ListView = Nothing
        Me.WebTextBox1.Location = New System.Drawing.Point(342, 15)
        Me.WebTextBox1.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox1.MandatoryField = False
        Me.WebTextBox1.Max = CType(0, Long)
        Me.WebTextBox1.Min = CType(0, Long)
        Me.WebTextBox1.Name = "WebTextBox1"
        Me.WebTextBox1.OnEnterBackMoveFocus = False
        Me.WebTextBox1.OnLeftRightMoveFocus = False
        Me.WebTextBox1.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.[Double]
        Me.WebTextBox1.RegularExpression = Nothing
        Me.WebTextBox1.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox1.SearchColumnIndex = 0
        Me.WebTextBox1.ShowHelp = False
        Me.WebTextBox1.ShowMessage = False
        Me.WebTextBox1.Size = New System.Drawing.Size(328, 24)
        Me.WebTextBox1.TabIndex = 3
        Me.WebTextBox1.Text = "0,000"
        '
        'cmb_tagtype
        '
        Me.cmb_tagtype.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = CType(-1, Long)
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 140
        CBalloonToolTip1.ForeColor = CType(-1073741808, Long)
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIconITT
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloonSE
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 5000
        Me.cmb_tagtype.BaloonToolTip = CBalloonToolTip1
        Me.cmb_tagtype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_tagtype.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_tagtype.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_tagtype.ForeColor = System.Drawing.Color.Black
        Me.cmb_tagtype.FormattingEnabled = False
        Me.cmb_tagtype.Items.AddRange(New Object() {"Monetary", "Non-Monetary", "Dimension Label"})
        Me.cmb_tagtype.LeaveColor = System.Drawing.Color.White
        Me.cmb_tagtype.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_tagtype.Location = New System.Drawing.Point(5, 15)
        Me.cmb_tagtype.Name = "cmb_tagtype"
        Me.cmb_tagtype.Size = New System.Drawing.Size(331, 24)
        Me.cmb_tagtype.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Button3)
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Button6)
        Me.Panel3.Controls.Add(Me.OK_btn)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(777, 225)
        Me.Panel3.TabIndex = 2
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = Global.NORROTIA.My.Resources.Icons512.movie_file
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(180, 8)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 26)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "Data"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = Global.NORROTIA.My.Resources.Icons512.EditDoc
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(508, 13)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(28, 17)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Edit"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Location = New System.Drawing.Point(345, 12)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3, 2, 20, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 17)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "| Or |"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(374, 12)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3, 2, 20, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 17)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Edit"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(141, 11)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 2, 20, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "| Or |"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(9, 11)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 2, 20, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Edit"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(666, 12)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3, 2, 20, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 17)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Edit"
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Image = Global.NORROTIA.My.Resources.Icons512.xls1
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(266, 13)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(37, 17)
        Me.Button6.TabIndex = 4
        Me.Button6.Text = "View"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'OK_btn
        '
        Me.OK_btn.BackColor = System.Drawing.Color.Transparent
        Me.OK_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_btn.Image = Global.NORROTIA.My.Resources.Icons512.close
        Me.OK_btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK_btn.Location = New System.Drawing.Point(701, 1)
        Me.OK_btn.Name = "OK_btn"
        Me.OK_btn.Size = New System.Drawing.Size(75, 31)
        Me.OK_btn.TabIndex = 4
        Me.OK_btn.Text = "Close"
        Me.OK_btn.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Element's Name"
        Me.DataGridViewTextBoxColumn4.Name = "EL_name"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn5.Name = "TAGtype"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Value"
        Me.DataGridViewTextBoxColumn6.Name = "value"
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cell"
        Me.DataGridViewTextBoxColumn7.Name = "Cell"
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem1, Me.MenuItem4, Me.MenuItem5, Me.MenuItem6, Me.MenuItem7})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(131, 48)
        '
        'MenuItem1
        '
        Me.MenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem2, Me.MenuItem3})
        Me.MenuItem1.Name = "MenuItem1"
        Me.MenuItem1.Size = New System.Drawing.Size(130, 22)
        Me.MenuItem1.Text = "Add"
        '
        'MenuItem2
        '
        Me.MenuItem2.Name = "me"
        Me.MenuItem2.Size = New System.Drawing.Size(125, 22)
        Me.MenuItem2.Text = "Type"
        '
        'MenuItem3
        '
        Me.MenuItem3.Name = "MenuItem3"
        Me.MenuItem3.Size = New System.Drawing.Size(125, 22)
        Me.MenuItem3.Text = "Standard"
        '
        'MenuItem4
        '
        Me.MenuItem4.Name = "MenuItem4"
        Me.MenuItem4.Size = New System.Drawing.Size(130, 22)
        Me.MenuItem4.Text = "Edit"
        '
        'MenuItem5
        '
        Me.MenuItem5.Name = "MenuItem5"
        Me.MenuItem5.Size = New System.Drawing.Size(130, 22)
        Me.MenuItem5.Text = "Delete"
        '
        'MenuItem6
        '
        Me.MenuItem6.Name = "MenuItem6"
        Me.MenuItem6.Size = New System.Drawing.Size(130, 22)
        Me.MenuItem6.Text = "Text Element"
        Me.MenuItem6.Visible = False
        '
        'MenuItem7
        '
        Me.MenuItem7.Name = "MenuItem7"
        Me.MenuItem7.Size = New System.Drawing.Size(130, 22)
        Me.MenuItem7.Text = "Export to XML"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sent_To_Client, Me.POOL_item})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(135, 48)
        '
        'Sent_To_Client
        '
        Me.Sent_To_Client.Name = "Sent_To_Client"
        Me.Sent_To_Client.Size = New System.Drawing.Size(134, 22)
        Me.Sent_To_Client.Text = "Sent to Client "
        '
        'POOL_item
        '
        Me.POOL_item.Name = "POOL_item"
        Me.POOL_item.Size = New System.Drawing.Size(134, 22)
        Me.POOL_item.Text = "ADD to Pool"
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'frm_FinancialTagging
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(799, 499)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frm_FinancialTagging"
        Me.Text = "Financial Tagging"
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.AxSpreadsheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.btn_SectorVedio = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_SectorVedio)
        Me.btn_Finish = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Finish)
        Me.treefinancialtag = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.treefinancialtag)
        Me.btnTag = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnTag)
        Me.CmbLabel = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.CmbLabel)
        Me.Tree_TamplateLabel = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.Tree_TamplateLabel)
        Me.btn_Untag = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Untag)
        Me.btn_Calculate = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Calculate)
        Me.cms_ribbon = New System.Windows.Forms.ContextMenuStrip()
        Me.mnu_FootNote = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms_ribbon.Items.Add(Me.mnu_FootNote)
        Me.mnu_FootNotePrevious = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms_ribbon.Items.Add(Me.mnu_FootNotePrevious)
        Me.Grid_Financial = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.Grid_Financial)
        Me.btn_Help = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.btn_Help)
        Me.mnu_ViewDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms_ribbon.Items.Add(Me.mnu_ViewDetails)
        Me.bgw_Process = New System.ComponentModel.BackgroundWorker()
        Me.tagNodeSource = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.tagNodeSource)
        Me.saveNodeSource = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.saveNodeSource)
        Me.btn_AddStructure = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_AddStructure)
        Me.btn_RevenueRes = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_RevenueRes)
        Me.btn_KeyFinData = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_KeyFinData)
        Me.grd_statutory = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.grd_statutory)
        Me.Treenode_AddPleaseSpecfiy_ = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Treenode_AddPleaseSpecfiy_)
        Me.__nb7586d310e5efb1b7d10a917 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__nb7586d310e5efb1b7d10a917)
        Me.GxgvInputSheetTreeGrid = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.GxgvInputSheetTreeGrid)
        Me.lnk_Expand_one_level = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.lnk_Expand_one_level)
        Me.RadGridView = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.RadGridView)
        Me.Xpgrid = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.Xpgrid)
        Me.RadMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms_ribbon.Items.Add(Me.RadMenuItem11)
        Me.RadMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms_ribbon.Items.Add(Me.RadMenuItem14)
        Me.lnk_insert = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.lnk_insert)
        Me.btnLoadDocument = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnLoadDocument)
        Me.btnOpenExcel = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnOpenExcel)
        Me.tgvw = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.tgvw)
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnCancel)
        Me.MyBalloon = New System.Windows.Forms.ToolTip()
        Me.pARow = New AdvancedDataGridView.TreeGridNode()
        Me.pARow2 = New AdvancedDataGridView.TreeGridNode()
        Me.pARow3 = New AdvancedDataGridView.TreeGridNode()
        Me.pARow4 = New AdvancedDataGridView.TreeGridNode()
        Me.pARow5 = New AdvancedDataGridView.TreeGridNode()
        Me.pARow6 = New AdvancedDataGridView.TreeGridNode()
        Me.pSubRow1 = New AdvancedDataGridView.TreeGridNode()
        Me.pSubRow2 = New AdvancedDataGridView.TreeGridNode()
        Me.tmprwDbr = New AdvancedDataGridView.TreeGridNode()
        Me.tmprwCdr = New AdvancedDataGridView.TreeGridNode()
        Me.tmpRFprvRwDbr = New AdvancedDataGridView.TreeGridNode()
        Me.tmpPrvRwCdr5 = New AdvancedDataGridView.TreeGridNode()
        Me.tmpPrvRwDbr6 = New AdvancedDataGridView.TreeGridNode()
        Me.UiGradientPanel1 = New UIComponents.GradientPanel()
        Me.tableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.Controls.Add(Me.tableLayoutPanel)
        Me.tableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.Controls.Add(Me.tableLayoutPanel8)
        Me.pnl_elements = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnl_elements)
        Me.pnl_values = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnl_values)
        Me.pnl_lock = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnl_lock)
        Me.lbl_pagename = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_pagename)
        Me.tsb_ElementSearch = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.tsb_ElementSearch)
        Me.tsb_BlockTool = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.tsb_BlockTool)
        Me.Comp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Value = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xbrl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Element = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tv_elmntval = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.tv_elmntval)
        Me.mnu_removetag = New System.Windows.Forms.ToolStripMenuItem()
        Me.grpbx_spredsheet = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpbx_spredsheet)
        Me.axfi_viewer = New AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet()
        Me.Controls.Add(Me.axfi_viewer)
        Me.cmd_pdf_viewer = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmd_pdf_viewer)
        Me.imaglstbutn = New System.Windows.Forms.ImageList()
        Me.cms_note = New System.Windows.Forms.ContextMenuStrip()
        Me.mnu_addnote = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_deletenote = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_editnote = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_cleartagvalue = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_principal = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_label = New System.Windows.Forms.ToolStripMenuItem()
        Me.bw_tagedit = New System.ComponentModel.BackgroundWorker()
        Me.lbl_pg = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_pg)
        Me.axl_label = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.axl_label)
        Me.axl_definition = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.axl_definition)
        Me.axl_element = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.axl_element)
        Me.axl_comp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.axl_comp)
        Me.mnu_focusnotes = New System.Windows.Forms.ToolStripMenuItem()
        Me.spc_cont = New System.Windows.Forms.SplitContainer()
        Me.Controls.Add(Me.spc_cont)
        Me.btn_findnext = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_findnext)
        Me.btn_copytagvalue = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_JumptoDoc = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_JumptoDoc)
        Me.barnes = New AdvancedDataGridView.TreeGridColumn()
        Me.child1 = New AdvancedDataGridView.TreeGridNode()
        Me.nodeG4 = New AdvancedDataGridView.TreeGridNode()
        Me.newnode = New AdvancedDataGridView.TreeGridNode()
        Me.cn = New AdvancedDataGridView.TreeGridNode()
        Me.nodeTotal = New AdvancedDataGridView.TreeGridNode()
        Me.nodeChild = New AdvancedDataGridView.TreeGridNode()
        Me.nodeCur = New AdvancedDataGridView.TreeGridNode()
        Me.nodePrev = New AdvancedDataGridView.TreeGridNode()
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.Panel4)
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
        Me.ExpandAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_Load = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Load)
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReplaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrentYearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreviousYearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.bkw_LoadDAta = New System.ComponentModel.BackgroundWorker()
        Me.lbl_eqandliabPYear = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_eqandliabPYear)
        Me.lbl_eqandliabCYear = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_eqandliabCYear)
        Me.PleaseSpecifyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_autofill = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_autofill)
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_video = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_video)
        Me.Column5 = New AdvancedDataGridView.TreeGridColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tv_BS = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.tv_BS)
        Me.spd_financial_statement = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.spd_financial_statement)
        Me.ContextMenuStrip5 = New System.Windows.Forms.ContextMenuStrip()
        Me.cms_treegridview_insert_Delete = New System.Windows.Forms.ContextMenuStrip()
        Me.axframeworknc = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.axframeworknc)
        Me.dg_details_competitor = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.dg_details_competitor)
        Me.validStatusList = New ArrayList()
        Me.noteOptionList = New ArrayList()
        Me.tranOptionList = New ArrayList()
        Me.numCalcList = New ArrayList()
        Me.CostumerActionsIDC1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CostumerActionsIDC1)
        Me.CostumerActionsIDC2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CostumerActionsIDC2)
        Me.AccountID_ = New WebControl.WebTextBox()
        Me.Controls.Add(Me.AccountID_)
        Me.CostumerActionsCC2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CostumerActionsCC2)
        Me.CostumerCC2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CostumerCC2)
        Me.Label_TotalEquity = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label_TotalEquity)
        Me.Label_TotalEquity_frmSteQuiy1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label_TotalEquity_frmSteQuiy1)
        Me.Treegrid_Main = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.Treegrid_Main)
        Me.oXBRLTag_CurrentFederalTaxexpenses = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.oXBRLTag_CurrentFederalTaxexpenses)
        Me.oXBRLTag_TotalPromotionalItems = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.oXBRLTag_TotalPromotionalItems)
        Me.oXBRLTag_ContingentNotToBeEarnedProbability = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.oXBRLTag_ContingentNotToBeEarnedProbability)
        Me.oXBRLTag_BrasatiaMaximumLossWillBeIncurred = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.oXBRLTag_BrasatiaMaximumLossWillBeIncurred)
        Me.oXBRLTag_webTaxRatesCarriedForward = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.oXBRLTag_webTaxRatesCarriedForward)
        Me.oXBRLTag_BrasatiaMinimumLossWillBeIncurred = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.oXBRLTag_BrasatiaMinimumLossWillBeIncurred)
        Me.oXBRLTag_BrasatiaProbableTargetForLowerLimitLoss = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.oXBRLTag_BrasatiaProbableTargetForLowerLimitLoss)
        Me.__n4d7b3ef7300acf70c892d832 = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.__n4d7b3ef7300acf70c892d832)
        Me.TreeViewManager = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.TreeViewManager)
        Me.sp_sea = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.sp_sea)
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button22)
        Me.PoPEdit = New WebControl.WebTextBox()
        Me.Controls.Add(Me.PoPEdit)
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button7)
        Me.CMBSwap = New WebControl.WebTextBox()
        Me.Controls.Add(Me.CMBSwap)
        Me.arr_nodeDetail = New ArrayList()
        Me.arr_nodeTitle = New ArrayList()
        Me.arr_nodeHead = New ArrayList()
        Me.tgvFinancialTag = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.tgvFinancialTag)
        Me.spdFinancialData = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.spdFinancialData)
        Me.DSOFramer1 = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.DSOFramer1)
        Me.GetActiveGrid = New AxOWC11.AxSpreadsheet()
        Me.Controls.Add(Me.GetActiveGrid)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_SectorVedio As System.Windows.Forms.Button
    Friend WithEvents btn_Finish As System.Windows.Forms.Button
    Friend WithEvents treefinancialtag As AdvancedDataGridView.TreeGridView
    Friend WithEvents btnTag As System.Windows.Forms.Button
    Friend WithEvents CmbLabel As System.Windows.Forms.Button
    Friend WithEvents Tree_TamplateLabel As AdvancedDataGridView.TreeGridView
    Friend WithEvents btn_Untag As System.Windows.Forms.Button
    Friend WithEvents btn_Calculate As System.Windows.Forms.Button
    Friend WithEvents mnu_FootNote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_FootNotePrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Grid_Financial As AdvancedDataGridView.TreeGridView
    Friend WithEvents btn_Help As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents mnu_ViewDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bgw_Process As System.ComponentModel.BackgroundWorker
    Friend WithEvents tagNodeSource As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents saveNodeSource As System.Windows.Forms.Button
    Friend WithEvents btn_AddStructure As System.Windows.Forms.Button
    Friend WithEvents btn_RevenueRes As System.Windows.Forms.Button
    Friend WithEvents btn_KeyFinData As System.Windows.Forms.Button
    Friend WithEvents grd_statutory As System.Windows.Forms.DataGridView
    Friend WithEvents Treenode_AddPleaseSpecfiy_ As System.Windows.Forms.Button
    Friend WithEvents __nb7586d310e5efb1b7d10a917 As System.Windows.Forms.Button
    Friend WithEvents GxgvInputSheetTreeGrid As AdvancedDataGridView.TreeGridView
    Friend WithEvents lnk_Expand_one_level As System.Windows.Forms.Button
    Friend WithEvents RadGridView As AdvancedDataGridView.TreeGridView
    Friend WithEvents Xpgrid As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents RadMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lnk_insert As System.Windows.Forms.Button
    Friend WithEvents btnLoadDocument As System.Windows.Forms.Button
    Friend WithEvents btnOpenExcel As System.Windows.Forms.Button
    Friend WithEvents tgvw As AdvancedDataGridView.TreeGridView
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents tv_BS As AdvancedDataGridView.TreeGridView
    Friend WithEvents spd_financial_statement As AxOWC11.AxSpreadsheet
    Friend WithEvents ContextMenuStrip5 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cms_treegridview_insert_Delete As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents axframeworknc As AxOWC11.AxSpreadsheet
    Friend WithEvents dg_details_competitor As AxOWC11.AxSpreadsheet
    Friend validStatusList As ArrayList
    Friend noteOptionList As ArrayList
    Friend tranOptionList As ArrayList
    Friend numCalcList As ArrayList
    Friend WithEvents CostumerActionsIDC1 As WebControl.WebTextBox
    Friend WithEvents CostumerActionsIDC2 As WebControl.WebTextBox
    Friend WithEvents AccountID_ As WebControl.WebTextBox
    Friend WithEvents CostumerActionsCC2 As WebControl.WebTextBox
    Friend WithEvents CostumerCC2 As WebControl.WebTextBox
    Friend WithEvents Label_TotalEquity As System.Windows.Forms.Label
    Friend WithEvents Label_TotalEquity_frmSteQuiy1 As System.Windows.Forms.Label
    Friend WithEvents Treegrid_Main As AdvancedDataGridView.TreeGridView
    Friend WithEvents oXBRLTag_CurrentFederalTaxexpenses As System.Windows.Forms.DateTimePicker
    Friend WithEvents oXBRLTag_TotalPromotionalItems As System.Windows.Forms.DateTimePicker
    Friend WithEvents oXBRLTag_ContingentNotToBeEarnedProbability As System.Windows.Forms.DateTimePicker
    Friend WithEvents oXBRLTag_BrasatiaMaximumLossWillBeIncurred As System.Windows.Forms.DateTimePicker
    Friend WithEvents oXBRLTag_webTaxRatesCarriedForward As System.Windows.Forms.DateTimePicker
    Friend WithEvents oXBRLTag_BrasatiaMinimumLossWillBeIncurred As System.Windows.Forms.DateTimePicker
    Friend WithEvents oXBRLTag_BrasatiaProbableTargetForLowerLimitLoss As System.Windows.Forms.DateTimePicker
    Friend WithEvents __n4d7b3ef7300acf70c892d832 As AdvancedDataGridView.TreeGridView
    Friend WithEvents TreeViewManager As AdvancedDataGridView.TreeGridView
    Friend WithEvents sp_sea As AxOWC11.AxSpreadsheet
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents PoPEdit As WebControl.WebTextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents CMBSwap As WebControl.WebTextBox
    Friend arr_nodeDetail As ArrayList
    Friend arr_nodeTitle As ArrayList
    Friend arr_nodeHead As ArrayList
    Friend WithEvents tgvFinancialTag As AdvancedDataGridView.TreeGridView
    Friend WithEvents spdFinancialData As AxOWC11.AxSpreadsheet
    Friend WithEvents DSOFramer1 As AxOWC11.AxSpreadsheet
    Friend WithEvents GetActiveGrid As AxOWC11.AxSpreadsheet
End Class
