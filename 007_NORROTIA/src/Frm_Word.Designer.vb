Partial Class Frm_Word
    Inherits System.Windows.Forms.Form


    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents WinWordControlDesign1 As WebControlCS.WordControl.WinWordControlDesign
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents MdTreeSorted As AdvancedDataGridView.TreeGridView
    Friend WithEvents MnGnNodCol As AdvancedDataGridView.TreeGridColumn
    Friend WithEvents MnGnRefCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MnGnDesCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MnGnDesEngCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MnGnIfrsRefRinCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MnGnIfrsRefNorCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MnGnLinOrgCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HtmlEditor3 As SpiceLogic.WinHTMLEditor.HTMLEditor
    Friend WithEvents MnGnNodColNes As AdvancedDataGridView.TreeGridColumn
    Private components As System.ComponentModel.IContainer
    Friend WithEvents BtnOriHtm As System.Windows.Forms.Button
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents BtnSavWrdHtm As System.Windows.Forms.Button
    Friend WithEvents BtnCancWrd As System.Windows.Forms.Button
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents LblWrd As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents WrkTbs As System.ComponentModel.BackgroundWorker
    Friend WithEvents WrkShwRprTbs As System.ComponentModel.BackgroundWorker
    Friend WithEvents BtnShwRcl As System.Windows.Forms.Button


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Word))
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.WinWordControlDesign1 = New WebControlCS.WordControl.WinWordControlDesign()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.MdTreeSorted = New AdvancedDataGridView.TreeGridView()
        Me.MnGnNodCol = New AdvancedDataGridView.TreeGridColumn()
        Me.MnGnRefCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MnGnDesCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MnGnDesEngCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MnGnIfrsRefRinCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MnGnIfrsRefNorCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MnGnLinOrgCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HtmlEditor3 = New SpiceLogic.WinHTMLEditor.HTMLEditor()
        Me.MnGnNodColNes = New AdvancedDataGridView.TreeGridColumn()
        Me.BtnOriHtm = New System.Windows.Forms.Button()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.BtnSavWrdHtm = New System.Windows.Forms.Button()
        Me.BtnCancWrd = New System.Windows.Forms.Button()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.LblWrd = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.WrkTbs = New System.ComponentModel.BackgroundWorker()
        Me.WrkShwRprTbs = New System.ComponentModel.BackgroundWorker()
        Me.BtnShwRcl = New System.Windows.Forms.Button()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.MdTreeSorted, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlEditor3.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.WinWordControlDesign1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer5)
        Me.SplitContainer2.Size = New System.Drawing.Size(1000, 563)
        Me.SplitContainer2.SplitterDistance = 500
        Me.SplitContainer2.TabIndex = 6
        '
        'WinWordControlDesign1
        '
        Me.WinWordControlDesign1.AutoSize = True
        Me.WinWordControlDesign1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.WinWordControlDesign1.BackColor = System.Drawing.Color.Azure
        Me.WinWordControlDesign1.Dock = System.Windows.Forms.DockStyle.Left
        Me.WinWordControlDesign1.Location = New System.Drawing.Point(0, 0)
        Me.WinWordControlDesign1.Name = "WinWordControlDesign1"
        Me.WinWordControlDesign1.Size = New System.Drawing.Size(29, 563)
        Me.WinWordControlDesign1.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Panel2Collapsed = True
        Me.SplitContainer1.Size = New System.Drawing.Size(100, 50)
        Me.SplitContainer1.SplitterDistance = 52
        Me.SplitContainer1.TabIndex = 7
        Me.SplitContainer1.Visible = False
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.MdTreeSorted)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.HtmlEditor3)
        Me.SplitContainer5.Size = New System.Drawing.Size(500, 563)
        Me.SplitContainer5.SplitterDistance = 149
        Me.SplitContainer5.TabIndex = 0
        '
        'MdTreeSorted
        '
        Me.MdTreeSorted.AllowDrop = True
        Me.MdTreeSorted.AllowUserToAddRows = False
        Me.MdTreeSorted.AllowUserToDeleteRows = False
        Me.MdTreeSorted.ChangeEscape = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MdTreeSorted.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.MdTreeSorted.ColumnHeadersHeight = 16
        Me.MdTreeSorted.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MnGnNodCol, Me.MnGnRefCol, Me.MnGnDesCol, Me.MnGnDesEngCol, Me.MnGnIfrsRefRinCol, Me.MnGnIfrsRefNorCol, Me.MnGnLinOrgCol})
        Me.MdTreeSorted.DataColumns = Nothing
        Me.MdTreeSorted.DataColumnsTable = Nothing
        Me.MdTreeSorted.DataConnection = Nothing
        Me.MdTreeSorted.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MdTreeSorted.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.MdTreeSorted.ImageList = Nothing
        Me.MdTreeSorted.Location = New System.Drawing.Point(0, 0)
        Me.MdTreeSorted.MultiSelect = False
        Me.MdTreeSorted.Name = "MdTreeSorted"
        Me.MdTreeSorted.RowHeadersVisible = False
        Me.MdTreeSorted.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.MdTreeSorted.Size = New System.Drawing.Size(500, 149)
        Me.MdTreeSorted.TabIndex = 6
        '
        'MnGnNodCol
        '
        Me.MnGnNodCol.DefaultNodeImage = Nothing
        Me.MnGnNodCol.HeaderText = "MainGridNodeColumn"
        Me.MnGnNodCol.Name = "MnGnNodCol"
        Me.MnGnNodCol.ReadOnly = True
        Me.MnGnNodCol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.MnGnNodCol.Width = 3
        '
        'MnGnRefCol
        '
        Me.MnGnRefCol.HeaderText = "MainGridRefColumn"
        Me.MnGnRefCol.Name = "MnGnRefColNes"
        Me.MnGnRefCol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.MnGnRefCol.Width = 100
        '
        'MnGnDesCol
        '
        Me.MnGnDesCol.HeaderText = "MainGridDescriptColumn"
        Me.MnGnDesCol.Name = "MnGnDesColNes"
        Me.MnGnDesCol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.MnGnDesCol.Visible = False
        '
        'MnGnDesEngCol
        '
        Me.MnGnDesEngCol.HeaderText = "MainGridEngDescColumn"
        Me.MnGnDesEngCol.Name = "MnGnDesEngColNes"
        Me.MnGnDesEngCol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.MnGnDesEngCol.Visible = False
        '
        'MnGnIfrsRefRinCol
        '
        Me.MnGnIfrsRefRinCol.HeaderText = "MainGridIfrsRefRCol"
        Me.MnGnIfrsRefRinCol.Name = "MnGnIfrsRefRinColNes"
        Me.MnGnIfrsRefRinCol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.MnGnIfrsRefRinCol.Visible = False
        '
        'MnGnIfrsRefNorCol
        '
        Me.MnGnIfrsRefNorCol.HeaderText = "MainGridIfrsRefNCol"
        Me.MnGnIfrsRefNorCol.Name = "MnGnIfrsRefNorColNes"
        Me.MnGnIfrsRefNorCol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.MnGnIfrsRefNorCol.Visible = False
        '
        'MnGnLinOrgCol
        '
        Me.MnGnLinOrgCol.HeaderText = "MainGridLineOrgColumn"
        Me.MnGnLinOrgCol.Name = "MnGnLinOrgColNes"
        Me.MnGnLinOrgCol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.MnGnLinOrgCol.Visible = False
        '
        'HtmlEditor3
        '
        Me.HtmlEditor3.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.HtmlEditor3.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.HtmlEditor3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.HtmlEditor3.BackgroundImagePath = ""
        Me.HtmlEditor3.BaseUrl = ""
        Me.HtmlEditor3.BodyColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.HtmlEditor3.BodyHtml = Nothing
        Me.HtmlEditor3.BodyStyle = "font: 10pt verdana, helvetica, sans-serif;"
        Me.HtmlEditor3.Charset = "iso-8859-1"
        Me.HtmlEditor3.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlEditor3.DefaultForeColor = System.Drawing.Color.Black
        Me.HtmlEditor3.DocumentHtml = resources.GetString("HtmlEditor3.DocumentHtml")
        Me.HtmlEditor3.DocumentTitle = ""
        Me.HtmlEditor3.EditorContextMenuStrip = Nothing
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("NewDocument", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "New Document", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "New Document", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Save", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Save", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems1"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Save", System.Drawing.ContentAlignment.MiddleRight, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Print", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Print", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems2"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Print", System.Drawing.ContentAlignment.MiddleRight, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Separator1", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, Nothing, Nothing, System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Empty, System.Windows.Forms.RightToLeft.No, Nothing, System.Drawing.ContentAlignment.MiddleRight, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Font", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Font", Nothing, System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Tahoma", 8.25!), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Empty, System.Windows.Forms.RightToLeft.No, Nothing, System.Drawing.ContentAlignment.MiddleRight, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("FontSize", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Font Size", Nothing, System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Empty, System.Windows.Forms.RightToLeft.No, Nothing, System.Drawing.ContentAlignment.MiddleRight, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Separator2", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, Nothing, Nothing, System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Empty, System.Windows.Forms.RightToLeft.No, Nothing, System.Drawing.ContentAlignment.MiddleRight, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Cut", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Cut", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems3"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Cut", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Copy", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Copy", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems4"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Copy", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Paste", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Paste", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems5"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Paste", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Separator3", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, Nothing, Nothing, System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Empty, System.Windows.Forms.RightToLeft.No, Nothing, System.Drawing.ContentAlignment.MiddleRight, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Undo", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Undo", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems6"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Undo", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Redo", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Redo", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems7"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Redo", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Find", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Find", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems8"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Find", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Replace", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Replace", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems9"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Replace", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("SelectAll", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Select All", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems10"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Select All", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("InsertLink", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Insert Link", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems11"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Insert Link", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("DeleteLink", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Delete Link", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems12"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Delete Link", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("InsertImage", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Insert Image", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems13"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Insert Image", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("InsertTable", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Insert Table", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems14"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Insert Table", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Format", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Format", Nothing, System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Empty, System.Windows.Forms.RightToLeft.No, Nothing, System.Drawing.ContentAlignment.MiddleRight, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Bold", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Bold", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems15"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Bold", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Italic", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Italic", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems16"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Italic", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Separator4", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, Nothing, Nothing, System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Empty, System.Windows.Forms.RightToLeft.No, Nothing, System.Drawing.ContentAlignment.MiddleRight, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Underline", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Underline", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems17"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Underline", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Strikethrough", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Strikethrough", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems18"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Strikethrough", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Separator5", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, Nothing, Nothing, System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Empty, System.Windows.Forms.RightToLeft.No, Nothing, System.Drawing.ContentAlignment.MiddleRight, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Subscript", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Subscript", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems19"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Subscript", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Superscript", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Superscript", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems20"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Superscript", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Separator6", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, Nothing, Nothing, System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Empty, System.Windows.Forms.RightToLeft.No, Nothing, System.Drawing.ContentAlignment.MiddleRight, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("LeftAlign", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Align Left", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems21"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Align Left", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("CenterAlign", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Align Center", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems22"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Align Center", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("RightAlign", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Align Right", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems23"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Align Right", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Separator7", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, Nothing, Nothing, System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Empty, System.Windows.Forms.RightToLeft.No, Nothing, System.Drawing.ContentAlignment.MiddleRight, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Color", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Color", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems24"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Color", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Separator8", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, Nothing, Nothing, System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Empty, System.Windows.Forms.RightToLeft.No, Nothing, System.Drawing.ContentAlignment.MiddleRight, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Bullets", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Bullets", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems25"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Bullets", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Numbering", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Numbering", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems26"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Numbering", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Separator9", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, Nothing, Nothing, System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Empty, System.Windows.Forms.RightToLeft.No, Nothing, System.Drawing.ContentAlignment.MiddleRight, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Indent", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Indent", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems27"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Indent", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("Outdent", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Outdent", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems28"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Outdent", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("LineBreak", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Line break", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems29"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Line break", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("HorizontalRule", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Horizontal Rule", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems30"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Horizontal Rule", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.FactoryToolbarItems.Add(New SpiceLogic.WinHTMLEditor.FactoryItem("ClearFormatting", SpiceLogic.WinHTMLEditor.ToolStripHosts.All, True, True, True, True, "Remove formatting information", CType(resources.GetObject("HtmlEditor3.FactoryToolbarItems31"), System.Drawing.Image), System.Drawing.Color.Empty, Nothing, System.Windows.Forms.ImageLayout.Tile, System.Windows.Forms.ToolStripItemDisplayStyle.Image, New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Color.Black, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripItemImageScaling.SizeToFit, System.Drawing.Color.Magenta, System.Windows.Forms.RightToLeft.No, "Remove formatting information", System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.ToolStripTextDirection.Horizontal, System.Windows.Forms.TextImageRelation.ImageAboveText, System.Windows.Forms.ToolStripItemAlignment.Left, New System.Drawing.Size(0, 0)))
        Me.HtmlEditor3.Location = New System.Drawing.Point(0, 0)
        Me.HtmlEditor3.Name = "HtmlEditor3"
        Me.HtmlEditor3.Size = New System.Drawing.Size(497, 410)
        Me.HtmlEditor3.SpellCheckDictionary.DictionaryFile = "en_us.dic"
        Me.HtmlEditor3.SpellChecker.Dictionary = Me.HtmlEditor3.SpellCheckDictionary
        Me.HtmlEditor3.TabIndex = 2
        Me.HtmlEditor3.Toolbar1.Location = New System.Drawing.Point(0, 0)
        Me.HtmlEditor3.Toolbar1.Name = "Toolbar1"
        Me.HtmlEditor3.Toolbar1.Size = New System.Drawing.Size(497, 25)
        Me.HtmlEditor3.Toolbar1.TabIndex = 2
        Me.HtmlEditor3.Toolbar1.Text = "HTML Editor Toolbar"
        Me.HtmlEditor3.Toolbar1.Visible = False
        Me.HtmlEditor3.Toolbar2.Location = New System.Drawing.Point(0, 25)
        Me.HtmlEditor3.Toolbar2.Name = "Toolbar2"
        Me.HtmlEditor3.Toolbar2.Size = New System.Drawing.Size(497, 25)
        Me.HtmlEditor3.Toolbar2.TabIndex = 3
        Me.HtmlEditor3.Toolbar2.Text = "HTML Editor Toolbar"
        Me.HtmlEditor3.ToolbarContextMenuStrip = Nothing
        Me.HtmlEditor3.ToolbarCursor = System.Windows.Forms.Cursors.Default
        '
        'MnGnNodColNes
        '
        Me.MnGnNodColNes.DefaultNodeImage = Nothing
        Me.MnGnNodColNes.HeaderText = "MainGridNodeColumn"
        Me.MnGnNodColNes.Name = "MnGnNodColNes"
        Me.MnGnNodColNes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.MnGnNodColNes.Width = 20
        '
        'BtnOriHtm
        '
        Me.BtnOriHtm.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOriHtm.Image = Global.NORROTIA.My.Resources.Resources.Import
        Me.BtnOriHtm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnOriHtm.Location = New System.Drawing.Point(144, 4)
        Me.BtnOriHtm.Name = "BtnOriHtm"
        Me.BtnOriHtm.Size = New System.Drawing.Size(73, 21)
        Me.BtnOriHtm.TabIndex = 0
        Me.BtnOriHtm.Text = "Original"
        Me.BtnOriHtm.UseVisualStyleBackColor = True
        Me.BtnOriHtm.Visible = False
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.BtnSavWrdHtm)
        Me.SplitContainer3.Panel2.Controls.Add(Me.BtnCancWrd)
        Me.SplitContainer3.Panel2.Controls.Add(Me.BtnOriHtm)
        Me.SplitContainer3.Size = New System.Drawing.Size(1000, 594)
        Me.SplitContainer3.SplitterDistance = 563
        Me.SplitContainer3.TabIndex = 8
        '
        'BtnSavWrdHtm
        '
        Me.BtnSavWrdHtm.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSavWrdHtm.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.BtnSavWrdHtm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSavWrdHtm.Location = New System.Drawing.Point(22, 4)
        Me.BtnSavWrdHtm.Name = "BtnSavWrdHtm"
        Me.BtnSavWrdHtm.Size = New System.Drawing.Size(76, 21)
        Me.BtnSavWrdHtm.TabIndex = 0
        Me.BtnSavWrdHtm.Text = "Save"
        Me.BtnSavWrdHtm.UseVisualStyleBackColor = True
        '
        'BtnCancWrd
        '
        Me.BtnCancWrd.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancWrd.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.BtnCancWrd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCancWrd.Location = New System.Drawing.Point(222, 4)
        Me.BtnCancWrd.Name = "BtnCancWrd"
        Me.BtnCancWrd.Size = New System.Drawing.Size(76, 21)
        Me.BtnCancWrd.TabIndex = 2
        Me.BtnCancWrd.Text = "Close"
        Me.BtnCancWrd.UseVisualStyleBackColor = True
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.BtnShwRcl)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Button2)
        Me.SplitContainer4.Panel1.Controls.Add(Me.LblWrd)
        Me.SplitContainer4.Panel1MinSize = 0
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer4.Size = New System.Drawing.Size(1000, 633)
        Me.SplitContainer4.SplitterDistance = 29
        Me.SplitContainer4.TabIndex = 9
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(653, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(86, 21)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Save"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'LblWrd
        '
        Me.LblWrd.AutoSize = True
        Me.LblWrd.BackColor = System.Drawing.Color.Transparent
        Me.LblWrd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWrd.ForeColor = System.Drawing.Color.ForestGreen
        Me.LblWrd.Location = New System.Drawing.Point(7, 3)
        Me.LblWrd.Name = "LblWrd"
        Me.LblWrd.Size = New System.Drawing.Size(47, 15)
        Me.LblWrd.TabIndex = 0
        Me.LblWrd.Text = "Edición"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "document.png")
        Me.ImageList1.Images.SetKeyName(1, "html.png")
        Me.ImageList1.Images.SetKeyName(2, "save.png")
        Me.ImageList1.Images.SetKeyName(3, "close.png")
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.SplitContainer4)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Round
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(1000, 633)
        Me.GradientPanel1.TabIndex = 9
        '
        'WrkTbs
        '
        Me.WrkTbs.WorkerSupportsCancellation = True
        '
        'WrkShwRprTbs
        '
        Me.WrkShwRprTbs.WorkerSupportsCancellation = True
        '
        'BtnShwRcl
        '
        Me.BtnShwRcl.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnShwRcl.Image = Global.NORROTIA.My.Resources.Resources.Report
        Me.BtnShwRcl.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnShwRcl.Location = New System.Drawing.Point(344, 4)
        Me.BtnShwRcl.Name = "BtnShwRcl"
        Me.BtnShwRcl.Size = New System.Drawing.Size(113, 21)
        Me.BtnShwRcl.TabIndex = 4
        Me.BtnShwRcl.Text = "Show Report"
        Me.BtnShwRcl.UseVisualStyleBackColor = True
        '
        'Frm_Word
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 633)
        Me.Controls.Add(Me.GradientPanel1)
        Me.Name = "Frm_Word"
        Me.Text = "Editar Documento"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.MdTreeSorted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HtmlEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlEditor3.ResumeLayout(False)
        Me.HtmlEditor3.PerformLayout()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.GradientPanel1.ResumeLayout(False)
        Me.BtnSaveByword = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.BtnSaveByword)
        Me.btnUpdateFromWord = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnUpdateFromWord)
        Me.UltraTreeWhere = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.UltraTreeWhere)
        Me.butClose = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.butClose)
        Me.bgwClose = New System.ComponentModel.BackgroundWorker()
        Me.bgwSend = New System.ComponentModel.BackgroundWorker()
        Me.btnExportAll = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnExportAll)
        Me.btnAddComment = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnAddComment)
        Me.xrow = New AdvancedDataGridView.TreeGridNode()
        Me.btn_Sync = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Sync)
        Me.tgv_Taxonomy = New AdvancedDataGridView.TreeGridView()
        Me.Controls.Add(Me.tgv_Taxonomy)
        Me.btn_close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_close)
        Me.clm_Name = New AdvancedDataGridView.TreeGridColumn()
        Me.bkw_LoadData = New System.ComponentModel.BackgroundWorker()
        Me.bkw_LoadWord = New System.ComponentModel.BackgroundWorker()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.Nme = New AdvancedDataGridView.TreeGridColumn()
        Me.year1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_savefromtemp = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_savefromtemp)
        Me.btn_viewtemplate = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_viewtemplate)
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents BtnSaveByword As System.Windows.Forms.Button
    Friend WithEvents btnUpdateFromWord As System.Windows.Forms.Button
    Friend WithEvents UltraTreeWhere As AdvancedDataGridView.TreeGridView
    Friend WithEvents butClose As System.Windows.Forms.Button
    Friend WithEvents bgwClose As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwSend As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnExportAll As System.Windows.Forms.Button
    Friend WithEvents btnAddComment As System.Windows.Forms.Button
End Class
