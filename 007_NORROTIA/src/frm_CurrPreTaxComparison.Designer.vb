<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_CurrPreTaxComparison
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then 
                If components IsNot Nothing Then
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
        Me.components = New System.ComponentModel.Container()
        Dim BaloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_CurrPreTaxComparison))
        Dim BaloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Me.trv_Presentation = New AdvancedDataGridView.TreeGridView()
        Me.Tag = New AdvancedDataGridView.TreeGridColumn()
        Me.CurrentYear = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PreviousYear = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FullPath = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.cmb_tagtype = New WebControl.WebCombo()
        Me.bkw_LoadDAta = New System.ComponentModel.BackgroundWorker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ExpandAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmb_FinYear = New WebControl.WebCombo()
        CType(Me.trv_Presentation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GradientPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'trv_Presentation
        '
        Me.trv_Presentation.AllowDrop = false
        Me.trv_Presentation.AllowUserToAddRows = false
        Me.trv_Presentation.AllowUserToDeleteRows = false
        Me.trv_Presentation.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.trv_Presentation.ChangeEscape = true
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.trv_Presentation.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.trv_Presentation.ColumnHeadersHeight = 26
        Me.trv_Presentation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Tag, Me.CurrentYear, Me.PreviousYear, Me.FullPath})
        Me.trv_Presentation.DataColumns = Nothing
        Me.trv_Presentation.DataColumnsTable = Nothing
        Me.trv_Presentation.DataConnection = Nothing
        Me.trv_Presentation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trv_Presentation.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.trv_Presentation.ImageList = Me.ImageList1
        Me.trv_Presentation.Location = New System.Drawing.Point(56, 4)
        Me.trv_Presentation.MultiSelect = false
        Me.trv_Presentation.Name = "trv_Presentation"
        Me.trv_Presentation.RowHeadersVisible = false
        Me.trv_Presentation.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.trv_Presentation.Size = New System.Drawing.Size(890, 395)
        Me.trv_Presentation.TabIndex = 1
        '
        'Tag
        '
        Me.Tag.DefaultNodeImage = Nothing
        Me.Tag.HeaderText = "Fin.Statements"
        Me.Tag.Name = "Tag"
        Me.Tag.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tag.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Tag.Width = 400
        '
        'CurrentYear
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CurrentYear.DefaultCellStyle = DataGridViewCellStyle2
        Me.CurrentYear.HeaderText = "Current Year"
        Me.CurrentYear.Name = "CurrentYear"
        Me.CurrentYear.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CurrentYear.Width = 110
        '
        'PreviousYear
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.PreviousYear.DefaultCellStyle = DataGridViewCellStyle3
        Me.PreviousYear.HeaderText = "Previous Year"
        Me.PreviousYear.Name = "PreviousYear"
        Me.PreviousYear.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PreviousYear.Width = 120
        '
        'FullPath
        '
        Me.FullPath.HeaderText = "FullPath"
        Me.FullPath.Name = "FullPath"
        Me.FullPath.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FullPath.Visible = false
        Me.FullPath.Width = 210
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"),System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "select")
        Me.ImageList1.Images.SetKeyName(1, "empty.png")
        Me.ImageList1.Images.SetKeyName(2, "gplus.gif")
        Me.ImageList1.Images.SetKeyName(3, "Note.gif")
        '
        'cmb_tagtype
        '
        Me.cmb_tagtype.BackColor = System.Drawing.Color.White
        BaloonToolTip1.BackColor = CType(-2147483624,Long)
        BaloonToolTip1.Centered = false
        BaloonToolTip1.DelayTime = 0
        BaloonToolTip1.ForeColor = CType(-2147483630,Long)
        BaloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.ttIconInfo
        BaloonToolTip1.PopupOnDemand = false
        BaloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttTip
        BaloonToolTip1.TipFont = Nothing
        BaloonToolTip1.TipText = Nothing
        BaloonToolTip1.Title = Nothing
        BaloonToolTip1.VisibleTime = 0
        Me.cmb_tagtype.BaloonToolTip = BaloonToolTip1
        Me.cmb_tagtype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_tagtype.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_tagtype.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_tagtype.ForeColor = System.Drawing.Color.Black
        Me.cmb_tagtype.FormattingEnabled = true
        Me.cmb_tagtype.Items.AddRange(New Object() {"All Tag", "Monetary", "Textual"})
        Me.cmb_tagtype.LeaveColor = System.Drawing.Color.White
        Me.cmb_tagtype.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_tagtype.Location = New System.Drawing.Point(651, 8)
        Me.cmb_tagtype.Name = "cmb_tagtype"
        Me.cmb_tagtype.Size = New System.Drawing.Size(235, 23)
        Me.cmb_tagtype.TabIndex = 3
        Me.cmb_tagtype.Visible = false
        '
        'bkw_LoadDAta
        '
        Me.bkw_LoadDAta.WorkerSupportsCancellation = true
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.trv_Presentation)
        Me.GroupBox1.Location = New System.Drawing.Point(36, 188)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(950, 403)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = false
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(395, 8)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(98, 23)
        Me.btn_Close.TabIndex = 2
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = false
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExpandAllToolStripMenuItem, Me.ViewDetailsToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(154, 48)
        '
        'ExpandAllToolStripMenuItem
        '
        Me.ExpandAllToolStripMenuItem.Name = "ExpandAllToolStripMenuItem"
        Me.ExpandAllToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ExpandAllToolStripMenuItem.Text = "Expand All"
        '
        'ViewDetailsToolStripMenuItem
        '
        Me.ViewDetailsToolStripMenuItem.Name = "ViewDetailsToolStripMenuItem"
        Me.ViewDetailsToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ViewDetailsToolStripMenuItem.Text = "View Details.."
        Me.ViewDetailsToolStripMenuItem.Visible = false
        '
        'GradientPanel2
        '
        Me.GradientPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel2.Controls.Add(Me.Label1)
        Me.GradientPanel2.Controls.Add(Me.cmb_FinYear)
        Me.GradientPanel2.Controls.Add(Me.GroupBox1)
        Me.GradientPanel2.Controls.Add(Me.btn_Close)
        Me.GradientPanel2.Controls.Add(Me.cmb_tagtype)
        Me.GradientPanel2.CornerType = UIComponents.CornerType.Custom
        Me.GradientPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel2.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel2.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel2.Name = "GradientPanel2"
        Me.GradientPanel2.Size = New System.Drawing.Size(1025, 595)
        Me.GradientPanel2.TabIndex = 257
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(51, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 259
        Me.Label1.Text = "Financial :"
        Me.Label1.Visible = false
        '
        'cmb_FinYear
        '
        Me.cmb_FinYear.BackColor = System.Drawing.Color.White
        BaloonToolTip2.BackColor = CType(-2147483624,Long)
        BaloonToolTip2.Centered = false
        BaloonToolTip2.DelayTime = 0
        BaloonToolTip2.ForeColor = CType(-2147483630,Long)
        BaloonToolTip2.Icon = WebControl.CBalloonToolTip.ttIconType.ttIconInfo
        BaloonToolTip2.PopupOnDemand = false
        BaloonToolTip2.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttTip
        BaloonToolTip2.TipFont = Nothing
        BaloonToolTip2.TipText = Nothing
        BaloonToolTip2.Title = Nothing
        BaloonToolTip2.VisibleTime = 0
        Me.cmb_FinYear.BaloonToolTip = BaloonToolTip2
        Me.cmb_FinYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_FinYear.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_FinYear.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_FinYear.ForeColor = System.Drawing.Color.Black
        Me.cmb_FinYear.FormattingEnabled = true
        Me.cmb_FinYear.Items.AddRange(New Object() {"All Tag", "Monetary", "Textual"})
        Me.cmb_FinYear.LeaveColor = System.Drawing.Color.White
        Me.cmb_FinYear.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_FinYear.Location = New System.Drawing.Point(116, 8)
        Me.cmb_FinYear.Name = "cmb_FinYear"
        Me.cmb_FinYear.Size = New System.Drawing.Size(235, 23)
        Me.cmb_FinYear.TabIndex = 258
        Me.cmb_FinYear.Visible = false
        '
        'frm_CurrPreTaxComparison
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1025, 595)
        Me.Controls.Add(Me.GradientPanel2)
        Me.KeyPreview = true
        Me.Name = "frm_CurrPreTaxComparison"
        Me.Text = "CurrentPreviousTax Comparison"
        CType(Me.trv_Presentation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(false)
        Me.ContextMenuStrip1.ResumeLayout(false)
        Me.GradientPanel2.ResumeLayout(false)
        Me.GradientPanel2.PerformLayout
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents trv_Presentation As AdvancedDataGridView.TreeGridView
    Public WithEvents cmb_tagtype As WebControl.WebCombo
    Friend WithEvents bkw_LoadDAta As System.ComponentModel.BackgroundWorker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ExpandAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents cmb_FinYear As WebControl.WebCombo
    Friend WithEvents Tag As AdvancedDataGridView.TreeGridColumn
    Friend WithEvents CurrentYear As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PreviousYear As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FullPath As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
