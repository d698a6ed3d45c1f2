<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_BoardMeetingList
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
        Dim Ballon1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip

        Me.GradientPanel2 = New UIComponents.GradientPanel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lvw_BoardMasterList = New WebControl.WebListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.DOM = New System.Windows.Forms.ColumnHeader
        Me.TOM = New System.Windows.Forms.ColumnHeader
        Me.Place = New System.Windows.Forms.ColumnHeader
        Me.MeetId = New System.Windows.Forms.ColumnHeader
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btn_Delete = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.btnNew = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.GradientPanel2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel2
        '
        Me.GradientPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel2.Controls.Add(Me.GroupBox5)
        Me.GradientPanel2.Controls.Add(Me.GroupBox4)
        Me.GradientPanel2.Controls.Add(Me.GroupBox1)
        Me.GradientPanel2.Controls.Add(Me.Label3)
        Me.GradientPanel2.CornerType = UIComponents.CornerType.All
        Me.GradientPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel2.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel2.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel2.Name = "GradientPanel2"
        Me.GradientPanel2.Size = New System.Drawing.Size(785, 554)
        Me.GradientPanel2.TabIndex = 32
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lvw_BoardMasterList)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Location = New System.Drawing.Point(0, 50)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(785, 469)
        Me.GroupBox5.TabIndex = 49
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Detail"
        '
        'lvw_BoardMasterList
        '
        Ballon1.BackColor = 0
        Ballon1.Centered = True
        Ballon1.DelayTime = 0
        Ballon1.ForeColor = 0
        Ballon1.Icon = WebControl.CBalloonToolTip.ttIconType.ttNone
        Ballon1.PopupOnDemand = False
        Ballon1.Style = WebControl.CBalloonToolTip.ttStyleEnum.Balloon
        Ballon1.TipFont = Nothing
        Ballon1.TipText = Nothing
        Ballon1.Title = Nothing
        Ballon1.VisibleTime = 0
        Me.lvw_BoardMasterList.BaloonToolTip = Ballon1
        Me.lvw_BoardMasterList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.DOM, Me.TOM, Me.Place, Me.MeetId})
        Me.lvw_BoardMasterList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvw_BoardMasterList.EditableColumn = 0
        Me.lvw_BoardMasterList.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lvw_BoardMasterList.FullRowSelect = True
        Me.lvw_BoardMasterList.HideSelection = False
        Me.lvw_BoardMasterList.Location = New System.Drawing.Point(3, 16)
        Me.lvw_BoardMasterList.MultiSelect = False
        Me.lvw_BoardMasterList.Name = "lvw_BoardMasterList"
        Me.lvw_BoardMasterList.Size = New System.Drawing.Size(779, 450)
        Me.lvw_BoardMasterList.TabIndex = 46
        Me.lvw_BoardMasterList.TextBox = Nothing
        Me.lvw_BoardMasterList.UseCompatibleStateImageBehavior = False
        Me.lvw_BoardMasterList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Meeting Id"
        '
        'DOM
        '
        Me.DOM.Text = "BOD meeting"
        Me.DOM.Width = 200
        '
        'TOM
        '
        Me.TOM.Text = "Place"
        Me.TOM.Width = 400
        '
        'Place
        '
        Me.Place.Text = "Status"
        Me.Place.Width = 150
        '
        'MeetId
        '
        Me.MeetId.Text = "MeetId"
        Me.MeetId.Width = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btn_Delete)
        Me.GroupBox4.Controls.Add(Me.btn_Close)
        Me.GroupBox4.Controls.Add(Me.btnNew)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(0, 21)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(785, 29)
        Me.GroupBox4.TabIndex = 48
        Me.GroupBox4.TabStop = False
        '
        'btn_Delete
        '
        Me.btn_Delete.BackColor = System.Drawing.Color.Transparent
        Me.btn_Delete.Image = My.Resources.Resources.delete
        Me.btn_Delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Delete.Location = New System.Drawing.Point(183, 7)
        Me.btn_Delete.Name = "btn_Delete"
        Me.btn_Delete.Size = New System.Drawing.Size(100, 22)
        Me.btn_Delete.TabIndex = 56
        Me.btn_Delete.Text = "Delete"
        Me.btn_Delete.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.Image = My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(289, 7)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(100, 22)
        Me.btn_Close.TabIndex = 54
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.BackColor = System.Drawing.Color.Transparent
        Me.btnNew.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNew.Location = New System.Drawing.Point(77, 7)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(100, 22)
        Me.btnNew.TabIndex = 52
        Me.btnNew.Text = "New"
        Me.btnNew.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(785, 21)
        Me.GroupBox1.TabIndex = 47
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search"
        Me.GroupBox1.Visible = False
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(785, 20)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "BOARD MEETING LIST"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteRowToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(130, 26)
        '
        'DeleteRowToolStripMenuItem
        '
        Me.DeleteRowToolStripMenuItem.Image = My.Resources.Resources.delete
        Me.DeleteRowToolStripMenuItem.Name = "DeleteRowToolStripMenuItem"
        Me.DeleteRowToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.DeleteRowToolStripMenuItem.Text = "Delete Row "
        '
        'BackgroundWorker1
        '
        '
        'frm_BoardMeetingList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(785, 554)
        Me.Controls.Add(Me.GradientPanel2)
        Me.DoubleBuffered = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_BoardMeetingList"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Board Meeting List"
        Me.GradientPanel2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lvw_BoardMasterList As WebControl.WebListView
    Friend WithEvents DOM As System.Windows.Forms.ColumnHeader
    Friend WithEvents TOM As System.Windows.Forms.ColumnHeader
    Friend WithEvents Place As System.Windows.Forms.ColumnHeader
    Friend WithEvents MeetId As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Delete As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
End Class
