<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_RightPanel
    Inherits WeifenLuo.WinFormsUI.DockContent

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
        Dim CbaloonToolTip3 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lvw_Diclist = New WebControl.WebListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(220, 314)
        Me.FlowLayoutPanel1.TabIndex = 125
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lvw_Diclist)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(214, 310)
        Me.Panel1.TabIndex = 127
        '
        'lvw_Diclist
        '
        Me.lvw_Diclist.AllowDrop = True
        CbaloonToolTip3.BackColor = 7622400
        CbaloonToolTip3.Centered = False
        CbaloonToolTip3.DelayTime = 3
        CbaloonToolTip3.ForeColor = 13015415
        CbaloonToolTip3.Icon = WebControl.CBalloonToolTip.ttIconType.Info
        CbaloonToolTip3.PopupOnDemand = False
        CbaloonToolTip3.Style = WebControl.CBalloonToolTip.ttStyleEnum.Standard
        CbaloonToolTip3.TipFont = Nothing
        CbaloonToolTip3.TipText = Nothing
        CbaloonToolTip3.Title = Nothing
        CbaloonToolTip3.VisibleTime = 5000
        Me.lvw_Diclist.BaloonToolTip = CbaloonToolTip3
        Me.lvw_Diclist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvw_Diclist.EditableColumn = 0
        Me.lvw_Diclist.Location = New System.Drawing.Point(3, 4)
        Me.lvw_Diclist.MultiSelect = False
        Me.lvw_Diclist.Name = "lvw_Diclist"
        Me.lvw_Diclist.Size = New System.Drawing.Size(207, 303)
        Me.lvw_Diclist.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvw_Diclist.TabIndex = 128
        Me.lvw_Diclist.TextBox = Nothing
        Me.lvw_Diclist.UseCompatibleStateImageBehavior = False
        Me.lvw_Diclist.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Many"
        Me.ColumnHeader1.Width = 270
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 1
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Repmany"
        Me.ColumnHeader3.Width = 750
        '
        'frm_RightPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(220, 314)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_RightPanel"
        Me.ShowHint = WeifenLuo.WinFormsUI.DockState.DockLeft
        Me.TabText = "Components"
        Me.Text = "Components"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lvw_Diclist As WebControl.WebListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
End Class
