Partial Class RegisterMBP_4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        ' The uaj container is handed to both grids and both context menus when they are
        ' constructed, so disposing uaj also disposes those components.
        Me.uaj = New System.ComponentModel.Container
        ' These thirty-three cell styles are locals, and each is assigned to exactly one target
        ' further down. Styles 1 to 5 go to DtBCT's grid-level properties. Styles 6 to 22 go to
        ' its columns (every column except Column6). Styles 23 to 27 go to DgDr's grid-level
        ' properties, and styles 28 to 33 go to its columns (every column except Column1).
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        ' Every control is created before any property is set. Later statements such as
        ' Tab.Controls.Add(Me.Dt_Kho) or Columns.AddRange refer to objects that must already
        ' exist, so moving a creation line below its first use would leave a Nothing reference.
        Me.lbl_1 = New System.Windows.Forms.Label
        Me.L34 = New System.Windows.Forms.Label
        Me.L33 = New System.Windows.Forms.Label
        Me.Tab = New System.Windows.Forms.TabControl
        Me.Dt_Kho = New System.Windows.Forms.TabPage
        ' DtBCT, the grid on the first tab page, is built with the uaj container, which ties it to
        ' that container's disposal.
        Me.DtBCT = New GenericDataGridView.GenericDataGridView(Me.uaj)
        ' The grid does not take its columns here. Their display order comes only from the
        ' AddRange call on DtBCT, not from the order of these New statements or from the numbers
        ' in their names.
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        ' Column8 uses the CalendarColumn type nested in GenericDataGridView rather than a
        ' standard column type. This is the only custom column on either grid.
        Me.Column8 = New GenericDataGridView.GenericDataGridView.CalendarColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        ' Column15, Column21 and Column24 are button columns. Their cells render as push buttons,
        ' so clicking them raises cell-click events instead of entering text.
        Me.Column15 = New System.Windows.Forms.DataGridViewButtonColumn
        ' Column12 is a combo box column whose cells offer a fixed item list, filled in further
        ' down.
        Me.Column12 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column21 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column24 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.lbl_5 = New System.Windows.Forms.Label
        Me.Dr_Kho = New System.Windows.Forms.TabPage
        ' DgDr, the grid on the second tab page, gets the same container treatment as DtBCT. It
        ' also mirrors most of DtBCT's grid-level settings below.
        Me.DgDr = New GenericDataGridView.GenericDataGridView(Me.uaj)
        Me.lbl_4 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.L31 = New System.Windows.Forms.Label
        Me.btnCopy = New System.Windows.Forms.Button
        Me.L30 = New System.Windows.Forms.Label
        Me.Dtct = New System.Windows.Forms.DateTimePicker
        Me.L29 = New System.Windows.Forms.Label
        Me.DtDC = New System.Windows.Forms.DateTimePicker
        Me.L2 = New System.Windows.Forms.Label
        Me.btUpload = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btClose = New System.Windows.Forms.Button
        ' BackgroundWorker1 has no visual part and is not added to uaj. Its only design-time
        ' setting is cancellation support.
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        ' Both context menus take uaj so they are disposed along with the grids. Their items are
        ' created right after each menu and added to it further down.
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.uaj)
        Me.Them = New System.Windows.Forms.ToolStripMenuItem
        Me.Xoa = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.uaj)
        Me.Them1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Xoa1 = New System.Windows.Forms.ToolStripMenuItem
        Me.btnExcel = New System.Windows.Forms.Button
        ' DgDr's seven columns are created last, but this has no effect on their order in the
        ' grid. That order is fixed by the AddRange call on DgDr.
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        ' Layout is suspended on every container before any size or position is set, so that each
        ' property change does not trigger a relayout. Each SuspendLayout is paired with a
        ' ResumeLayout at the end of this method, and the pairs must stay balanced.
        Me.Tab.SuspendLayout()
        Me.Dt_Kho.SuspendLayout()
        ' BeginInit defers the grid's own initialization work while columns and styles are
        ' applied. The matching EndInit calls near the end release it, so these calls must stay in
        ' pairs around the grid setup.
        CType(Me.DtBCT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Dr_Kho.SuspendLayout()
        CType(Me.DgDr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_1
        '
        Me.lbl_1.AutoSize = True
        ' The 12.0! literal is a Single size in points. The same Times New Roman 12 bold font
        ' recurs for every heading label and grid header.
        Me.lbl_1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_1.ForeColor = System.Drawing.Color.Green
        ' Locations are absolute pixel offsets within the parent: the form for this label, and the
        ' tab page or group box for their children.
        Me.lbl_1.Location = New System.Drawing.Point(8, 9)
        ' Margin only matters to layout engines such as flow or table panels. With absolute
        ' Location on a plain form, a zero margin does not move the label.
        Me.lbl_1.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.lbl_1.Name = "lbl_1"
        ' Because AutoSize is True, this Size is recomputed from the text and font at layout time.
        ' The 121x16 figure is only the value last measured.
        Me.lbl_1.Size = New System.Drawing.Size(121, 16)
        Me.lbl_1.TabIndex = 5
        Me.lbl_1.Text = "FORM NHẬP DỮ LIỆU"
        '
        'L34
        '
        Me.L34.AutoSize = True
        Me.L34.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L34.ForeColor = System.Drawing.Color.Green
        Me.L34.Location = New System.Drawing.Point(307, 9)
        Me.L34.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.L34.Name = "L34"
        Me.L34.Size = New System.Drawing.Size(128, 16)
        Me.L34.TabIndex = 6
        Me.L34.Text = "Mã báo cáo : 03-SDVNĐ"
        '
        'L33
        '
        Me.L33.AutoSize = True
        Me.L33.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L33.ForeColor = System.Drawing.Color.Green
        Me.L33.Location = New System.Drawing.Point(554, 9)
        Me.L33.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.L33.Name = "L33"
        Me.L33.Size = New System.Drawing.Size(225, 16)
        Me.L33.TabIndex = 7
        Me.L33.Text = "Biểu mẫu : Tổng hợp kết quả kiểm tra"
        '
        'Tab
        '
        Me.Tab.Controls.Add(Me.Dt_Kho)
        Me.Tab.Controls.Add(Me.Dr_Kho)
        Me.Tab.Location = New System.Drawing.Point(11, 26)
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        ' The tab pages below are declared at (4, 22) with size 591x376, which fills this 599x402
        ' control. Horizontally, 4 + 591 + 4 = 599; vertically, 22 + 376 + 4 = 402, leaving room
        ' for the tab strip at the top.
        Me.Tab.Size = New System.Drawing.Size(599, 402)
        Me.Tab.TabIndex = 11
        '
        'Dt_Kho
        '
        Me.Dt_Kho.Controls.Add(Me.DtBCT)
        Me.Dt_Kho.Controls.Add(Me.lbl_5)
        Me.Dt_Kho.Location = New System.Drawing.Point(4, 22)
        Me.Dt_Kho.Name = "Dt_Kho"
        Me.Dt_Kho.Padding = New System.Windows.Forms.Padding(3)
        Me.Dt_Kho.Size = New System.Drawing.Size(591, 376)
        Me.Dt_Kho.TabIndex = 0
        Me.Dt_Kho.Text = "Dữ liệu kho báo cáo"
        Me.Dt_Kho.UseVisualStyleBackColor = True
        '
        'DtBCT
        '
        Me.DtBCT.AllowUserToDeleteRows = False
        ' Alternating rows (indexes 1, 3, 5, ...) use this style. In the DataGridView style order
        ' it outranks both RowsDefaultCellStyle and every column's DefaultCellStyle. So every odd
        ' row shows Arial 9.75 in black, whatever font a column sets, while even rows follow
        ' RowsDefaultCellStyle.
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.DtBCT.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        ' Anchoring only Top and Bottom lets the grid grow or shrink in height with its tab page.
        ' No left or right edge is anchored, so the width is never stretched.
        Me.DtBCT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        Me.DtBCT.ChangeEscape = False
        ' A Custom header border style takes its look from the grid's advanced header border
        ' settings rather than a preset single or raised border.
        Me.DtBCT.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Custom]
        ' This is the column header style: centred, bold, system control colours. With WrapMode
        ' False a long header stays on one line, and the AutoSize height mode below then sizes the
        ' header row to that single line.
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DtBCT.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DtBCT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        ' The order of this array sets the column indexes, which any code reading cells by
        ' position relies on. Column6 is index 0, Column7 is 1, and Column8 is 2; Column15 sits at
        ' index 6, between Column11 (5) and Column12 (7). Column24 is last at 17, making eighteen
        ' columns in all.
        Me.DtBCT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column15, Me.Column12, Me.Column13, Me.Column14, Me.Column16, Me.Column17, Me.Column18, Me.Column19, Me.Column21, Me.Column22, Me.Column23, Me.Column24})
        ' The grid's data column list, column table and connection are left as Nothing here.
        ' Nothing in this method gives the grid a data source.
        Me.DtBCT.DataColumns = Nothing
        Me.DtBCT.DataColumnsTable = Nothing
        Me.DtBCT.DataConnection = Nothing
        ' The grid-wide style is blue text on the window colour, aligned middle-left. Every
        ' visible column sets its own black ForeColor, and the row-level styles set no colour, so
        ' blue only reaches cells of the hidden Column6. Alternating rows stay black either way.
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DtBCT.DefaultCellStyle = DataGridViewCellStyle3
        Me.DtBCT.Location = New System.Drawing.Point(4, 18)
        Me.DtBCT.Name = "DtBCT"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DtBCT.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        ' With row headers hidden, the first visible column starts at the grid's left edge. There
        ' is also no row-header cell to click for selecting a whole row.
        Me.DtBCT.RowHeadersVisible = False
        ' This style outranks column styles for even rows. Because its font is Times New Roman 12,
        ' a column font such as Column8's Microsoft Sans Serif never appears: even rows take this
        ' font, and odd rows take the Arial from the alternating style.
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' A Nothing NullValue means cells holding null or DBNull display no placeholder text.
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DtBCT.RowsDefaultCellStyle = DataGridViewCellStyle5
        ' New rows start 25 pixels high, which leaves room for the 12-point row font.
        Me.DtBCT.RowTemplate.Height = 25
        ' At (4, 18), a 580x354 grid ends at x = 584 and y = 372, inside the 591x376 page.
        Me.DtBCT.Size = New System.Drawing.Size(580, 354)
        Me.DtBCT.TabIndex = 23
        '
        'Column6
        '
        Me.Column6.HeaderText = "ma_hang"
        Me.Column6.Name = "Column6"
        Me.Column6.Visible = False
        Me.Column6.Width = 50
        '
        'Column7
        '
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column7.HeaderText = "Nội dung"
        Me.Column7.Name = "Column7"
        ' Setting Resizable to True fixes the column as user-resizable, instead of inheriting the
        ' grid-wide AllowUserToResizeColumns setting.
        Me.Column7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column7.Width = 168
        '
        'Column8
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        ' This column font is always overridden by the row-level fonts, as traced at the
        ' RowsDefaultCellStyle. Only the centring and black colour set here take effect.
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column8.HeaderText = "Thời điểm"
        Me.Column8.Name = "Column8"
        Me.Column8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        ' Automatic sort mode lets a click on this header sort the grid by this column.
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column8.Width = 80
        '
        'Column9
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column9.HeaderText = "Đơn vị tính"
        Me.Column9.Name = "Column9"
        Me.Column9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column9.Width = 50
        '
        'Column10
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column10.HeaderText = "kh_thang"
        Me.Column10.Name = "Column10"
        Me.Column10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column10.Width = 50
        '
        'Column11
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column11.HeaderText = "th_nay"
        Me.Column11.Name = "Column11"
        ' Column11 sets no Width, so it keeps the DataGridView column default of 100 pixels, wider
        ' than its 50-pixel neighbours.
        Me.Column11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Column15
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        Me.Column15.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column15.HeaderText = "theo_thu"
        Me.Column15.Name = "Column15"
        Me.Column15.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        ' Button columns are not sortable by default, so this line makes a header click sort by
        ' Column15's values.
        Me.Column15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        ' A button column's Text is shown as the caption only when UseColumnTextForButtonValue is
        ' True. That flag keeps its default here, so each button cell displays its own cell value.
        Me.Column15.Text = "theo_thu"
        Me.Column15.Width = 50
        '
        'Column12
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column12.HeaderText = "kh_quy"
        ' A combo box cell accepts only values found in Items. If a cell is loaded with any other
        ' value, such as a string not in this two-item list, the grid raises its DataError event
        ' when it tries to format that cell.
        Me.Column12.Items.AddRange(New Object() {"kế hoạch quý 1", "ước thực hiện quý 1"})
        Me.Column12.Name = "Column12"
        Me.Column12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        ' Like the button columns, a combo box column is not sortable unless its sort mode is set,
        ' as it is here.
        Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Column13
        '
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column13.HeaderText = "th_mua"
        Me.Column13.Name = "Column13"
        Me.Column13.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Column14
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        Me.Column14.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column14.HeaderText = "theo_quy"
        Me.Column14.Name = "Column14"
        Me.Column14.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Column16
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        Me.Column16.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column16.HeaderText = "kh_nam"
        Me.Column16.Name = "Column16"
        Me.Column16.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Column17
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
        Me.Column17.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column17.HeaderText = "th_nam"
        Me.Column17.Name = "Column17"
        Me.Column17.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Column18
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        Me.Column18.DefaultCellStyle = DataGridViewCellStyle17
        Me.Column18.HeaderText = "row_id"
        ' MaxInputLength limits only what the user types into the editing box, here 18 characters.
        ' Values assigned to cells by code are not cut to this length.
        Me.Column18.MaxInputLength = 18
        Me.Column18.Name = "Column18"
        Me.Column18.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Column19
        '
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        Me.Column19.DefaultCellStyle = DataGridViewCellStyle18
        Me.Column19.HeaderText = "row_num"
        Me.Column19.MaxInputLength = 18
        Me.Column19.Name = "Column19"
        Me.Column19.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Column21
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
        Me.Column21.DefaultCellStyle = DataGridViewCellStyle19
        Me.Column21.HeaderText = "KT"
        Me.Column21.Name = "Column21"
        Me.Column21.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        ' Column21 is made sortable in the same way as Column15. At 32 pixels it is the narrowest
        ' visible column on DtBCT.
        Me.Column21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column21.Text = "KT"
        Me.Column21.Width = 32
        '
        'Column22
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        Me.Column22.DefaultCellStyle = DataGridViewCellStyle20
        Me.Column22.HeaderText = "col_g"
        ' Column22 and Column23 both cap typed input at 20 characters, two more than the 18
        ' allowed in Column18 and Column19.
        Me.Column22.MaxInputLength = 20
        Me.Column22.Name = "Column22"
        Me.Column22.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Column23
        '
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        Me.Column23.DefaultCellStyle = DataGridViewCellStyle21
        Me.Column23.HeaderText = "col_h"
        Me.Column23.MaxInputLength = 20
        Me.Column23.Name = "Column23"
        Me.Column23.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Column24
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Black
        Me.Column24.DefaultCellStyle = DataGridViewCellStyle22
        ' Column24 is the last column, at index 17. It is a left-aligned button column and keeps
        ' the default 100-pixel width.
        Me.Column24.HeaderText = "Dien giai"
        Me.Column24.Name = "Column24"
        Me.Column24.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column24.Text = "Dien giai"
        '
        'lbl_5
        '
        Me.lbl_5.AutoSize = True
        ' lbl_5 and lbl_4 occupy the same spot on their respective pages, at (3, 1), above each
        ' grid.
        Me.lbl_5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_5.ForeColor = System.Drawing.Color.Black
        Me.lbl_5.Location = New System.Drawing.Point(3, 1)
        Me.lbl_5.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.lbl_5.Name = "lbl_5"
        Me.lbl_5.Size = New System.Drawing.Size(188, 16)
        Me.lbl_5.TabIndex = 22
        Me.lbl_5.Text = "A. Dữ liệu kho báo cáo do Cục gửi"
        '
        'Dr_Kho
        '
        Me.Dr_Kho.Controls.Add(Me.DgDr)
        Me.Dr_Kho.Controls.Add(Me.lbl_4)
        Me.Dr_Kho.Location = New System.Drawing.Point(4, 22)
        Me.Dr_Kho.Name = "Dr_Kho"
        Me.Dr_Kho.Padding = New System.Windows.Forms.Padding(3)
        Me.Dr_Kho.Size = New System.Drawing.Size(591, 376)
        Me.Dr_Kho.TabIndex = 1
        Me.Dr_Kho.Text = "Dự thảo báo cáo đơn vị"
        Me.Dr_Kho.UseVisualStyleBackColor = True
        '
        'DgDr
        '
        Me.DgDr.AllowUserToDeleteRows = False
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        Me.DgDr.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle23
        Me.DgDr.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        Me.DgDr.ChangeEscape = False
        Me.DgDr.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Custom]
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgDr.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.DgDr.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        ' DgDr has seven columns indexed in this order: Column1 is 0, Column2 through Column5 are
        ' 1 to 4, Column25 is 5 and Column26 is 6.
        Me.DgDr.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column25, Me.Column26})
        Me.DgDr.DataColumns = Nothing
        Me.DgDr.DataColumnsTable = Nothing
        Me.DgDr.DataConnection = Nothing
        ' As on DtBCT, the blue default text colour only reaches the hidden Column1, because every
        ' visible column sets black.
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgDr.DefaultCellStyle = DataGridViewCellStyle25
        Me.DgDr.Location = New System.Drawing.Point(4, 18)
        Me.DgDr.Name = "DgDr"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgDr.RowHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.DgDr.RowHeadersVisible = False
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.NullValue = Nothing
        Me.DgDr.RowsDefaultCellStyle = DataGridViewCellStyle27
        Me.DgDr.RowTemplate.Height = 25
        ' The grid is the same 580x354 as DtBCT and sits at the same (4, 18) offset inside its
        ' page.
        Me.DgDr.Size = New System.Drawing.Size(580, 354)
        Me.DgDr.TabIndex = 23
        '
        'lbl_4
        '
        Me.lbl_4.AutoSize = True
        Me.lbl_4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_4.ForeColor = System.Drawing.Color.Black
        Me.lbl_4.Location = New System.Drawing.Point(3, 1)
        Me.lbl_4.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.lbl_4.Name = "lbl_4"
        Me.lbl_4.Size = New System.Drawing.Size(175, 16)
        Me.lbl_4.TabIndex = 23
        Me.lbl_4.Text = "B. Dự thảo báo cáo của đơn vị"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.L31)
        Me.GroupBox1.Controls.Add(Me.btnCopy)
        Me.GroupBox1.Controls.Add(Me.L30)
        Me.GroupBox1.Controls.Add(Me.Dtct)
        Me.GroupBox1.Controls.Add(Me.L29)
        Me.GroupBox1.Controls.Add(Me.DtDC)
        ' The date pickers set no font of their own, so they inherit this Times New Roman 12 from
        ' the group box.
        Me.GroupBox1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        ' At x = 290 with width 320, the box ends at x = 610, the same right edge as the tab
        ' control (11 + 599). Its bottom at 424 + 78 = 502 fits inside the 503-pixel client
        ' height.
        Me.GroupBox1.Location = New System.Drawing.Point(290, 424)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(320, 78)
        Me.GroupBox1.TabIndex = 34
        ' TabStop False keeps the group box itself out of the Tab key order. Its child controls
        ' still take focus normally.
        Me.GroupBox1.TabStop = False
        '
        'L31
        '
        Me.L31.AutoSize = True
        Me.L31.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L31.ForeColor = System.Drawing.Color.Black
        Me.L31.Location = New System.Drawing.Point(5, 19)
        Me.L31.Name = "L31"
        Me.L31.Size = New System.Drawing.Size(66, 16)
        Me.L31.TabIndex = 0
        Me.L31.Tag = ""
        Me.L31.Text = "Ngày cập nhật từ kho:"
        '
        'btnCopy
        '
        Me.btnCopy.BackColor = System.Drawing.Color.Transparent
        Me.btnCopy.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Button and menu images come from strongly typed My.Resources properties. Renaming or
        ' removing one of those resources causes a build error here rather than a failure at run
        ' time.
        Me.btnCopy.Image = Global.NORROTIA.My.Resources.Resources.Import
        ' The image is drawn at the right edge, while the text keeps the default centre alignment.
        Me.btnCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCopy.Location = New System.Drawing.Point(217, 11)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(93, 28)
        Me.btnCopy.TabIndex = 71
        Me.btnCopy.Text = "Tải dữ liệu"
        Me.btnCopy.UseVisualStyleBackColor = False
        '
        'L30
        '
        Me.L30.AutoSize = True
        Me.L30.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.L30.Location = New System.Drawing.Point(5, 49)
        Me.L30.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.L30.Name = "L30"
        Me.L30.Size = New System.Drawing.Size(148, 16)
        Me.L30.TabIndex = 3
        Me.L30.Text = "Ngày cập nhật báo cáo:"
        '
        'Dtct
        '
        Me.Dtct.Checked = False
        ' Short format shows the date in the system's short date pattern, without a time part.
        Me.Dtct.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dtct.Location = New System.Drawing.Point(155, 44)
        Me.Dtct.Name = "Dtct"
        Me.Dtct.ShowCheckBox = True
        Me.Dtct.Size = New System.Drawing.Size(90, 22)
        Me.Dtct.TabIndex = 64
        '
        'L29
        '
        Me.L29.AutoSize = True
        Me.L29.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.L29.Location = New System.Drawing.Point(5, 19)
        Me.L29.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.L29.Name = "L29"
        Me.L29.Size = New System.Drawing.Size(108, 16)
        Me.L29.TabIndex = 0
        Me.L29.Text = "Ngày điều chỉnh:"
        '
        'DtDC
        '
        Me.DtDC.Checked = False
        Me.DtDC.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtDC.Location = New System.Drawing.Point(155, 14)
        Me.DtDC.Name = "DtDC"
        Me.DtDC.ShowCheckBox = True
        Me.DtDC.Size = New System.Drawing.Size(51, 22)
        Me.DtDC.TabIndex = 62
        '
        'L2
        '
        Me.L2.AutoSize = True
        Me.L2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' L2 is the only maroon text on the form. It sits at (5, 64) directly on the form, below
        ' the group box heading area.
        Me.L2.ForeColor = System.Drawing.Color.Maroon
        Me.L2.Location = New System.Drawing.Point(5, 64)
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(183, 16)
        Me.L2.TabIndex = 1
        Me.L2.Tag = ""
        Me.L2.Text = "(*) Bắt buộc phải điền thông tin"
        '
        'btUpload
        '
        Me.btUpload.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btUpload.Image = Global.NORROTIA.My.Resources.Resources.xls1
        Me.btUpload.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btUpload.Location = New System.Drawing.Point(217, 50)
        Me.btUpload.Name = "btUpload"
        Me.btUpload.Size = New System.Drawing.Size(94, 30)
        Me.btUpload.TabIndex = 61
        Me.btUpload.Text = "Nhập liệu"
        Me.btUpload.UseVisualStyleBackColor = True
        ' btUpload is hidden when the form opens. It only appears if code sets Visible to True.
        Me.btUpload.Visible = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.Transparent
        Me.btnSave.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.Location = New System.Drawing.Point(218, 11)
        Me.btnSave.Name = "btnSave"
        ' btnSave and btClose are both 93x67. They sit side by side, 100 pixels apart, at x = 218
        ' and x = 318.
        Me.btnSave.Size = New System.Drawing.Size(93, 67)
        Me.btnSave.TabIndex = 38
        Me.btnSave.Text = "Lưu"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btClose
        '
        Me.btClose.BackColor = System.Drawing.Color.Transparent
        Me.btClose.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btClose.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btClose.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btClose.Location = New System.Drawing.Point(318, 11)
        Me.btClose.Name = "btClose"
        Me.btClose.Size = New System.Drawing.Size(93, 67)
        Me.btClose.TabIndex = 40
        Me.btClose.Text = "Kết thúc"
        Me.btClose.UseVisualStyleBackColor = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Them, Me.Xoa})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(101, 48)
        '
        'Them
        '
        Me.Them.Image = Global.NORROTIA.My.Resources.Resources.add_file
        Me.Them.Name = "Them"
        Me.Them.Size = New System.Drawing.Size(100, 22)
        Me.Them.Text = "Thêm"
        ' The add item is hidden, so when this menu opens it shows only Xoa.
        Me.Them.Visible = False
        '
        'Xoa
        '
        Me.Xoa.Image = Global.NORROTIA.My.Resources.Resources.delete1
        Me.Xoa.Name = "Xoa"
        Me.Xoa.Size = New System.Drawing.Size(100, 22)
        Me.Xoa.Text = "Xóa"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Them1, Me.Xoa1})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(101, 48)
        '
        'Them1
        '
        Me.Them1.Image = Global.NORROTIA.My.Resources.Resources.add_file
        Me.Them1.Name = "Them1"
        Me.Them1.Size = New System.Drawing.Size(100, 22)
        Me.Them1.Text = "Thêm"
        ' As in the first menu, the add item starts hidden, leaving only Xoa1 visible.
        Me.Them1.Visible = False
        '
        'Xoa1
        '
        Me.Xoa1.Image = Global.NORROTIA.My.Resources.Resources.delete1
        Me.Xoa1.Name = "Xoa1"
        Me.Xoa1.Size = New System.Drawing.Size(100, 22)
        Me.Xoa1.Text = "Xóa"
        '
        'btnExcel
        '
        Me.btnExcel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcel.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.btnExcel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        ' At (482, 1) with height 24, the export button ends at y = 25, just above the tab control
        ' at y = 26. Its right edge at 482 + 128 = 610 lines up with the tab control's.
        Me.btnExcel.Location = New System.Drawing.Point(482, 1)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(128, 24)
        Me.btnExcel.TabIndex = 63
        Me.btnExcel.Text = "Xuất báo cáo"
        Me.btnExcel.UseVisualStyleBackColor = True
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.Visible = False
        Me.Column1.Width = 5
        '
        'Column2
        '
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.Black
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle28
        Me.Column2.HeaderText = "col_a"
        Me.Column2.Name = "Column2"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column2.Width = 50
        '
        'Column3
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        ' As with Column8, this Microsoft Sans Serif font is overridden by the row-level fonts, so
        ' only the centring and colour take effect.
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.Black
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle29
        Me.Column3.HeaderText = "col_b"
        Me.Column3.Name = "Column3"
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column3.Width = 50
        '
        'Column4
        '
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.Black
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle30
        Me.Column4.HeaderText = "col_c"
        Me.Column4.Name = "Column4"
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column4.Width = 50
        '
        'Column5
        '
        DataGridViewCellStyle31.ForeColor = System.Drawing.Color.Black
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle31
        Me.Column5.HeaderText = "col_d"
        Me.Column5.Name = "Column5"
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column5.Width = 50
        '
        'Column25
        '
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.Black
        Me.Column25.DefaultCellStyle = DataGridViewCellStyle32
        Me.Column25.HeaderText = "col_e"
        Me.Column25.Name = "Column25"
        Me.Column25.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column25.Width = 50
        '
        'Column26
        '
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.Black
        Me.Column26.DefaultCellStyle = DataGridViewCellStyle33
        Me.Column26.HeaderText = "col_f"
        Me.Column26.Name = "Column26"
        Me.Column26.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column26.Width = 50
        '
        'RegisterMBP_4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ' The 622x503 client area holds the tab control (right edge 610, bottom 428) and the group
        ' box (bottom 502).
        Me.ClientSize = New System.Drawing.Size(622, 503)
        ' Controls added earlier sit higher in the z-order. Where two controls overlap, the one
        ' added first draws on top and takes mouse clicks.
        Me.Controls.Add(Me.btnExcel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.L2)
        Me.Controls.Add(Me.Tab)
        Me.Controls.Add(Me.btUpload)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lbl_1)
        Me.Controls.Add(Me.btClose)
        Me.Controls.Add(Me.L34)
        Me.Controls.Add(Me.L33)
        Me.Name = "RegisterMBP_4"
        ' The window caption repeats the title shown by L33.
        Me.Text = "Tổng hợp kết quả kiểm tra"
        ' ResumeLayout(False) re-enables layout without running it immediately. The PerformLayout
        ' calls then run one layout pass per container once all the settings are in place.
        Me.Tab.ResumeLayout(False)
        Me.Dt_Kho.ResumeLayout(False)
        Me.Dt_Kho.PerformLayout()
        ' EndInit ends the deferred initialization opened by BeginInit, after all columns and
        ' styles have been applied.
        CType(Me.DtBCT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Dr_Kho.ResumeLayout(False)
        Me.Dr_Kho.PerformLayout()
        CType(Me.DgDr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.BtnUpdate4b = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.BtnUpdate4b)
        Me.BtnUpdate4ii = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.BtnUpdate4ii)
        Me.BtnLoad4ii = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.BtnLoad4ii)
        Me.BtnLoad4b = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.BtnLoad4b)
        Me.cmdSign = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdSign)
        Me.dgvDataMBP4_2 = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.dgvDataMBP4_2)
        Me.dgvDataMBP4_1 = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.dgvDataMBP4_1)
        Me.cmdCloseMBP3 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdCloseMBP3)
        Me.cmdSaveMBP3 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdSaveMBP3)
        Me.cmdsearchMBP3 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdsearchMBP3)
        Me.cmdDeleteMBP3 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdDeleteMBP3)
        Me.cmdaddMBP3 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdaddMBP3)
        Me.DgStock = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.DgStock)
        Me.btn_4_delete = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_4_delete)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.DataGridView1)
        Me.tbtn_reportview = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.tbtn_reportview)
        Me.DgvDirconcerned = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.DgvDirconcerned)
        ' The 18 columns UpdatedReason4b and LoadData4b read by index; the four dates are calendar cells.
        For Each c As String In {"Id", "No", "FlagN1", "Party_Name", "dir_Name", "Relcompany", "Term_Condition", "whethertran", "Date_ofmeeting", "No_ofdirector", "dir_viotfavior", "dir_viotingaginest", "dir_remaningnature", "date_ofNextmeeting", "refernce_term", "amount_Of_Contract", "date_Of_share", "Remarks"}
            Me.DgvDirconcerned.Columns.Add(If(c = "FlagN1" OrElse c.StartsWith("Date_of", StringComparison.OrdinalIgnoreCase), CType(New GenericDataGridView.GenericDataGridView.CalendarColumn With {.Name = c, .HeaderText = c}, DataGridViewColumn), New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = c, .HeaderText = c}))
        Next
        Me.DataGridMBP_4ii = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.DataGridMBP_4ii)
        ' The five columns UpdatedReasonMBP4ii and LoadData4ii read by index; the date of interest is a calendar cell.
        For Each c As String In {"Id", "NameofCom", "NameDirector", "NatureConsern"}
            Me.DataGridMBP_4ii.Columns.Add(c, c)
        Next
        Me.DataGridMBP_4ii.Columns.Add(New GenericDataGridView.GenericDataGridView.CalendarColumn With {.Name = "dateofInterst", .HeaderText = "dateofInterst"})
        ' Both register grids beside the tabs, the contracts above the second grid.
        Me.DgvDirconcerned.Location = New System.Drawing.Point(720, 50)
        Me.DgvDirconcerned.Size = New System.Drawing.Size(560, 400)
        Me.DataGridMBP_4ii.Location = New System.Drawing.Point(720, 460)
        Me.DataGridMBP_4ii.Size = New System.Drawing.Size(560, 200)
        Me.DgvDirconcerned.BringToFront()
        Me.DataGridMBP_4ii.BringToFront()
        ' Save under the grids it saves (the tab control covered it).
        Me.btnSave.Location = New System.Drawing.Point(720, 665)
        Me.DgProducts = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.DgProducts)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.TabControl1)
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox5)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.btn_OK = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_OK)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        ' The period's pickers start unticked, so Getdata lists every row until a period is ticked.
        Me.dtp_Dated = New System.Windows.Forms.DateTimePicker() With {.ShowCheckBox = True, .Checked = False}
        Me.Controls.Add(Me.dtp_Dated)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.dtp_from = New System.Windows.Forms.DateTimePicker() With {.ShowCheckBox = True, .Checked = False}
        Me.Controls.Add(Me.dtp_from)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.btn_ExcelView = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_ExcelView)
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.grd__reg_FormCHG4 = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.grd__reg_FormCHG4)
        Me.grd__reg_FormCHG42 = New GenericDataGridView.GenericDataGridView()
        Me.Controls.Add(Me.grd__reg_FormCHG42)
        Me.InsertRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button1)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Calendar = New GenericDataGridView.GenericDataGridView.CalendarColumn()
        Me.CalendarColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.CmbAuditorName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Repayableafter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.txtDateFrom)
        Me.txtDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.txtDateTo)
        Me.mnucopypaste = New System.Windows.Forms.ContextMenuStrip()
        Me.dgv_4_checklist = New System.Windows.Forms.DataGridView()
        Me.Controls.Add(Me.dgv_4_checklist)
        Me.cms_shortcut = New System.Windows.Forms.ContextMenuStrip()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' The Friend WithEvents fields let Handles clauses bind to these controls. Assigning a new
    ''' object to one of these fields moves those handlers onto the new object.
    ''' </summary>
    Friend WithEvents lbl_1 As System.Windows.Forms.Label
    Friend WithEvents L34 As System.Windows.Forms.Label
    Friend WithEvents L33 As System.Windows.Forms.Label
    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents Dt_Kho As System.Windows.Forms.TabPage
    ''' <summary>
    ''' DtBCT and DgDr are typed as GenericDataGridView, so code using them can reach its extra
    ''' members, such as DataConnection, without a cast.
    ''' </summary>
    Friend WithEvents DtBCT As GenericDataGridView.GenericDataGridView
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column21 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column24 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents lbl_5 As System.Windows.Forms.Label
    Friend WithEvents Dr_Kho As System.Windows.Forms.TabPage
    Friend WithEvents DgDr As GenericDataGridView.GenericDataGridView
    Friend WithEvents lbl_4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents L31 As System.Windows.Forms.Label
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents L30 As System.Windows.Forms.Label
    Friend WithEvents Dtct As System.Windows.Forms.DateTimePicker
    Friend WithEvents L29 As System.Windows.Forms.Label
    Friend WithEvents DtDC As System.Windows.Forms.DateTimePicker
    Friend WithEvents L2 As System.Windows.Forms.Label
    Friend WithEvents btUpload As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btClose As System.Windows.Forms.Button
    Friend WithEvents Them As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Xoa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Them1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Xoa1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnUpdate4b As System.Windows.Forms.Button
    Friend WithEvents BtnUpdate4ii As System.Windows.Forms.Button
    Friend WithEvents BtnLoad4ii As System.Windows.Forms.Button
    Friend WithEvents BtnLoad4b As System.Windows.Forms.Button
    Friend WithEvents cmdSign As System.Windows.Forms.Button
    Friend WithEvents dgvDataMBP4_2 As System.Windows.Forms.DataGridView
    Friend WithEvents dgvDataMBP4_1 As System.Windows.Forms.DataGridView
    Friend WithEvents cmdCloseMBP3 As System.Windows.Forms.Button
    Friend WithEvents cmdSaveMBP3 As System.Windows.Forms.Button
    Friend WithEvents cmdsearchMBP3 As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteMBP3 As System.Windows.Forms.Button
    Friend WithEvents cmdaddMBP3 As System.Windows.Forms.Button
    Friend WithEvents DgStock As System.Windows.Forms.DataGridView
    Friend WithEvents btn_4_delete As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents tbtn_reportview As System.Windows.Forms.Button
    Friend WithEvents Column8 As GenericDataGridView.GenericDataGridView.CalendarColumn
    Friend WithEvents txtDateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents mnucopypaste As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents dgv_4_checklist As System.Windows.Forms.DataGridView
    Friend WithEvents cms_shortcut As System.Windows.Forms.ContextMenuStrip
End Class
