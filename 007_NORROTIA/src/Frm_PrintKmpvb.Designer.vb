<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_PrintKmpvb
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbl_NameOfDir As System.Windows.Forms.Label
    Friend WithEvents Txt_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Dated As System.Windows.Forms.Label
    Friend WithEvents txt_ResoNo As WebControl.WebTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_dirName As System.Windows.Forms.Label
    Friend WithEvents dt_meet As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_resion As WebControl.WebTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Txt_kmp As WebControl.WebTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_sign As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents rbn_PDF As System.Windows.Forms.RadioButton
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents rbn_word As System.Windows.Forms.RadioButton
    Friend WithEvents cmb_DigiSignBy As WebControl.WebCombo
    Friend WithEvents lbl_DigiSignBy As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim BaloonToolTip14 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Me.lbl_NameOfDir = New System.Windows.Forms.Label
        Me.Txt_date = New System.Windows.Forms.DateTimePicker
        Me.lbl_Dated = New System.Windows.Forms.Label
        Me.txt_ResoNo = New WebControl.WebTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbl_dirName = New System.Windows.Forms.Label
        Me.dt_meet = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Txt_resion = New WebControl.WebTextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Txt_kmp = New WebControl.WebTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.chk_sign = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.rbn_PDF = New System.Windows.Forms.RadioButton
        Me.Button2 = New System.Windows.Forms.Button
        Me.rbn_word = New System.Windows.Forms.RadioButton
        Me.cmb_DigiSignBy = New WebControl.WebCombo
        Me.lbl_DigiSignBy = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox20.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_NameOfDir
        '
        Me.lbl_NameOfDir.AutoSize = True
        Me.lbl_NameOfDir.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NameOfDir.Location = New System.Drawing.Point(12, 9)
        Me.lbl_NameOfDir.Name = "lbl_NameOfDir"
        Me.lbl_NameOfDir.Size = New System.Drawing.Size(296, 17)
        Me.lbl_NameOfDir.TabIndex = 36
        Me.lbl_NameOfDir.Tag = ""
        Me.lbl_NameOfDir.Text = "IN PREVIOUS Meeting held on DD/MM/YYYY"
        '
        'Txt_date
        '
        Me.Txt_date.Checked = False
        Me.Txt_date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Txt_date.Location = New System.Drawing.Point(91, 29)
        Me.Txt_date.Name = "Txt_date"
        Me.Txt_date.ShowCheckBox = True
        Me.Txt_date.Size = New System.Drawing.Size(151, 20)
        Me.Txt_date.TabIndex = 0
        '
        'lbl_Dated
        '
        Me.lbl_Dated.AutoSize = True
        Me.lbl_Dated.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Dated.Location = New System.Drawing.Point(29, 30)
        Me.lbl_Dated.Name = "lbl_Dated"
        Me.lbl_Dated.Size = New System.Drawing.Size(53, 17)
        Me.lbl_Dated.TabIndex = 37
        Me.lbl_Dated.Tag = ""
        Me.lbl_Dated.Text = "Dated "
        '
        'txt_ResoNo
        '
        Me.txt_ResoNo.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.MANUAL
        Me.txt_ResoNo.BackColor = System.Drawing.Color.White
        Me.txt_ResoNo.Backcolor1 = System.Drawing.Color.White
        Me.txt_ResoNo.ConnectToListView = False
        Me.txt_ResoNo.CustomInputTypeString = Nothing
        Me.txt_ResoNo.EnterColor = System.Drawing.Color.White
        Me.txt_ResoNo.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_ResoNo.EnterForeColor = System.Drawing.Color.Black
        Me.txt_ResoNo.ForeColor = System.Drawing.Color.Black
        Me.txt_ResoNo.HelpString = ""
        Me.txt_ResoNo.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.CUSTOM
        Me.txt_ResoNo.IsValidated = True
        Me.txt_ResoNo.LeaveColor = System.Drawing.Color.White
        Me.txt_ResoNo.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_ResoNo.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_ResoNo.ListView = Nothing
        Me.txt_ResoNo.Location = New System.Drawing.Point(91, 54)
        Me.txt_ResoNo.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_ResoNo.MandatoryField = False
        Me.txt_ResoNo.Max = CType(0, Long)
        Me.txt_ResoNo.Min = CType(0, Long)
        Me.txt_ResoNo.Name = "txt_ResoNo"
        Me.txt_ResoNo.OnEnterBackMoveFocus = False
        Me.txt_ResoNo.OnLeftRightMoveFocus = False
        Me.txt_ResoNo.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_ResoNo.RegularExpression = Nothing
        Me.txt_ResoNo.RegularExpressionErrorMessage = Nothing
        Me.txt_ResoNo.SearchColumnIndex = 0
        Me.txt_ResoNo.ShowHelp = False
        Me.txt_ResoNo.ShowMessage = False
        Me.txt_ResoNo.Size = New System.Drawing.Size(233, 20)
        Me.txt_ResoNo.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(12, 56)
        Me.Label2.Margin = New System.Windows.Forms.Padding(10, 1, 0, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 17)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Resso No"
        '
        'lbl_dirName
        '
        Me.lbl_dirName.AutoSize = True
        Me.lbl_dirName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_dirName.Location = New System.Drawing.Point(30, 80)
        Me.lbl_dirName.Name = "lbl_dirName"
        Me.lbl_dirName.Size = New System.Drawing.Size(57, 17)
        Me.lbl_dirName.TabIndex = 45
        Me.lbl_dirName.Tag = ""
        Me.lbl_dirName.Text = "Mr/Mrs "
        '
        'dt_meet
        '
        Me.dt_meet.Checked = False
        Me.dt_meet.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_meet.Location = New System.Drawing.Point(91, 104)
        Me.dt_meet.Name = "dt_meet"
        Me.dt_meet.ShowCheckBox = True
        Me.dt_meet.Size = New System.Drawing.Size(152, 20)
        Me.dt_meet.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(29, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 17)
        Me.Label1.TabIndex = 37
        Me.Label1.Tag = ""
        Me.Label1.Text = "Meeting"
        '
        'Txt_resion
        '
        Me.Txt_resion.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.MANUAL
        Me.Txt_resion.BackColor = System.Drawing.Color.White
        Me.Txt_resion.Backcolor1 = System.Drawing.Color.White
        Me.Txt_resion.ConnectToListView = False
        Me.Txt_resion.CustomInputTypeString = Nothing
        Me.Txt_resion.EnterColor = System.Drawing.Color.White
        Me.Txt_resion.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_resion.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_resion.ForeColor = System.Drawing.Color.Black
        Me.Txt_resion.HelpString = ""
        Me.Txt_resion.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.CUSTOM
        Me.Txt_resion.IsValidated = True
        Me.Txt_resion.LeaveColor = System.Drawing.Color.White
        Me.Txt_resion.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_resion.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_resion.ListView = Nothing
        Me.Txt_resion.Location = New System.Drawing.Point(91, 205)
        Me.Txt_resion.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_resion.MandatoryField = False
        Me.Txt_resion.Max = CType(0, Long)
        Me.Txt_resion.Min = CType(0, Long)
        Me.Txt_resion.Name = "Txt_resion"
        Me.Txt_resion.OnEnterBackMoveFocus = False
        Me.Txt_resion.OnLeftRightMoveFocus = False
        Me.Txt_resion.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.Txt_resion.RegularExpression = Nothing
        Me.Txt_resion.RegularExpressionErrorMessage = Nothing
        Me.Txt_resion.SearchColumnIndex = 0
        Me.Txt_resion.ShowHelp = False
        Me.Txt_resion.ShowMessage = False
        Me.Txt_resion.Size = New System.Drawing.Size(233, 20)
        Me.Txt_resion.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(29, 206)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 17)
        Me.Label3.TabIndex = 45
        Me.Label3.Tag = ""
        Me.Label3.Text = "Reason"
        '
        'Txt_kmp
        '
        Me.Txt_kmp.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.MANUAL
        Me.Txt_kmp.BackColor = System.Drawing.Color.White
        Me.Txt_kmp.Backcolor1 = System.Drawing.Color.White
        Me.Txt_kmp.ConnectToListView = False
        Me.Txt_kmp.CustomInputTypeString = Nothing
        Me.Txt_kmp.EnterColor = System.Drawing.Color.White
        Me.Txt_kmp.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_kmp.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_kmp.ForeColor = System.Drawing.Color.Black
        Me.Txt_kmp.HelpString = ""
        Me.Txt_kmp.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.CUSTOM
        Me.Txt_kmp.IsValidated = True
        Me.Txt_kmp.LeaveColor = System.Drawing.Color.White
        Me.Txt_kmp.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_kmp.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_kmp.ListView = Nothing
        Me.Txt_kmp.Location = New System.Drawing.Point(91, 153)
        Me.Txt_kmp.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_kmp.MandatoryField = False
        Me.Txt_kmp.Max = CType(0, Long)
        Me.Txt_kmp.Min = CType(0, Long)
        Me.Txt_kmp.Name = "Txt_kmp"
        Me.Txt_kmp.OnEnterBackMoveFocus = False
        Me.Txt_kmp.OnLeftRightMoveFocus = False
        Me.Txt_kmp.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.Txt_kmp.RegularExpression = Nothing
        Me.Txt_kmp.RegularExpressionErrorMessage = Nothing
        Me.Txt_kmp.SearchColumnIndex = 0
        Me.Txt_kmp.ShowHelp = False
        Me.Txt_kmp.ShowMessage = False
        Me.Txt_kmp.Size = New System.Drawing.Size(233, 20)
        Me.Txt_kmp.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(30, 155)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 17)
        Me.Label4.TabIndex = 45
        Me.Label4.Tag = ""
        Me.Label4.Text = "KMP"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.chk_sign)
        Me.GroupBox20.Controls.Add(Me.Button1)
        Me.GroupBox20.Controls.Add(Me.rbn_PDF)
        Me.GroupBox20.Controls.Add(Me.Button2)
        Me.GroupBox20.Controls.Add(Me.rbn_word)
        Me.GroupBox20.Location = New System.Drawing.Point(12, 251)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(208, 79)
        Me.GroupBox20.TabIndex = 7
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Document Type "
        '
        'chk_sign
        '
        Me.chk_sign.AutoSize = True
        Me.chk_sign.Enabled = False
        Me.chk_sign.Location = New System.Drawing.Point(25, 53)
        Me.chk_sign.Name = "chk_sign"
        Me.chk_sign.Size = New System.Drawing.Size(133, 17)
        Me.chk_sign.TabIndex = 7
        Me.chk_sign.Text = "Document to be Signed"
        Me.chk_sign.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(143, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(55, 32)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Cancel"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'rbn_PDF
        '
        Me.rbn_PDF.AutoSize = True
        Me.rbn_PDF.Location = New System.Drawing.Point(122, 16)
        Me.rbn_PDF.Name = "rbn_PDF"
        Me.rbn_PDF.Size = New System.Drawing.Size(14, 13)
        Me.rbn_PDF.TabIndex = 1
        Me.rbn_PDF.Text = " "
        Me.rbn_PDF.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(12, 10)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(105, 32)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Generate File"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'rbn_word
        '
        Me.rbn_word.AutoSize = True
        Me.rbn_word.Checked = True
        Me.rbn_word.Location = New System.Drawing.Point(122, 38)
        Me.rbn_word.Name = "rbn_word"
        Me.rbn_word.Size = New System.Drawing.Size(14, 13)
        Me.rbn_word.TabIndex = 0
        Me.rbn_word.TabStop = True
        Me.rbn_word.Text = " "
        Me.rbn_word.UseVisualStyleBackColor = True
        '
        'cmb_DigiSignBy
        '
        Me.cmb_DigiSignBy.BackColor = System.Drawing.Color.White
        BaloonToolTip14.BackColor = CType(0, Long)
        BaloonToolTip14.Centered = False
        BaloonToolTip14.DelayTime = 500
        BaloonToolTip14.ForeColor = CType(0, Long)
        BaloonToolTip14.Icon = WebControl.CBalloonToolTip.ttIconType.Info
        BaloonToolTip14.PopupOnDemand = False
        BaloonToolTip14.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        BaloonToolTip14.TipFont = Nothing
        BaloonToolTip14.TipText = Nothing
        BaloonToolTip14.Title = Nothing
        BaloonToolTip14.VisibleTime = 2000
        Me.cmb_DigiSignBy.BaloonToolTip = BaloonToolTip14
        Me.cmb_DigiSignBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_DigiSignBy.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_DigiSignBy.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_DigiSignBy.ForeColor = System.Drawing.Color.Black
        Me.cmb_DigiSignBy.FormattingEnabled = False
        Me.cmb_DigiSignBy.LeaveColor = System.Drawing.Color.White
        Me.cmb_DigiSignBy.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_DigiSignBy.Location = New System.Drawing.Point(91, 178)
        Me.cmb_DigiSignBy.Name = "cmb_DigiSignBy"
        Me.cmb_DigiSignBy.Size = New System.Drawing.Size(233, 21)
        Me.cmb_DigiSignBy.TabIndex = 8
        '
        'lbl_DigiSignBy
        '
        Me.lbl_DigiSignBy.AutoSize = True
        Me.lbl_DigiSignBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DigiSignBy.Location = New System.Drawing.Point(12, 180)
        Me.lbl_DigiSignBy.Name = "lbl_DigiSignBy"
        Me.lbl_DigiSignBy.Size = New System.Drawing.Size(74, 17)
        Me.lbl_DigiSignBy.TabIndex = 45
        Me.lbl_DigiSignBy.Tag = ""
        Me.lbl_DigiSignBy.Text = "Signed by"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkRed
        Me.Label5.Location = New System.Drawing.Point(273, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 17)
        Me.Label5.TabIndex = 66
        Me.Label5.Tag = ""
        Me.Label5.Text = "(DD/MM/YYYY)"
        '
        'Frm_PrintKmpvb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 334)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmb_DigiSignBy)
        Me.Controls.Add(Me.lbl_DigiSignBy)
        Me.Controls.Add(Me.GroupBox20)
        Me.Controls.Add(Me.Txt_kmp)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Txt_resion)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dt_meet)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_dirName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_ResoNo)
        Me.Controls.Add(Me.Txt_date)
        Me.Controls.Add(Me.lbl_Dated)
        Me.Controls.Add(Me.lbl_NameOfDir)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Frm_PrintKmpvb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_PrintKmpvb"
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
