<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
Partial Class frm_CompMasterList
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
        Dim ToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_CompMasterList))
        Me.gpnl_CompList = New UIComponents.GradientPanel
        Me.btnGroupCompany = New System.Windows.Forms.Button
        Me.cmb_fyear = New WebControl.WebCombo
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_search = New WebControl.WebTextBox
        Me.lst_CompMastList = New System.Windows.Forms.ListView
        Me.SlNo = New System.Windows.Forms.ColumnHeader
        Me.CompanyName = New System.Windows.Forms.ColumnHeader
        Me.DisplayName = New System.Windows.Forms.ColumnHeader
        Me.Id = New System.Windows.Forms.ColumnHeader
        Me.btn_Close = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ViewChangeOfAuthriseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShareFolioSetting = New System.Windows.Forms.ToolStripMenuItem
        Me.gpnl_CompList.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'gpnl_CompList
        '
        Me.gpnl_CompList.BackColor = System.Drawing.Color.Transparent
        Me.gpnl_CompList.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.gpnl_CompList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gpnl_CompList.Controls.Add(Me.btnGroupCompany)
        Me.gpnl_CompList.Controls.Add(Me.cmb_fyear)
        Me.gpnl_CompList.Controls.Add(Me.Label2)
        Me.gpnl_CompList.Controls.Add(Me.GroupBox1)
        Me.gpnl_CompList.Controls.Add(Me.Label3)
        Me.gpnl_CompList.CornerType = UIComponents.CornerType.RoundedBottom
        Me.gpnl_CompList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gpnl_CompList.Gradient.End = System.Drawing.Color.White
        Me.gpnl_CompList.Gradient.Start = System.Drawing.Color.Silver
        Me.gpnl_CompList.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.gpnl_CompList.Location = New System.Drawing.Point(0, 0)
        Me.gpnl_CompList.Name = "gpnl_CompList"
        Me.gpnl_CompList.Size = New System.Drawing.Size(633, 426)
        Me.gpnl_CompList.TabIndex = 213
        '
        'btnGroupCompany
        '
        Me.btnGroupCompany.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGroupCompany.Image = Global.NORROTIA.My.Resources.Resources.Report
        Me.btnGroupCompany.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGroupCompany.Location = New System.Drawing.Point(203, 5)
        Me.btnGroupCompany.Name = "btnGroupCompany"
        Me.btnGroupCompany.Size = New System.Drawing.Size(151, 26)
        Me.btnGroupCompany.TabIndex = 441
        Me.btnGroupCompany.Text = "Company Group Setup"
        Me.btnGroupCompany.UseVisualStyleBackColor = True
        '
        'cmb_fyear
        '
        Me.cmb_fyear.BackColor = System.Drawing.Color.White
        ToolTip1.BackColor = -1
        ToolTip1.Centered = False
        ToolTip1.DelayTime = 0
        ToolTip1.ForeColor = 0
        ToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        ToolTip1.PopupOnDemand = False
        ToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        ToolTip1.TipFont = Nothing
        ToolTip1.TipText = Nothing
        ToolTip1.Title = Nothing
        ToolTip1.VisibleTime = 0
        Me.cmb_fyear.BaloonToolTip = ToolTip1
        Me.cmb_fyear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_fyear.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_fyear.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_fyear.ForeColor = System.Drawing.Color.Black
        Me.cmb_fyear.FormattingEnabled = False
        Me.cmb_fyear.LeaveColor = System.Drawing.Color.White
        Me.cmb_fyear.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_fyear.Location = New System.Drawing.Point(14, 8)
        Me.cmb_fyear.Name = "cmb_fyear"
        Me.cmb_fyear.Size = New System.Drawing.Size(303, 21)
        Me.cmb_fyear.TabIndex = 440
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(73, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 9)
        Me.Label2.TabIndex = 439
        Me.Label2.Text = "jjj"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txt_search)
        Me.GroupBox1.Controls.Add(Me.lst_CompMastList)
        Me.GroupBox1.Controls.Add(Me.btn_Close)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(2, 52)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(628, 374)
        Me.GroupBox1.TabIndex = 401
        Me.GroupBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(265, 100)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 404
        Me.Button1.Text = "Include All"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Location = New System.Drawing.Point(81, 57)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(265, 30)
        Me.Label8.TabIndex = 403
        Me.Label8.Tag = ""
        Me.Label8.Text = "Create one or more Company Group, then add Company to specific Group "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 9)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Search"
        '
        'txt_search
        '
        Me.txt_search.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_search.BackColor = System.Drawing.Color.White
        Me.txt_search.Backcolor1 = System.Drawing.Color.White
        Me.txt_search.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_search.ConnectToListView = False
        Me.txt_search.CustomInputTypeString = Nothing
        Me.txt_search.EnterColor = System.Drawing.Color.Gray
        Me.txt_search.EnterFocusColor = System.Drawing.Color.AliceBlue
        Me.txt_search.EnterForeColor = System.Drawing.Color.Black
        Me.txt_search.ForeColor = System.Drawing.Color.Black
        Me.txt_search.HelpString = ""
        Me.txt_search.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.CUSTOM
        Me.txt_search.IsValidated = False
        Me.txt_search.LeaveColor = System.Drawing.Color.WhiteSmoke
        Me.txt_search.LeaveFocusColor = System.Drawing.Color.WhiteSmoke
        Me.txt_search.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_search.ListView = Me.lst_CompMastList
        Me.txt_search.Location = New System.Drawing.Point(89, 86)
        Me.txt_search.MandatoryColor = System.Drawing.Color.LavenderBlush
        Me.txt_search.MandatoryField = False
        Me.txt_search.Max = -9223372036854775807
        Me.txt_search.MaxLength = 200
        Me.txt_search.Min = -9223372036854775807
        Me.txt_search.Name = "txt_search"
        Me.txt_search.OnEnterBackMoveFocus = False
        Me.txt_search.OnLeftRightMoveFocus = False
        Me.txt_search.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.CurrentCulture
        Me.txt_search.RegularExpression = Nothing
        Me.txt_search.RegularExpressionErrorMessage = Nothing
        Me.txt_search.SearchColumnIndex = 0
        Me.txt_search.ShowHelp = False
        Me.txt_search.ShowMessage = False
        Me.txt_search.Size = New System.Drawing.Size(256, 20)
        Me.txt_search.TabIndex = 0
        '
        'lst_CompMastList
        '
        Me.lst_CompMastList.AllowColumnReorder = False
        Me.lst_CompMastList.AllowDrop = False
        Me.lst_CompMastList.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lst_CompMastList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.SlNo, Me.CompanyName, Me.DisplayName, Me.Id})
        Me.lst_CompMastList.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.lst_CompMastList.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lst_CompMastList.FullRowSelect = True
        Me.lst_CompMastList.HideSelection = False
        Me.lst_CompMastList.Location = New System.Drawing.Point(89, 118)
        Me.lst_CompMastList.Name = "lst_CompMastList"
        Me.lst_CompMastList.Size = New System.Drawing.Size(530, 220)
        Me.lst_CompMastList.TabIndex = 401
        Me.lst_CompMastList.UseCompatibleStateImageBehavior = False
        Me.lst_CompMastList.View = System.Windows.Forms.View.Details
        '
        'SlNo
        '
        Me.SlNo.Text = "No"
        Me.SlNo.Width = 30
        '
        'CompanyName
        '
        Me.CompanyName.Text = "CompanyName"
        Me.CompanyName.Width = 300
        '
        'DisplayName
        '
        Me.DisplayName.Text = "UniqueName"
        Me.DisplayName.Width = 100
        '
        'Id
        '
        Me.Id.Text = "Id"
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Close.Location = New System.Drawing.Point(546, 345)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(73, 23)
        Me.btn_Close.TabIndex = 10
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(20, 89)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(64, 9)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "Search Users: "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(417, 7)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 9)
        Me.Label3.TabIndex = 216
        Me.Label3.Text = "Company"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContextMenuStrip
        '
        Me.ContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewChangeOfAuthriseToolStripMenuItem, Me.DeleteRowToolStripMenuItem, Me.ShareFolioSetting})
        Me.ContextMenuStrip.Name = "ContextMenuStrip"
        Me.ContextMenuStrip.Size = New System.Drawing.Size(150, 70)
        '
        'ViewChangeOfAuthriseToolStripMenuItem
        '
        Me.ViewChangeOfAuthriseToolStripMenuItem.Name = "ViewChangeOfAuthriseToolStripMenuItem"
        Me.ViewChangeOfAuthriseToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.ViewChangeOfAuthriseToolStripMenuItem.Text = "Auth All Change"
        '
        'DeleteRowToolStripMenuItem
        '
        Me.DeleteRowToolStripMenuItem.Name = "DeleteRowToolStripMenuItem"
        Me.DeleteRowToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.DeleteRowToolStripMenuItem.Text = "Delete Row"
        '
        'ShareFolioSetting
        '
        Me.ShareFolioSetting.Name = "ShareFolioSetting"
        Me.ShareFolioSetting.Size = New System.Drawing.Size(149, 22)
        Me.ShareFolioSetting.Text = "Share Folio Setting"
        '
        'frm_CompMasterList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(633, 426)
        Me.Controls.Add(Me.gpnl_CompList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_CompMasterList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Company"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gpnl_CompList.ResumeLayout(False)
        Me.gpnl_CompList.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gpnl_CompList As UIComponents.GradientPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lst_CompMastList As System.Windows.Forms.ListView
    Friend WithEvents txt_search As WebControl.WebTextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewChangeOfAuthriseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShareFolioSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SlNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents CompanyName As System.Windows.Forms.ColumnHeader
    Friend WithEvents DisplayName As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmb_fyear As WebControl.WebCombo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnGroupCompany As System.Windows.Forms.Button
    Friend WithEvents Id As System.Windows.Forms.ColumnHeader
End Class
