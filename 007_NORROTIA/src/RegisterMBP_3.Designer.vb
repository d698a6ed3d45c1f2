<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegisterMBP_3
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
        Me.components = New System.ComponentModel.Container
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
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.grd__reg_FormCHG4 = New GenericDataGridView.GenericDataGridView(Me.components)
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CmbAuditorName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column11 = New WebControlCS.GroupDataGridView.CalendarColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column18 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.btn_DetallsAuditors = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column17 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btn_OK = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtp_Dated = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.dtp_from = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.btn_ExcelView = New System.Windows.Forms.Button
        Me.btn_save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.InsertRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Button1 = New System.Windows.Forms.Button
        CType(Me.grd__reg_FormCHG4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(11, 98)
        Me.Label3.Margin = New System.Windows.Forms.Padding(67, 0, 3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(172, 20)
        Me.Label3.TabIndex = 340
        Me.Label3.Text = "     XBRL " & Global.Microsoft.VisualBasic.ChrW(1578) & Global.Microsoft.VisualBasic.ChrW(1585) & Global.Microsoft.VisualBasic.ChrW(1575) & _
            Global.Microsoft.VisualBasic.ChrW(1587) & Global.Microsoft.VisualBasic.ChrW(1605) & Global.Microsoft.VisualBasic.ChrW(1610)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(11, 156)
        Me.Label1.Margin = New System.Windows.Forms.Padding(67, 0, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(243, 20)
        Me.Label1.TabIndex = 340
        Me.Label1.Text = "     " & Global.Microsoft.VisualBasic.ChrW(1578) & Global.Microsoft.VisualBasic.ChrW(1580) & Global.Microsoft.VisualBasic.ChrW(1583) & Global.Microsoft.VisualBasic.ChrW(1608) & Global.Microsoft.VisualBasic.ChrW(1604) & _
            " "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(11, 40)
        Me.Label2.Margin = New System.Windows.Forms.Padding(67, 0, 3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(149, 20)
        Me.Label2.TabIndex = 340
        Me.Label2.Text = Global.Microsoft.VisualBasic.ChrW(1578) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1585) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1582) & " " & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1578) & Global.Microsoft.VisualBasic.ChrW(1581) & _
            Global.Microsoft.VisualBasic.ChrW(1583) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1579) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1579) & ":"
        '
        'grd__reg_FormCHG4
        '
        Me.grd__reg_FormCHG4.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.grd__reg_FormCHG4.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grd__reg_FormCHG4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grd__reg_FormCHG4.ChangeEscape = False
        Me.grd__reg_FormCHG4.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd__reg_FormCHG4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grd__reg_FormCHG4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd__reg_FormCHG4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "Column19", .Visible = False}, Me.Column11, Me.Column5, Me.CmbAuditorName, Me.Column6, Me.Column7, Me.Column18, Me.btn_DetallsAuditors, Me.Column15, Me.Column4, Me.Column3, Me.Column8, Me.Column9, Me.Column10, Me.Column12, Me.Column13, Me.Column14, Me.Column16, New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "Column20", .Visible = False}, Me.Column17})
        Me.grd__reg_FormCHG4.DataColumns = Nothing
        Me.grd__reg_FormCHG4.DataColumnsTable = Nothing
        Me.grd__reg_FormCHG4.DataConnection = Nothing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grd__reg_FormCHG4.DefaultCellStyle = DataGridViewCellStyle3
        Me.grd__reg_FormCHG4.Location = New System.Drawing.Point(8, 310)
        Me.grd__reg_FormCHG4.Name = "grd__reg_FormCHG4"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd__reg_FormCHG4.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grd__reg_FormCHG4.RowHeadersVisible = False
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.NullValue = Nothing
        Me.grd__reg_FormCHG4.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.grd__reg_FormCHG4.RowTemplate.Height = 40
        Me.grd__reg_FormCHG4.Size = New System.Drawing.Size(1143, 353)
        Me.grd__reg_FormCHG4.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "ID"
        Me.Column1.Name = "Column1"
        Me.Column1.Visible = False
        Me.Column1.Width = 40
        '
        'Column2
        '
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column2.HeaderText = Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1587) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1587) & Global.Microsoft.VisualBasic.ChrW(1604) & _
            Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1608) & Global.Microsoft.VisualBasic.ChrW(1604) & "  " & Global.Microsoft.VisualBasic.ChrW(1578) & Global.Microsoft.VisualBasic.ChrW(1587) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1587) & Global.Microsoft.VisualBasic.ChrW(1604) & _
            Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1582) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1589)
        Me.Column2.Name = "Column2"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.Width = 80
        '
        'CmbAuditorName
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 9.0!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        Me.CmbAuditorName.DefaultCellStyle = DataGridViewCellStyle7
        Me.CmbAuditorName.HeaderText = Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1587) & Global.Microsoft.VisualBasic.ChrW(1605)
        Me.CmbAuditorName.Name = "CmbAuditorName"
        Me.CmbAuditorName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CmbAuditorName.Width = 80
        '
        'Column11
        '
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column11.HeaderText = Global.Microsoft.VisualBasic.ChrW(1578) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1585) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1582) & " " & Global.Microsoft.VisualBasic.ChrW(1603) & Global.Microsoft.VisualBasic.ChrW(1588) & Global.Microsoft.VisualBasic.ChrW(1601) & "  " & Global.Microsoft.VisualBasic.ChrW(1576) & Global.Microsoft.VisualBasic.ChrW(1583) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1577) & " " & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1602) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1583) & " " & _
            Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1583) & Global.Microsoft.VisualBasic.ChrW(1576) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1593)
        Me.Column11.Name = "Column11"
        Me.Column11.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column11.Width = 80
        '
        'Column5
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column5.HeaderText = Global.Microsoft.VisualBasic.ChrW(1580) & Global.Microsoft.VisualBasic.ChrW(1606) & Global.Microsoft.VisualBasic.ChrW(1587) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1577) & " " & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1587) & Global.Microsoft.VisualBasic.ChrW(1578) & Global.Microsoft.VisualBasic.ChrW(1579) & Global.Microsoft.VisualBasic.ChrW(1605) & Global.Microsoft.VisualBasic.ChrW(1585) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1585) & _
            Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1577)
        Me.Column5.MaxInputLength = 50
        Me.Column5.Name = "Column5"
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column5.Width = 120
        '
        'Column6
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column6.HeaderText = Global.Microsoft.VisualBasic.ChrW(1578) & Global.Microsoft.VisualBasic.ChrW(1601) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1589) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1604) & " " & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1605) & Global.Microsoft.VisualBasic.ChrW(1585) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1580) & Global.Microsoft.VisualBasic.ChrW(1593)
        Me.Column6.Name = "Column6"
        Me.Column6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column6.Text = "btn_ShowNotes"
        '
        'Column7
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column7.HeaderText = Global.Microsoft.VisualBasic.ChrW(1576) & Global.Microsoft.VisualBasic.ChrW(1585) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1583) & " " & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1603) & Global.Microsoft.VisualBasic.ChrW(1578) & Global.Microsoft.VisualBasic.ChrW(1585) & Global.Microsoft.VisualBasic.ChrW(1608) & Global.Microsoft.VisualBasic.ChrW(1606) & Global.Microsoft.VisualBasic.ChrW(1610)
        Me.Column7.Name = "Column7"
        Me.Column7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column7.Width = 80
        '
        'Column18
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        Me.Column18.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column18.HeaderText = Global.Microsoft.VisualBasic.ChrW(1578) & Global.Microsoft.VisualBasic.ChrW(1601) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1589) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1604) & " " & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1605) & Global.Microsoft.VisualBasic.ChrW(1581) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1591)
        Me.Column18.Name = "Column18"
        Me.Column18.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'btn_DetallsAuditors
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        Me.btn_DetallsAuditors.DefaultCellStyle = DataGridViewCellStyle13
        Me.btn_DetallsAuditors.HeaderText = Global.Microsoft.VisualBasic.ChrW(1578) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1585) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1582) & " " & Global.Microsoft.VisualBasic.ChrW(1602) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1583) & " " & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1578) & Global.Microsoft.VisualBasic.ChrW(1581) & Global.Microsoft.VisualBasic.ChrW(1602) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1602)
        Me.btn_DetallsAuditors.Name = "btn_DetallsAuditors"
        Me.btn_DetallsAuditors.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Column15
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        Me.Column15.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column15.HeaderText = Global.Microsoft.VisualBasic.ChrW(1583) & Global.Microsoft.VisualBasic.ChrW(1585) & Global.Microsoft.VisualBasic.ChrW(1580) & Global.Microsoft.VisualBasic.ChrW(1577) & " " & Global.Microsoft.VisualBasic.ChrW(1605) & Global.Microsoft.VisualBasic.ChrW(1575) & " " & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1605) & Global.Microsoft.VisualBasic.ChrW(1578) & Global.Microsoft.VisualBasic.ChrW(1581) & Global.Microsoft.VisualBasic.ChrW(1602) & Global.Microsoft.VisualBasic.ChrW(1602) & Global.Microsoft.VisualBasic.ChrW(1610)
        Me.Column15.Name = "Column15"
        Me.Column15.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Column4
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column4.HeaderText = Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1589) & Global.Microsoft.VisualBasic.ChrW(1601) & Global.Microsoft.VisualBasic.ChrW(1577) & " " & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1581) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1578) & _
            Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1577)
        Me.Column4.Name = "Column4"
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Column3
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column3.HeaderText = Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1593) & Global.Microsoft.VisualBasic.ChrW(1606) & Global.Microsoft.VisualBasic.ChrW(1608) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1606) & " " & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1588) & Global.Microsoft.VisualBasic.ChrW(1585) & Global.Microsoft.VisualBasic.ChrW(1603) & Global.Microsoft.VisualBasic.ChrW(1577)
        Me.Column3.Name = "Column3"
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Column8
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle17
        Me.Column8.HeaderText = Global.Microsoft.VisualBasic.ChrW(1585) & Global.Microsoft.VisualBasic.ChrW(1602) & Global.Microsoft.VisualBasic.ChrW(1605) & " " & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1578) & Global.Microsoft.VisualBasic.ChrW(1583) & Global.Microsoft.VisualBasic.ChrW(1608) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1606) & " " & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1576) & Global.Microsoft.VisualBasic.ChrW(1585) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1583)
        Me.Column8.MaxInputLength = 50
        Me.Column8.Name = "Column8"
        Me.Column8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Column9
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle18
        Me.Column9.HeaderText = Global.Microsoft.VisualBasic.ChrW(1570) & Global.Microsoft.VisualBasic.ChrW(1587) & Global.Microsoft.VisualBasic.ChrW(1605) & " " & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1588) & Global.Microsoft.VisualBasic.ChrW(1585) & Global.Microsoft.VisualBasic.ChrW(1603) & Global.Microsoft.VisualBasic.ChrW(1577)
        Me.Column9.MaxInputLength = 50
        Me.Column9.Name = "Column9"
        Me.Column9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Column10
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle19
        Me.Column10.HeaderText = Global.Microsoft.VisualBasic.ChrW(1605) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1581) & Global.Microsoft.VisualBasic.ChrW(1590) & Global.Microsoft.VisualBasic.ChrW(1577) & " " & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1587) & Global.Microsoft.VisualBasic.ChrW(1578) & Global.Microsoft.VisualBasic.ChrW(1579) & Global.Microsoft.VisualBasic.ChrW(1605) & Global.Microsoft.VisualBasic.ChrW(1585) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1585) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1577)
        Me.Column10.Name = "Column10"
        Me.Column10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column10.Width = 80
        '
        'Column12
        '
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle20
        Me.Column12.HeaderText = Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1605) & Global.Microsoft.VisualBasic.ChrW(1585) & Global.Microsoft.VisualBasic.ChrW(1588) & " " & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1605) & Global.Microsoft.VisualBasic.ChrW(1581) & Global.Microsoft.VisualBasic.ChrW(1584) & Global.Microsoft.VisualBasic.ChrW(1608) & Global.Microsoft.VisualBasic.ChrW(1585) & Global.Microsoft.VisualBasic.ChrW(1577)
        Me.Column12.MaxInputLength = 50
        Me.Column12.Name = "Column12"
        Me.Column12.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Column13
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle21
        Me.Column13.HeaderText = Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1593) & Global.Microsoft.VisualBasic.ChrW(1590) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1569) & " " & Global.Microsoft.VisualBasic.ChrW(1605) & Global.Microsoft.VisualBasic.ChrW(1580) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1587)
        Me.Column13.MaxInputLength = 50
        Me.Column13.Name = "Column13"
        Me.Column13.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Column14
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Black
        Me.Column14.DefaultCellStyle = DataGridViewCellStyle22
        Me.Column14.HeaderText = Global.Microsoft.VisualBasic.ChrW(1605) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1581) & Global.Microsoft.VisualBasic.ChrW(1602) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1578) & " " & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1581) & Global.Microsoft.VisualBasic.ChrW(1587) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1576) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1577)
        Me.Column14.MaxInputLength = 50
        Me.Column14.Name = "Column14"
        Me.Column14.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Column16
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        Me.Column16.DefaultCellStyle = DataGridViewCellStyle23
        Me.Column16.HeaderText = Global.Microsoft.VisualBasic.ChrW(1605) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1581) & Global.Microsoft.VisualBasic.ChrW(1592) & Global.Microsoft.VisualBasic.ChrW(1577)
        Me.Column16.Name = "Column16"
        '
        'Column17
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.Black
        Me.Column17.DefaultCellStyle = DataGridViewCellStyle24
        Me.Column17.HeaderText = Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1587) & Global.Microsoft.VisualBasic.ChrW(1578) & Global.Microsoft.VisualBasic.ChrW(1602) & Global.Microsoft.VisualBasic.ChrW(1589) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1569) & " " & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1605) & Global.Microsoft.VisualBasic.ChrW(1577)
        Me.Column17.Name = "Column17"
        Me.Column17.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column17.Text = "btn_MoreInfo"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.btn_OK)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.dtp_Dated)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.dtp_from)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(3, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1154, 92)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(364, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(134, 22)
        Me.Label6.TabIndex = 0
        Me.Label6.Tag = ""
        Me.Label6.Text = "Show Data From :"
        '
        'btn_OK
        '
        Me.btn_OK.BackColor = System.Drawing.Color.Transparent
        Me.btn_OK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_OK.Image = Global.NORROTIA.My.Resources.Resources.Import
        Me.btn_OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_OK.Location = New System.Drawing.Point(20, 54)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(152, 30)
        Me.btn_OK.TabIndex = 0
        Me.btn_OK.Text = Global.Microsoft.VisualBasic.ChrW(1578) & Global.Microsoft.VisualBasic.ChrW(1581) & Global.Microsoft.VisualBasic.ChrW(1605) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1604) & " " & Global.Microsoft.VisualBasic.ChrW(1605) & Global.Microsoft.VisualBasic.ChrW(1606) & " " & Global.Microsoft.VisualBasic.ChrW(1605) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1601)
        Me.btn_OK.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(860, 52)
        Me.Label4.Margin = New System.Windows.Forms.Padding(33, 0, 3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 20)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = Global.Microsoft.VisualBasic.ChrW(1605) & Global.Microsoft.VisualBasic.ChrW(1606) & " " & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1578) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1585) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1582) & ":"
        '
        'dtp_Dated
        '
        Me.dtp_Dated.Checked = False
        Me.dtp_Dated.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_Dated.Location = New System.Drawing.Point(617, 51)
        Me.dtp_Dated.Name = "dtp_Dated"
        Me.dtp_Dated.ShowCheckBox = True
        Me.dtp_Dated.Size = New System.Drawing.Size(228, 27)
        Me.dtp_Dated.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(472, 52)
        Me.Label5.Margin = New System.Windows.Forms.Padding(33, 0, 3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1608) & Global.Microsoft.VisualBasic.ChrW(1605) & " " & Global.Microsoft.VisualBasic.ChrW(1593) & Global.Microsoft.VisualBasic.ChrW(1605) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1577) & ":"
        '
        'dtp_from
        '
        Me.dtp_from.Checked = False
        Me.dtp_from.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_from.Location = New System.Drawing.Point(233, 51)
        Me.dtp_from.Name = "dtp_from"
        Me.dtp_from.ShowCheckBox = True
        Me.dtp_from.Size = New System.Drawing.Size(228, 27)
        Me.dtp_from.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(8, 286)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(166, 14)
        Me.Label7.TabIndex = 0
        Me.Label7.Tag = ""
        Me.Label7.Text = Global.Microsoft.VisualBasic.ChrW(1605) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1581) & Global.Microsoft.VisualBasic.ChrW(1592) & Global.Microsoft.VisualBasic.ChrW(1577) & ":  " & Global.Microsoft.VisualBasic.ChrW(1603) & Global.Microsoft.VisualBasic.ChrW(1604) & "  " & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604)
        '
        'btn_ExcelView
        '
        Me.btn_ExcelView.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ExcelView.Image = Global.NORROTIA.My.Resources.Resources.xls1
        Me.btn_ExcelView.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ExcelView.Location = New System.Drawing.Point(922, 100)
        Me.btn_ExcelView.Name = "btn_ExcelView"
        Me.btn_ExcelView.Size = New System.Drawing.Size(74, 33)
        Me.btn_ExcelView.TabIndex = 5
        Me.btn_ExcelView.Text = " Excel"
        Me.btn_ExcelView.UseVisualStyleBackColor = True
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(679, 100)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(228, 33)
        Me.btn_save.TabIndex = 3
        Me.btn_save.Text = Global.Microsoft.VisualBasic.ChrW(1580) & Global.Microsoft.VisualBasic.ChrW(1608) & Global.Microsoft.VisualBasic.ChrW(1605) & Global.Microsoft.VisualBasic.ChrW(1593) & "  " & Global.Microsoft.VisualBasic.ChrW(1606) & " " & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1576) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1606)
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(522, 100)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(146, 33)
        Me.btn_Close.TabIndex = 4
        Me.btn_Close.Text = Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1594) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1602) & Global.Microsoft.VisualBasic.ChrW(1601) & _
            Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1588) & Global.Microsoft.VisualBasic.ChrW(1605)
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InsertRowToolStripMenuItem, Me.DeleteRowToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(115, 48)
        '
        'InsertRowToolStripMenuItem
        '
        Me.InsertRowToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.add_file
        Me.InsertRowToolStripMenuItem.Name = "InsertRowToolStripMenuItem"
        Me.InsertRowToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.InsertRowToolStripMenuItem.Text = Global.Microsoft.VisualBasic.ChrW(1573) & Global.Microsoft.VisualBasic.ChrW(1590) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1601) & Global.Microsoft.VisualBasic.ChrW(1577) & " " & Global.Microsoft.VisualBasic.ChrW(1590) & Global.Microsoft.VisualBasic.ChrW(1601) & Global.Microsoft.VisualBasic.ChrW(1603)
        Me.InsertRowToolStripMenuItem.Visible = False
        '
        'DeleteRowToolStripMenuItem
        '
        Me.DeleteRowToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.delete1
        Me.DeleteRowToolStripMenuItem.Name = "DeleteRowToolStripMenuItem"
        Me.DeleteRowToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.DeleteRowToolStripMenuItem.Text = Global.Microsoft.VisualBasic.ChrW(1581) & Global.Microsoft.VisualBasic.ChrW(1584) & Global.Microsoft.VisualBasic.ChrW(1601) & " " & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1589) & Global.Microsoft.VisualBasic.ChrW(1601)
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(522, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(149, 29)
        Me.Button1.TabIndex = 46
        Me.Button1.Text = Global.Microsoft.VisualBasic.ChrW(1578) & Global.Microsoft.VisualBasic.ChrW(1587) & Global.Microsoft.VisualBasic.ChrW(1580) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1604) & " " & Global.Microsoft.VisualBasic.ChrW(1580) & Global.Microsoft.VisualBasic.ChrW(1583) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1583)
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RegisterMBP_3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1168, 669)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btn_ExcelView)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.grd__reg_FormCHG4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Name = "RegisterMBP_3"
        Me.Text = Global.Microsoft.VisualBasic.ChrW(1578) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1585) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1582) & " " & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1604) & Global.Microsoft.VisualBasic.ChrW(1578) & Global.Microsoft.VisualBasic.ChrW(1581) & _
            Global.Microsoft.VisualBasic.ChrW(1583) & Global.Microsoft.VisualBasic.ChrW(1610) & Global.Microsoft.VisualBasic.ChrW(1579) & Global.Microsoft.VisualBasic.ChrW(1575) & Global.Microsoft.VisualBasic.ChrW(1579) & ":"
        CType(Me.grd__reg_FormCHG4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grd__reg_FormCHG4 As GenericDataGridView.GenericDataGridView
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtp_Dated As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtp_from As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btn_ExcelView As System.Windows.Forms.Button
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InsertRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CmbAuditorName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend Column11 As WebControlCS.GroupDataGridView.CalendarColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents btn_DetallsAuditors As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
