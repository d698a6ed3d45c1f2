<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ChangeinAuthorisedCapital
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ChangeinAuthorisedCapital))
        Me.gpnl_AuthorisedCapital = New UIComponents.GradientPanel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.btn_Close = New System.Windows.Forms.Button
        Me.txt_ShareClosing = New WebControl.WebTextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.lst_SheareHistoryList = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txt_ShareOpening = New WebControl.WebTextBox
        Me.txt_MeetingDateOpening = New WebControl.WebTextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_CatOfShare = New WebControl.WebTextBox
        Me.txt_TypeOfShare = New WebControl.WebTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewChangeOfAuthriseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.gpnl_AuthorisedCapital.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'gpnl_AuthorisedCapital
        '
        Me.gpnl_AuthorisedCapital.BackColor = System.Drawing.Color.Transparent
        Me.gpnl_AuthorisedCapital.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.gpnl_AuthorisedCapital.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gpnl_AuthorisedCapital.Controls.Add(Me.GroupBox3)
        Me.gpnl_AuthorisedCapital.Controls.Add(Me.GroupBox1)
        Me.gpnl_AuthorisedCapital.Controls.Add(Me.Label5)
        Me.gpnl_AuthorisedCapital.CornerType = UIComponents.CornerType.Square
        Me.gpnl_AuthorisedCapital.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gpnl_AuthorisedCapital.Gradient.End = System.Drawing.Color.White
        Me.gpnl_AuthorisedCapital.Gradient.Start = System.Drawing.Color.Silver
        Me.gpnl_AuthorisedCapital.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gpnl_AuthorisedCapital.Location = New System.Drawing.Point(0, 0)
        Me.gpnl_AuthorisedCapital.Name = "gpnl_AuthorisedCapital"
        Me.gpnl_AuthorisedCapital.Size = New System.Drawing.Size(582, 348)
        Me.gpnl_AuthorisedCapital.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.btn_Close)
        Me.GroupBox3.Controls.Add(Me.txt_ShareClosing)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.lst_SheareHistoryList)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(4, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(574, 228)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Authorised Capital"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(194, -1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 14)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Authorised Capital"
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Close.Location = New System.Drawing.Point(438, 196)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(128, 24)
        Me.btn_Close.TabIndex = 9
        Me.btn_Close.Text = "&Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'txt_ShareClosing
        '
        Me.txt_ShareClosing.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.WEBNUMBERFORMAT_NO
        Me.txt_ShareClosing.BackColor = System.Drawing.Color.LightGray
        Me.txt_ShareClosing.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_ShareClosing.ConnectToListView = False
        Me.txt_ShareClosing.CustomInputTypeString = Nothing
        Me.txt_ShareClosing.Enabled = False
        Me.txt_ShareClosing.EnterColor = System.Drawing.Color.White
        Me.txt_ShareClosing.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_ShareClosing.EnterForeColor = System.Drawing.Color.Black
        Me.txt_ShareClosing.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ShareClosing.ForeColor = System.Drawing.Color.Black
        Me.txt_ShareClosing.HelpString = ""
        Me.txt_ShareClosing.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.WEB_INPUT_NUMBER_ONLY
        Me.txt_ShareClosing.IsValidated = False
        Me.txt_ShareClosing.LeaveColor = System.Drawing.Color.White
        Me.txt_ShareClosing.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_ShareClosing.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_ShareClosing.ListView = Nothing
        Me.txt_ShareClosing.Location = New System.Drawing.Point(452, 19)
        Me.txt_ShareClosing.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_ShareClosing.MandatoryField = False
        Me.txt_ShareClosing.Max = "10000000000"
        Me.txt_ShareClosing.Min = "0"
        Me.txt_ShareClosing.Name = "txt_ShareClosing"
        Me.txt_ShareClosing.OnEnterBackMoveFocus = False
        Me.txt_ShareClosing.OnLeftRightMoveFocus = False
        Me.txt_ShareClosing.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.WEBNUMBERFORMAT_NFORMAT
        Me.txt_ShareClosing.ReadOnly = False
        Me.txt_ShareClosing.RegularExpression = Nothing
        Me.txt_ShareClosing.RegularExpressionErrorMessage = Nothing
        Me.txt_ShareClosing.SearchColumnIndex = 0
        Me.txt_ShareClosing.ShowHelp = False
        Me.txt_ShareClosing.ShowMessage = False
        Me.txt_ShareClosing.Size = New System.Drawing.Size(113, 21)
        Me.txt_ShareClosing.TabIndex = 7
        Me.txt_ShareClosing.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(564, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 14)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = ""
        '
        'lst_SheareHistoryList
        '
        Me.lst_SheareHistoryList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lst_SheareHistoryList.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lst_SheareHistoryList.FullRowSelect = True
        Me.lst_SheareHistoryList.HideSelection = False
        Me.lst_SheareHistoryList.HoverSelection = True
        Me.lst_SheareHistoryList.Location = New System.Drawing.Point(5, 45)
        Me.lst_SheareHistoryList.Name = "lst_SheareHistoryList"
        Me.lst_SheareHistoryList.Size = New System.Drawing.Size(560, 147)
        Me.lst_SheareHistoryList.TabIndex = 8
        Me.lst_SheareHistoryList.UseCompatibleStateImageBehavior = False
        Me.lst_SheareHistoryList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Last Update Date"
        Me.ColumnHeader1.Width = 119
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Description"
        Me.ColumnHeader2.Width = 230
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Type"
        Me.ColumnHeader4.Width = 117
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Amt of Share"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 87
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_ShareOpening)
        Me.GroupBox1.Controls.Add(Me.txt_MeetingDateOpening)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txt_CatOfShare)
        Me.GroupBox1.Controls.Add(Me.txt_TypeOfShare)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(4, 234)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(574, 63)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Share at Opening (Date : 01/07/2006)"
        '
        'txt_ShareOpening
        '
        Me.txt_ShareOpening.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.WEBNUMBERFORMAT_NO
        Me.txt_ShareOpening.BackColor = System.Drawing.Color.LightGray
        Me.txt_ShareOpening.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_ShareOpening.ConnectToListView = False
        Me.txt_ShareOpening.CustomInputTypeString = Nothing
        Me.txt_ShareOpening.Enabled = False
        Me.txt_ShareOpening.EnterColor = System.Drawing.Color.White
        Me.txt_ShareOpening.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_ShareOpening.EnterForeColor = System.Drawing.Color.Black
        Me.txt_ShareOpening.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ShareOpening.ForeColor = System.Drawing.Color.Black
        Me.txt_ShareOpening.HelpString = ""
        Me.txt_ShareOpening.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.WEB_INPUT_NUMBER_ONLY
        Me.txt_ShareOpening.IsValidated = False
        Me.txt_ShareOpening.LeaveColor = System.Drawing.Color.White
        Me.txt_ShareOpening.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_ShareOpening.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_ShareOpening.ListView = Nothing
        Me.txt_ShareOpening.Location = New System.Drawing.Point(452, 19)
        Me.txt_ShareOpening.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_ShareOpening.MandatoryField = False
        Me.txt_ShareOpening.Max = "10000000000"
        Me.txt_ShareOpening.Min = "0"
        Me.txt_ShareOpening.Name = "txt_ShareOpening"
        Me.txt_ShareOpening.OnEnterBackMoveFocus = False
        Me.txt_ShareOpening.OnLeftRightMoveFocus = False
        Me.txt_ShareOpening.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.WEBNUMBERFORMAT_NFORMAT
        Me.txt_ShareOpening.ReadOnly = False
        Me.txt_ShareOpening.RegularExpression = Nothing
        Me.txt_ShareOpening.RegularExpressionErrorMessage = Nothing
        Me.txt_ShareOpening.SearchColumnIndex = 0
        Me.txt_ShareOpening.ShowHelp = False
        Me.txt_ShareOpening.ShowMessage = False
        Me.txt_ShareOpening.Size = New System.Drawing.Size(113, 21)
        Me.txt_ShareOpening.TabIndex = 7
        Me.txt_ShareOpening.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_MeetingDateOpening
        '
        Me.txt_MeetingDateOpening.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.WEBNUMBERFORMAT_NO
        Me.txt_MeetingDateOpening.BackColor = System.Drawing.Color.LightGray
        Me.txt_MeetingDateOpening.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_MeetingDateOpening.ConnectToListView = False
        Me.txt_MeetingDateOpening.CustomInputTypeString = Nothing
        Me.txt_MeetingDateOpening.Enabled = False
        Me.txt_MeetingDateOpening.EnterColor = System.Drawing.Color.White
        Me.txt_MeetingDateOpening.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_MeetingDateOpening.EnterForeColor = System.Drawing.Color.Black
        Me.txt_MeetingDateOpening.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_MeetingDateOpening.ForeColor = System.Drawing.Color.Black
        Me.txt_MeetingDateOpening.HelpString = ""
        Me.txt_MeetingDateOpening.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.WEB_INPUT_NUMBER_ONLY
        Me.txt_MeetingDateOpening.IsValidated = False
        Me.txt_MeetingDateOpening.LeaveColor = System.Drawing.Color.White
        Me.txt_MeetingDateOpening.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_MeetingDateOpening.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_MeetingDateOpening.ListView = Nothing
        Me.txt_MeetingDateOpening.Location = New System.Drawing.Point(355, 19)
        Me.txt_MeetingDateOpening.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_MeetingDateOpening.MandatoryField = False
        Me.txt_MeetingDateOpening.Max = "10000000000"
        Me.txt_MeetingDateOpening.Min = "0"
        Me.txt_MeetingDateOpening.Name = "txt_MeetingDateOpening"
        Me.txt_MeetingDateOpening.OnEnterBackMoveFocus = False
        Me.txt_MeetingDateOpening.OnLeftRightMoveFocus = False
        Me.txt_MeetingDateOpening.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.WEBNUMBERFORMAT_NFORMAT
        Me.txt_MeetingDateOpening.ReadOnly = False
        Me.txt_MeetingDateOpening.RegularExpression = Nothing
        Me.txt_MeetingDateOpening.RegularExpressionErrorMessage = Nothing
        Me.txt_MeetingDateOpening.SearchColumnIndex = 0
        Me.txt_MeetingDateOpening.ShowHelp = False
        Me.txt_MeetingDateOpening.ShowMessage = False
        Me.txt_MeetingDateOpening.Size = New System.Drawing.Size(91, 21)
        Me.txt_MeetingDateOpening.TabIndex = 6
        Me.txt_MeetingDateOpening.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 14)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Type"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(464, -1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 14)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Amt of Authrised"
        '
        'txt_CatOfShare
        '
        Me.txt_CatOfShare.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.WEBNUMBERFORMAT_NORMAL
        Me.txt_CatOfShare.BackColor = System.Drawing.Color.LightGray
        Me.txt_CatOfShare.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_CatOfShare.ConnectToListView = False
        Me.txt_CatOfShare.CustomInputTypeString = Nothing
        Me.txt_CatOfShare.Enabled = False
        Me.txt_CatOfShare.EnterColor = System.Drawing.Color.White
        Me.txt_CatOfShare.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_CatOfShare.EnterForeColor = System.Drawing.Color.Black
        Me.txt_CatOfShare.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_CatOfShare.ForeColor = System.Drawing.Color.Black
        Me.txt_CatOfShare.HelpString = ""
        Me.txt_CatOfShare.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.WEB_INPUT_ALL
        Me.txt_CatOfShare.IsValidated = False
        Me.txt_CatOfShare.LeaveColor = System.Drawing.Color.White
        Me.txt_CatOfShare.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_CatOfShare.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_CatOfShare.ListView = Nothing
        Me.txt_CatOfShare.Location = New System.Drawing.Point(89, 19)
        Me.txt_CatOfShare.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_CatOfShare.MandatoryField = False
        Me.txt_CatOfShare.Max = "10000000000"
        Me.txt_CatOfShare.Min = "0"
        Me.txt_CatOfShare.Name = "txt_CatOfShare"
        Me.txt_CatOfShare.OnEnterBackMoveFocus = False
        Me.txt_CatOfShare.OnLeftRightMoveFocus = False
        Me.txt_CatOfShare.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.WEBNUMBERFORMAT_PNFORMAT
        Me.txt_CatOfShare.ReadOnly = False
        Me.txt_CatOfShare.RegularExpression = Nothing
        Me.txt_CatOfShare.RegularExpressionErrorMessage = Nothing
        Me.txt_CatOfShare.SearchColumnIndex = 0
        Me.txt_CatOfShare.ShowHelp = False
        Me.txt_CatOfShare.ShowMessage = False
        Me.txt_CatOfShare.Size = New System.Drawing.Size(151, 21)
        Me.txt_CatOfShare.TabIndex = 3
        Me.txt_CatOfShare.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txt_TypeOfShare
        '
        Me.txt_TypeOfShare.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.WEBNUMBERFORMAT_NO
        Me.txt_TypeOfShare.BackColor = System.Drawing.Color.LightGray
        Me.txt_TypeOfShare.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_TypeOfShare.ConnectToListView = False
        Me.txt_TypeOfShare.CustomInputTypeString = Nothing
        Me.txt_TypeOfShare.Enabled = False
        Me.txt_TypeOfShare.EnterColor = System.Drawing.Color.White
        Me.txt_TypeOfShare.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_TypeOfShare.EnterForeColor = System.Drawing.Color.Black
        Me.txt_TypeOfShare.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_TypeOfShare.ForeColor = System.Drawing.Color.Black
        Me.txt_TypeOfShare.HelpString = ""
        Me.txt_TypeOfShare.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.WEB_INPUT_NUMBER_ONLY
        Me.txt_TypeOfShare.IsValidated = False
        Me.txt_TypeOfShare.LeaveColor = System.Drawing.Color.White
        Me.txt_TypeOfShare.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_TypeOfShare.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_TypeOfShare.ListView = Nothing
        Me.txt_TypeOfShare.Location = New System.Drawing.Point(256, 19)
        Me.txt_TypeOfShare.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_TypeOfShare.MandatoryField = False
        Me.txt_TypeOfShare.Max = "10000000000"
        Me.txt_TypeOfShare.Min = "0"
        Me.txt_TypeOfShare.Name = "txt_TypeOfShare"
        Me.txt_TypeOfShare.OnEnterBackMoveFocus = False
        Me.txt_TypeOfShare.OnLeftRightMoveFocus = False
        Me.txt_TypeOfShare.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.WEBNUMBERFORMAT_NFORMAT
        Me.txt_TypeOfShare.ReadOnly = False
        Me.txt_TypeOfShare.RegularExpression = Nothing
        Me.txt_TypeOfShare.RegularExpressionErrorMessage = Nothing
        Me.txt_TypeOfShare.SearchColumnIndex = 0
        Me.txt_TypeOfShare.ShowHelp = False
        Me.txt_TypeOfShare.ShowMessage = False
        Me.txt_TypeOfShare.Size = New System.Drawing.Size(92, 21)
        Me.txt_TypeOfShare.TabIndex = 5
        Me.txt_TypeOfShare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(246, -1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 14)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "of share Authrised"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(115, -1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 14)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Type of share"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Green
        Me.Label5.Location = New System.Drawing.Point(5, 1)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(1, 12)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Authorised Capital"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContextMenuStrip
        '
        Me.ContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteRowToolStripMenuItem, Me.ViewChangeOfAuthriseToolStripMenuItem})
        Me.ContextMenuStrip.Name = "ContextMenuStrip"
        Me.ContextMenuStrip.Size = New System.Drawing.Size(181, 48)
        '
        'DeleteRowToolStripMenuItem
        '
        Me.DeleteRowToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.DeleteRowToolStripMenuItem.Name = "DeleteRowToolStripMenuItem"
        Me.DeleteRowToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.DeleteRowToolStripMenuItem.Text = "Delete Row"
        '
        'ViewChangeOfAuthriseToolStripMenuItem
        '
        Me.ViewChangeOfAuthriseToolStripMenuItem.Name = "ViewChangeOfAuthriseToolStripMenuItem"
        Me.ViewChangeOfAuthriseToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ViewChangeOfAuthriseToolStripMenuItem.Text = "Edit past change"
        '
        'frm_ChangeinAuthorisedCapital
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(582, 348)
        Me.Controls.Add(Me.gpnl_AuthorisedCapital)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_ChangeinAuthorisedCapital"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Authorised Capital"
        Me.gpnl_AuthorisedCapital.ResumeLayout(False)
        Me.gpnl_AuthorisedCapital.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gpnl_AuthorisedCapital As UIComponents.GradientPanel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents txt_ShareClosing As WebControl.WebTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lst_SheareHistoryList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_ShareOpening As WebControl.WebTextBox
    Friend WithEvents txt_MeetingDateOpening As WebControl.WebTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_CatOfShare As WebControl.WebTextBox
    Friend WithEvents txt_TypeOfShare As WebControl.WebTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewChangeOfAuthriseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
