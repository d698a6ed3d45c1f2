Imports UIComponents
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ShareIncreaseDecrease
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
        Dim CBalloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ShareIncreaseDecrease))
        Me.gpnl_AuthorisedCapital = New UIComponents.GradientPanel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txt_CatOfShare = New WebControl.WebTextBox()
        Me.txt_TypeOfShare = New WebControl.WebTextBox()
        Me.txt_IncreaseOrDecreaseVal = New WebControl.WebTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.dtp_MeetingDate = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmb_ShareValChangeType = New WebControl.WebCombo()
        Me.lbl_IncreaseOrDecreaseAmount = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gpnl_AuthorisedCapital.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'gpnl_AuthorisedCapital
        '
        Me.gpnl_AuthorisedCapital.BackColor = System.Drawing.Color.Transparent
        Me.gpnl_AuthorisedCapital.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.gpnl_AuthorisedCapital.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gpnl_AuthorisedCapital.Controls.Add(Me.GroupBox2)
        Me.gpnl_AuthorisedCapital.Controls.Add(Me.Label3)
        Me.gpnl_AuthorisedCapital.CornerType = UIComponents.CornerType.Rounded
        Me.gpnl_AuthorisedCapital.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gpnl_AuthorisedCapital.Gradient.End = System.Drawing.Color.White
        Me.gpnl_AuthorisedCapital.Gradient.Start = System.Drawing.Color.Silver
        Me.gpnl_AuthorisedCapital.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gpnl_AuthorisedCapital.Location = New System.Drawing.Point(0, 0)
        Me.gpnl_AuthorisedCapital.Name = "gpnl_AuthorisedCapital"
        Me.gpnl_AuthorisedCapital.Size = New System.Drawing.Size(744, 247)
        Me.gpnl_AuthorisedCapital.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txt_CatOfShare)
        Me.GroupBox2.Controls.Add(Me.txt_TypeOfShare)
        Me.GroupBox2.Controls.Add(Me.txt_IncreaseOrDecreaseVal)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.dtp_MeetingDate)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.btn_save)
        Me.GroupBox2.Controls.Add(Me.btn_Close)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.cmb_ShareValChangeType)
        Me.GroupBox2.Controls.Add(Me.lbl_IncreaseOrDecreaseAmount)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 43)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(714, 192)
        Me.GroupBox2.TabIndex = 205
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Share Increase Decrease"
        '
        'txt_CatOfShare
        '
        Me.txt_CatOfShare.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_CatOfShare.BackColor = System.Drawing.Color.White
        Me.txt_CatOfShare.Backcolor1 = System.Drawing.Color.White
        Me.txt_CatOfShare.ConnectToListView = False
        Me.txt_CatOfShare.CustomInputTypeString = Nothing
        Me.txt_CatOfShare.EnterColor = System.Drawing.Color.White
        Me.txt_CatOfShare.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_CatOfShare.EnterForeColor = System.Drawing.Color.Black
        Me.txt_CatOfShare.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_CatOfShare.ForeColor = System.Drawing.Color.Black
        Me.txt_CatOfShare.HelpString = ""
        Me.txt_CatOfShare.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Numeric
        Me.txt_CatOfShare.IsValidated = False
        Me.txt_CatOfShare.LeaveColor = System.Drawing.Color.White
        Me.txt_CatOfShare.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_CatOfShare.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_CatOfShare.ListView = Nothing
        Me.txt_CatOfShare.Location = New System.Drawing.Point(582, 61)
        Me.txt_CatOfShare.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_CatOfShare.MandatoryField = True
        Me.txt_CatOfShare.Max = System.Int64.MaxValue
        Me.txt_CatOfShare.Min = System.Int64.MinValue
        Me.txt_CatOfShare.Name = "txt_CatOfShare"
        Me.txt_CatOfShare.OnEnterBackMoveFocus = True
        Me.txt_CatOfShare.OnLeftRightMoveFocus = False
        Me.txt_CatOfShare.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_CatOfShare.RegularExpression = Nothing
        Me.txt_CatOfShare.RegularExpressionErrorMessage = Nothing
        Me.txt_CatOfShare.SearchColumnIndex = 0
        Me.txt_CatOfShare.ShowHelp = False
        Me.txt_CatOfShare.ShowMessage = False
        Me.txt_CatOfShare.Size = New System.Drawing.Size(110, 21)
        Me.txt_CatOfShare.TabIndex = 212
        Me.txt_CatOfShare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_TypeOfShare
        '
        Me.txt_TypeOfShare.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_TypeOfShare.BackColor = System.Drawing.Color.LightGray
        Me.txt_TypeOfShare.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_TypeOfShare.ConnectToListView = False
        Me.txt_TypeOfShare.CustomInputTypeString = Nothing
        Me.txt_TypeOfShare.Enabled = False
        Me.txt_TypeOfShare.EnterColor = System.Drawing.Color.White
        Me.txt_TypeOfShare.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_TypeOfShare.EnterForeColor = System.Drawing.Color.Black
        Me.txt_TypeOfShare.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_TypeOfShare.ForeColor = System.Drawing.Color.Black
        Me.txt_TypeOfShare.HelpString = ""
        Me.txt_TypeOfShare.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Numeric
        Me.txt_TypeOfShare.IsValidated = False
        Me.txt_TypeOfShare.LeaveColor = System.Drawing.Color.White
        Me.txt_TypeOfShare.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_TypeOfShare.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_TypeOfShare.ListView = Nothing
        Me.txt_TypeOfShare.Location = New System.Drawing.Point(582, 85)
        Me.txt_TypeOfShare.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_TypeOfShare.MandatoryField = True
        Me.txt_TypeOfShare.Max = System.Int64.MaxValue
        Me.txt_TypeOfShare.Min = System.Int64.MinValue
        Me.txt_TypeOfShare.Name = "txt_TypeOfShare"
        Me.txt_TypeOfShare.OnEnterBackMoveFocus = True
        Me.txt_TypeOfShare.OnLeftRightMoveFocus = False
        Me.txt_TypeOfShare.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_TypeOfShare.ReadOnly = True
        Me.txt_TypeOfShare.RegularExpression = Nothing
        Me.txt_TypeOfShare.RegularExpressionErrorMessage = Nothing
        Me.txt_TypeOfShare.SearchColumnIndex = 0
        Me.txt_TypeOfShare.ShowHelp = False
        Me.txt_TypeOfShare.ShowMessage = False
        Me.txt_TypeOfShare.Size = New System.Drawing.Size(110, 21)
        Me.txt_TypeOfShare.TabIndex = 213
        Me.txt_TypeOfShare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_IncreaseOrDecreaseVal
        '
        Me.txt_IncreaseOrDecreaseVal.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_IncreaseOrDecreaseVal.BackColor = System.Drawing.Color.White
        Me.txt_IncreaseOrDecreaseVal.Backcolor1 = System.Drawing.Color.White
        Me.txt_IncreaseOrDecreaseVal.ConnectToListView = False
        Me.txt_IncreaseOrDecreaseVal.CustomInputTypeString = Nothing
        Me.txt_IncreaseOrDecreaseVal.EnterColor = System.Drawing.Color.White
        Me.txt_IncreaseOrDecreaseVal.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_IncreaseOrDecreaseVal.EnterForeColor = System.Drawing.Color.Black
        Me.txt_IncreaseOrDecreaseVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_IncreaseOrDecreaseVal.ForeColor = System.Drawing.Color.Black
        Me.txt_IncreaseOrDecreaseVal.HelpString = ""
        Me.txt_IncreaseOrDecreaseVal.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Numeric
        Me.txt_IncreaseOrDecreaseVal.IsValidated = False
        Me.txt_IncreaseOrDecreaseVal.LeaveColor = System.Drawing.Color.White
        Me.txt_IncreaseOrDecreaseVal.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_IncreaseOrDecreaseVal.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_IncreaseOrDecreaseVal.ListView = Nothing
        Me.txt_IncreaseOrDecreaseVal.Location = New System.Drawing.Point(581, 137)
        Me.txt_IncreaseOrDecreaseVal.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_IncreaseOrDecreaseVal.MandatoryField = True
        Me.txt_IncreaseOrDecreaseVal.Max = System.Int64.MaxValue
        Me.txt_IncreaseOrDecreaseVal.Min = System.Int64.MinValue
        Me.txt_IncreaseOrDecreaseVal.Name = "txt_IncreaseOrDecreaseVal"
        Me.txt_IncreaseOrDecreaseVal.OnEnterBackMoveFocus = True
        Me.txt_IncreaseOrDecreaseVal.OnLeftRightMoveFocus = False
        Me.txt_IncreaseOrDecreaseVal.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_IncreaseOrDecreaseVal.RegularExpression = Nothing
        Me.txt_IncreaseOrDecreaseVal.RegularExpressionErrorMessage = Nothing
        Me.txt_IncreaseOrDecreaseVal.SearchColumnIndex = 0
        Me.txt_IncreaseOrDecreaseVal.ShowHelp = False
        Me.txt_IncreaseOrDecreaseVal.ShowMessage = False
        Me.txt_IncreaseOrDecreaseVal.Size = New System.Drawing.Size(110, 21)
        Me.txt_IncreaseOrDecreaseVal.TabIndex = 211
        Me.txt_IncreaseOrDecreaseVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(694, 63)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(10, 15)
        Me.Label13.TabIndex = 208
        Me.Label13.Tag = "225058"
        Me.Label13.Text = "*"
        Me.Label13.UseWaitCursor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(695, 88)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(10, 15)
        Me.Label12.TabIndex = 208
        Me.Label12.Tag = "225058"
        Me.Label12.Text = "*"
        Me.Label12.UseWaitCursor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(695, 140)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(10, 15)
        Me.Label15.TabIndex = 208
        Me.Label15.Tag = "225058"
        Me.Label15.Text = "*"
        Me.Label15.UseWaitCursor = True
        '
        'dtp_MeetingDate
        '
        Me.dtp_MeetingDate.Checked = False
        Me.dtp_MeetingDate.CustomFormat = "dd-MMM-yy"
        Me.dtp_MeetingDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_MeetingDate.Location = New System.Drawing.Point(582, 34)
        Me.dtp_MeetingDate.Name = "dtp_MeetingDate"
        Me.dtp_MeetingDate.ShowCheckBox = True
        Me.dtp_MeetingDate.Size = New System.Drawing.Size(110, 20)
        Me.dtp_MeetingDate.TabIndex = 204
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(434, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 15)
        Me.Label9.TabIndex = 203
        Me.Label9.Tag = ""
        Me.Label9.Text = "Meeting Date"
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(547, 162)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(68, 24)
        Me.btn_save.TabIndex = 201
        Me.btn_save.Text = "&Save"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(619, 162)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(72, 24)
        Me.btn_Close.TabIndex = 202
        Me.btn_Close.Text = "&Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(442, 117)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(127, 15)
        Me.Label7.TabIndex = 207
        Me.Label7.Tag = "216066"
        Me.Label7.Text = "Increase/Decrease Val"
        '
        'cmb_ShareValChangeType
        '
        Me.cmb_ShareValChangeType.BackColor = System.Drawing.Color.White
        CBalloonToolTip2.BackColor = CType(15263976, Long)
        CBalloonToolTip2.Centered = False
        CBalloonToolTip2.DelayTime = 0
        CBalloonToolTip2.ForeColor = CType(0, Long)
        CBalloonToolTip2.Icon = WebControl.CBalloonToolTip.ttIconType.TTIconNone
        CBalloonToolTip2.PopupOnDemand = False
        CBalloonToolTip2.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttFancy
        CBalloonToolTip2.TipFont = Nothing
        CBalloonToolTip2.TipText = Nothing
        CBalloonToolTip2.Title = Nothing
        CBalloonToolTip2.VisibleTime = 3000
        Me.cmb_ShareValChangeType.BaloonToolTip = CBalloonToolTip2
        Me.cmb_ShareValChangeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_ShareValChangeType.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_ShareValChangeType.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_ShareValChangeType.ForeColor = System.Drawing.Color.Black
        Me.cmb_ShareValChangeType.FormattingEnabled = True
        Me.cmb_ShareValChangeType.LeaveColor = System.Drawing.Color.White
        Me.cmb_ShareValChangeType.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_ShareValChangeType.Location = New System.Drawing.Point(581, 113)
        Me.cmb_ShareValChangeType.Name = "cmb_ShareValChangeType"
        Me.cmb_ShareValChangeType.Size = New System.Drawing.Size(110, 21)
        Me.cmb_ShareValChangeType.TabIndex = 210
        '
        'lbl_IncreaseOrDecreaseAmount
        '
        Me.lbl_IncreaseOrDecreaseAmount.AutoSize = True
        Me.lbl_IncreaseOrDecreaseAmount.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IncreaseOrDecreaseAmount.Location = New System.Drawing.Point(199, 37)
        Me.lbl_IncreaseOrDecreaseAmount.Name = "lbl_IncreaseOrDecreaseAmount"
        Me.lbl_IncreaseOrDecreaseAmount.Size = New System.Drawing.Size(144, 15)
        Me.lbl_IncreaseOrDecreaseAmount.TabIndex = 203
        Me.lbl_IncreaseOrDecreaseAmount.Tag = ""
        Me.lbl_IncreaseOrDecreaseAmount.Text = "Category Of Shares"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 117)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(205, 15)
        Me.Label1.TabIndex = 207
        Me.Label1.Text = "Share Val Change Type"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(196, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(122, 15)
        Me.Label4.TabIndex = 204
        Me.Label4.Tag = ""
        Me.Label4.Text = "Type Of Shares"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(12, 9)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 15)
        Me.Label3.TabIndex = 202
        Me.Label3.Text = "Paid Up Cap"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frm_ShareIncreaseDecrease
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(744, 247)
        Me.Controls.Add(Me.gpnl_AuthorisedCapital)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_ShareIncreaseDecrease"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paid Up Cap"
        Me.gpnl_AuthorisedCapital.ResumeLayout(False)
        Me.gpnl_AuthorisedCapital.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gpnl_AuthorisedCapital As GradientPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents dtp_MeetingDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmb_ShareValChangeType As WebControl.WebCombo
    Friend WithEvents lbl_IncreaseOrDecreaseAmount As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_CatOfShare As WebControl.WebTextBox
    Friend WithEvents txt_TypeOfShare As WebControl.WebTextBox
    Friend WithEvents txt_IncreaseOrDecreaseVal As WebControl.WebTextBox
End Class
