<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Minutes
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
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.btn_Delete = New System.Windows.Forms.Button
        Me.btn_editRecord = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn_clear = New System.Windows.Forms.Button
        Me.lvw_templist = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_Name = New WebControl.WebTextBox
        Me.dtp_minutedate = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn_Save = New System.Windows.Forms.Button
        Me.txt_Description = New WebControl.WebTextBox
        Me.cmb_Temptype = New WebControl.WebCombo
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.btn_editdoc = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.btn_Close = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.GradientPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.Label6)
        Me.GradientPanel1.Controls.Add(Me.btn_Delete)
        Me.GradientPanel1.Controls.Add(Me.btn_editRecord)
        Me.GradientPanel1.Controls.Add(Me.GroupBox1)
        Me.GradientPanel1.Controls.Add(Me.btn_editdoc)
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.btn_Close)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Sharp
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(668, 392)
        Me.GradientPanel1.TabIndex = 47
        '
        'btn_Delete
        '
        Me.btn_Delete.BackColor = System.Drawing.Color.Transparent
        Me.btn_Delete.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.btn_Delete.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Delete.Location = New System.Drawing.Point(168, 5)
        Me.btn_Delete.Name = "btn_Delete"
        Me.btn_Delete.Size = New System.Drawing.Size(70, 30)
        Me.btn_Delete.TabIndex = 72
        Me.btn_Delete.Text = "Delete"
        Me.btn_Delete.UseVisualStyleBackColor = False
        '
        'btn_editRecord
        '
        Me.btn_editRecord.BackColor = System.Drawing.Color.Transparent
        Me.btn_editRecord.Image = Global.NORROTIA.My.Resources.Resources.EditDoc
        Me.btn_editRecord.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_editRecord.Location = New System.Drawing.Point(240, 5)
        Me.btn_editRecord.Name = "btn_editRecord"
        Me.btn_editRecord.Size = New System.Drawing.Size(120, 30)
        Me.btn_editRecord.TabIndex = 69
        Me.btn_editRecord.Text = "Edit Minute"
        Me.btn_editRecord.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_clear)
        Me.GroupBox1.Controls.Add(Me.lvw_templist)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txt_Name)
        Me.GroupBox1.Controls.Add(Me.dtp_minutedate)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.btn_Save)
        Me.GroupBox1.Controls.Add(Me.txt_Description)
        Me.GroupBox1.Controls.Add(Me.cmb_Temptype)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 38)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(646, 346)
        Me.GroupBox1.TabIndex = 68
        Me.GroupBox1.TabStop = False
        '
        'btn_clear
        '
        Me.btn_clear.BackColor = System.Drawing.Color.Transparent
        Me.btn_clear.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_clear.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.btn_clear.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_clear.Location = New System.Drawing.Point(6, 283)
        Me.btn_clear.Name = "btn_clear"
        Me.btn_clear.Size = New System.Drawing.Size(96, 38)
        Me.btn_clear.TabIndex = 70
        Me.btn_clear.Text = "Minute Wizard"
        Me.btn_clear.UseVisualStyleBackColor = False
        '
        'lvw_templist
        '
        Me.lvw_templist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.lvw_templist.FullRowSelect = True
        Me.lvw_templist.HideSelection = False
        Me.lvw_templist.Location = New System.Drawing.Point(4, 98)
        Me.lvw_templist.MultiSelect = False
        Me.lvw_templist.Name = "lvw_templist"
        Me.lvw_templist.Size = New System.Drawing.Size(295, 179)
        Me.lvw_templist.TabIndex = 67
        Me.lvw_templist.UseCompatibleStateImageBehavior = False
        Me.lvw_templist.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ID"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Corporation"
        Me.ColumnHeader2.Width = 60
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Date"
        Me.ColumnHeader3.Width = 28
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Name"
        Me.ColumnHeader4.Width = 120
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Description"
        Me.ColumnHeader5.Width = 0
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Type of Minute"
        Me.ColumnHeader6.Width = 86
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "Corporate:"
        '
        'txt_Name
        '
        Me.txt_Name.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_Name.BackColor = System.Drawing.Color.White
        Me.txt_Name.Backcolor1 = System.Drawing.Color.White
        Me.txt_Name.ConnectToListView = True
        Me.txt_Name.CustomInputTypeString = Nothing
        Me.txt_Name.EnterColor = System.Drawing.Color.White
        Me.txt_Name.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Name.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Name.ForeColor = System.Drawing.Color.Black
        Me.txt_Name.HelpString = ""
        Me.txt_Name.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TextBox
        Me.txt_Name.IsValidated = True
        Me.txt_Name.LeaveColor = System.Drawing.Color.White
        Me.txt_Name.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Name.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Name.ListView = Nothing
        Me.txt_Name.Location = New System.Drawing.Point(123, 13)
        Me.txt_Name.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Name.MandatoryField = False
        Me.txt_Name.Max = Nothing
        Me.txt_Name.Min = Nothing
        Me.txt_Name.Name = "txt_Name"
        Me.txt_Name.OnEnterBackMoveFocus = True
        Me.txt_Name.OnLeftRightMoveFocus = True
        Me.txt_Name.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PRECISION_AUTO
        Me.txt_Name.RegularExpression = Nothing
        Me.txt_Name.RegularExpressionErrorMessage = Nothing
        Me.txt_Name.SearchColumnIndex = 0
        Me.txt_Name.ShowHelp = True
        Me.txt_Name.ShowMessage = True
        Me.txt_Name.Size = New System.Drawing.Size(168, 21)
        Me.txt_Name.TabIndex = 1
        '
        'dtp_minutedate
        '
        Me.dtp_minutedate.Checked = False
        Me.dtp_minutedate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtp_minutedate.Location = New System.Drawing.Point(452, 41)
        Me.dtp_minutedate.Name = "dtp_minutedate"
        Me.dtp_minutedate.ShowCheckBox = True
        Me.dtp_minutedate.Size = New System.Drawing.Size(98, 20)
        Me.dtp_minutedate.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(301, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(111, 13)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Type Of Minute :"
        '
        'btn_Save
        '
        Me.btn_Save.BackColor = System.Drawing.Color.Transparent
        Me.btn_Save.Image = Global.NORROTIA.My.Resources.Resources.add_file
        Me.btn_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Save.Location = New System.Drawing.Point(564, 77)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(70, 30)
        Me.btn_Save.TabIndex = 58
        Me.btn_Save.Text = "Add"
        Me.btn_Save.UseVisualStyleBackColor = False
        '
        'txt_Description
        '
        Me.txt_Description.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_Description.BackColor = System.Drawing.Color.White
        Me.txt_Description.Backcolor1 = System.Drawing.Color.White
        Me.txt_Description.ConnectToListView = True
        Me.txt_Description.CustomInputTypeString = Nothing
        Me.txt_Description.EnterColor = System.Drawing.Color.White
        Me.txt_Description.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Description.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Description.ForeColor = System.Drawing.Color.Black
        Me.txt_Description.HelpString = ""
        Me.txt_Description.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TextBox
        Me.txt_Description.IsValidated = True
        Me.txt_Description.LeaveColor = System.Drawing.Color.White
        Me.txt_Description.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Description.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Description.ListView = Nothing
        Me.txt_Description.Location = New System.Drawing.Point(123, 41)
        Me.txt_Description.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Description.MandatoryField = False
        Me.txt_Description.Max = Nothing
        Me.txt_Description.Min = Nothing
        Me.txt_Description.Name = "txt_Description"
        Me.txt_Description.OnEnterBackMoveFocus = True
        Me.txt_Description.OnLeftRightMoveFocus = True
        Me.txt_Description.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PRECISION_AUTO
        Me.txt_Description.RegularExpression = Nothing
        Me.txt_Description.RegularExpressionErrorMessage = Nothing
        Me.txt_Description.SearchColumnIndex = 0
        Me.txt_Description.ShowHelp = True
        Me.txt_Description.ShowMessage = True
        Me.txt_Description.Size = New System.Drawing.Size(168, 21)
        Me.txt_Description.TabIndex = 7
        '
        'cmb_Temptype
        '
        Me.cmb_Temptype.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = 0
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 0
        CBalloonToolTip1.ForeColor = 0
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.NoIcon
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.Window
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = -1
        Me.cmb_Temptype.BaloonToolTip = CBalloonToolTip1
        Me.cmb_Temptype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Temptype.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_Temptype.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_Temptype.ForeColor = System.Drawing.Color.Black
        Me.cmb_Temptype.FormattingEnabled = True
        Me.cmb_Temptype.LeaveColor = System.Drawing.Color.White
        Me.cmb_Temptype.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_Temptype.Location = New System.Drawing.Point(414, 13)
        Me.cmb_Temptype.Name = "cmb_Temptype"
        Me.cmb_Temptype.Size = New System.Drawing.Size(196, 21)
        Me.cmb_Temptype.TabIndex = 22
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(300, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(149, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Minute Date (Optional) :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(2, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Minute Name :"
        '
        'btn_editdoc
        '
        Me.btn_editdoc.BackColor = System.Drawing.Color.Transparent
        Me.btn_editdoc.Image = Global.NORROTIA.My.Resources.Resources.EditDoc
        Me.btn_editdoc.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_editdoc.Location = New System.Drawing.Point(394, 5)
        Me.btn_editdoc.Name = "btn_editdoc"
        Me.btn_editdoc.Size = New System.Drawing.Size(129, 30)
        Me.btn_editdoc.TabIndex = 53
        Me.btn_editdoc.Text = "Edit Document"
        Me.btn_editdoc.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label2.Location = New System.Drawing.Point(13, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 18)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Minutes §"
        '
        'btn_Close
        '
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Close.Location = New System.Drawing.Point(503, 5)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(156, 30)
        Me.btn_Close.TabIndex = 10
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label6.Location = New System.Drawing.Point(112, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 18)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "1. List"
        '
        'frm_Minutes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(668, 392)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Minutes"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents txt_Name As WebControl.WebTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_Description As WebControl.WebTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmb_Temptype As WebControl.WebCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtp_minutedate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_editdoc As System.Windows.Forms.Button
    Friend WithEvents lvw_templist As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_clear As System.Windows.Forms.Button
    Friend WithEvents btn_editRecord As System.Windows.Forms.Button
    Friend WithEvents btn_Delete As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
