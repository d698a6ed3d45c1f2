<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class princhg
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Me.txt_ResoNo = New WebControl.WebTextBox
        Me.Txt_date = New System.Windows.Forms.DateTimePicker
        Me.lbl_Dated = New System.Windows.Forms.Label
        Me.lbl_NameOfDir = New System.Windows.Forms.Label
        Me.cmb_DigiSignBy = New WebControl.WebCombo
        Me.lbl_DigiSignBy = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btn_print = New System.Windows.Forms.Button
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.chk_sign = New System.Windows.Forms.CheckBox
        Me.rbn_PDF = New System.Windows.Forms.RadioButton
        Me.rbn_word = New System.Windows.Forms.RadioButton
        Me.dt_special = New System.Windows.Forms.DateTimePicker
        Me.lbl_special = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox20.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_ResoNo
        '
        Me.txt_ResoNo.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.WORD_CAPITAL
        Me.txt_ResoNo.BackColor = System.Drawing.Color.White
        Me.txt_ResoNo.Backcolor1 = System.Drawing.Color.White
        Me.txt_ResoNo.ConnectToListView = True
        Me.txt_ResoNo.CustomInputTypeString = Nothing
        Me.txt_ResoNo.EnterColor = System.Drawing.Color.White
        Me.txt_ResoNo.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_ResoNo.EnterForeColor = System.Drawing.Color.Black
        Me.txt_ResoNo.ForeColor = System.Drawing.Color.Black
        Me.txt_ResoNo.HelpString = ""
        Me.txt_ResoNo.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.All
        Me.txt_ResoNo.IsValidated = True
        Me.txt_ResoNo.LeaveColor = System.Drawing.Color.White
        Me.txt_ResoNo.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_ResoNo.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_ResoNo.ListView = Nothing
        Me.txt_ResoNo.Location = New System.Drawing.Point(239, 161)
        Me.txt_ResoNo.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_ResoNo.MandatoryField = False
        Me.txt_ResoNo.Max = CType(50, Long)
        Me.txt_ResoNo.Min = CType(3, Long)
        Me.txt_ResoNo.Name = "txt_ResoNo"
        Me.txt_ResoNo.OnEnterBackMoveFocus = True
        Me.txt_ResoNo.OnLeftRightMoveFocus = False
        Me.txt_ResoNo.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO_DECIMAL
        Me.txt_ResoNo.RegularExpression = Nothing
        Me.txt_ResoNo.RegularExpressionErrorMessage = Nothing
        Me.txt_ResoNo.SearchColumnIndex = 0
        Me.txt_ResoNo.ShowHelp = True
        Me.txt_ResoNo.ShowMessage = True
        Me.txt_ResoNo.Size = New System.Drawing.Size(219, 72)
        Me.txt_ResoNo.TabIndex = 0
        '
        'Txt_date
        '
        Me.Txt_date.Checked = False
        Me.Txt_date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Txt_date.Location = New System.Drawing.Point(239, 198)
        Me.Txt_date.Name = "Txt_date"
        Me.Txt_date.ShowCheckBox = True
        Me.Txt_date.Size = New System.Drawing.Size(110, 20)
        Me.Txt_date.TabIndex = 64
        '
        'lbl_Dated
        '
        Me.lbl_Dated.AutoSize = True
        Me.lbl_Dated.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Dated.Location = New System.Drawing.Point(152, 204)
        Me.lbl_Dated.Name = "lbl_Dated"
        Me.lbl_Dated.Size = New System.Drawing.Size(33, 13)
        Me.lbl_Dated.TabIndex = 65
        Me.lbl_Dated.Tag = "optmise_L_20"
        Me.lbl_Dated.Text = "Dated"
        '
        'lbl_NameOfDir
        '
        Me.lbl_NameOfDir.AutoSize = True
        Me.lbl_NameOfDir.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NameOfDir.Location = New System.Drawing.Point(17, 243)
        Me.lbl_NameOfDir.Name = "lbl_NameOfDir"
        Me.lbl_NameOfDir.Size = New System.Drawing.Size(143, 13)
        Me.lbl_NameOfDir.TabIndex = 66
        Me.lbl_NameOfDir.Tag = "lbl_Resobyname"
        Me.lbl_NameOfDir.Text = "Name of the Director"
        '
        'cmb_DigiSignBy
        '
        Me.cmb_DigiSignBy.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = CType(-2147483629, Long)
        CBalloonToolTip1.Centered = True
        CBalloonToolTip1.DelayTime = 1000
        CBalloonToolTip1.ForeColor = CType(-2147483630, Long)
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.Information
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.BalloonStyle
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 3000
        Me.cmb_DigiSignBy.BaloonToolTip = CBalloonToolTip1
        Me.cmb_DigiSignBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_DigiSignBy.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_DigiSignBy.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_DigiSignBy.ForeColor = System.Drawing.Color.Black
        Me.cmb_DigiSignBy.FormattingEnabled = True
        Me.cmb_DigiSignBy.LeaveColor = System.Drawing.Color.White
        Me.cmb_DigiSignBy.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_DigiSignBy.Location = New System.Drawing.Point(239, 238)
        Me.cmb_DigiSignBy.Name = "cmb_DigiSignBy"
        Me.cmb_DigiSignBy.Size = New System.Drawing.Size(366, 70)
        Me.cmb_DigiSignBy.TabIndex = 67
        '
        'lbl_DigiSignBy
        '
        Me.lbl_DigiSignBy.AutoSize = True
        Me.lbl_DigiSignBy.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DigiSignBy.Location = New System.Drawing.Point(18, 166)
        Me.lbl_DigiSignBy.Name = "lbl_DigiSignBy"
        Me.lbl_DigiSignBy.Size = New System.Drawing.Size(142, 13)
        Me.lbl_DigiSignBy.TabIndex = 68
        Me.lbl_DigiSignBy.Tag = "lbl_DigiSignBy"
        Me.lbl_DigiSignBy.Text = "Digitally Signed document by"
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(8, 50)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(74, 26)
        Me.btnClose.TabIndex = 69
        Me.btnClose.Text = "CLOSE"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btn_print
        '
        Me.btn_print.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_print.Location = New System.Drawing.Point(8, 15)
        Me.btn_print.Name = "btn_print"
        Me.btn_print.Size = New System.Drawing.Size(70, 26)
        Me.btn_print.TabIndex = 70
        Me.btn_print.Text = "Print"
        Me.btn_print.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.chk_sign)
        Me.GroupBox20.Controls.Add(Me.btnClose)
        Me.GroupBox20.Controls.Add(Me.rbn_PDF)
        Me.GroupBox20.Controls.Add(Me.btn_print)
        Me.GroupBox20.Controls.Add(Me.rbn_word)
        Me.GroupBox20.Location = New System.Drawing.Point(15, 343)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(380, 86)
        Me.GroupBox20.TabIndex = 71
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Select Format"
        '
        'chk_sign
        '
        Me.chk_sign.AutoSize = True
        Me.chk_sign.Enabled = False
        Me.chk_sign.Location = New System.Drawing.Point(86, 45)
        Me.chk_sign.Name = "chk_sign"
        Me.chk_sign.Size = New System.Drawing.Size(222, 17)
        Me.chk_sign.TabIndex = 87
        Me.chk_sign.Text = "Do you wish to Digitally Sign the document"
        Me.chk_sign.UseVisualStyleBackColor = True
        '
        'rbn_PDF
        '
        Me.rbn_PDF.AutoSize = True
        Me.rbn_PDF.Location = New System.Drawing.Point(189, 21)
        Me.rbn_PDF.Name = "rbn_PDF"
        Me.rbn_PDF.Size = New System.Drawing.Size(48, 17)
        Me.rbn_PDF.TabIndex = 1
        Me.rbn_PDF.Text = "PDF"
        Me.rbn_PDF.UseVisualStyleBackColor = True
        '
        'rbn_word
        '
        Me.rbn_word.AutoSize = True
        Me.rbn_word.Checked = True
        Me.rbn_word.Location = New System.Drawing.Point(86, 21)
        Me.rbn_word.Name = "rbn_word"
        Me.rbn_word.Size = New System.Drawing.Size(85, 17)
        Me.rbn_word.TabIndex = 0
        Me.rbn_word.TabStop = True
        Me.rbn_word.Text = "MS Office"
        Me.rbn_word.UseVisualStyleBackColor = True
        '
        'dt_special
        '
        Me.dt_special.Checked = False
        Me.dt_special.Enabled = False
        Me.dt_special.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_special.Location = New System.Drawing.Point(239, 312)
        Me.dt_special.Name = "dt_special"
        Me.dt_special.ShowCheckBox = True
        Me.dt_special.Size = New System.Drawing.Size(110, 20)
        Me.dt_special.TabIndex = 72
        '
        'lbl_special
        '
        Me.lbl_special.AutoSize = True
        Me.lbl_special.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_special.Location = New System.Drawing.Point(99, 318)
        Me.lbl_special.Name = "lbl_special"
        Me.lbl_special.Size = New System.Drawing.Size(86, 13)
        Me.lbl_special.TabIndex = 73
        Me.lbl_special.Tag = "optmise_L_20"
        Me.lbl_special.Text = "Special Resolution"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Red
        Me.Label21.Location = New System.Drawing.Point(618, 170)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(12, 13)
        Me.Label21.TabIndex = 107
        Me.Label21.Text = "*"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(618, 242)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(12, 13)
        Me.Label1.TabIndex = 115
        Me.Label1.Text = "*"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(657, 170)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(12, 13)
        Me.Label2.TabIndex = 121
        Me.Label2.Text = "*"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(334, 204)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(12, 13)
        Me.Label3.TabIndex = 122
        Me.Label3.Text = "*"
        Me.Label3.Visible = False
        '
        'princhg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(690, 443)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.dt_special)
        Me.Controls.Add(Me.lbl_special)
        Me.Controls.Add(Me.GroupBox20)
        Me.Controls.Add(Me.cmb_DigiSignBy)
        Me.Controls.Add(Me.lbl_DigiSignBy)
        Me.Controls.Add(Me.txt_ResoNo)
        Me.Controls.Add(Me.Txt_date)
        Me.Controls.Add(Me.lbl_Dated)
        Me.Controls.Add(Me.lbl_NameOfDir)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "princhg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "princhg"
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.DTP2 = New System.Windows.Forms.DateTimePicker()
        Me.fileSign = New System.Windows.Forms.DialogResult()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_ResoNo As WebControl.WebTextBox
    Friend WithEvents Txt_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Dated As System.Windows.Forms.Label
    Friend WithEvents lbl_NameOfDir As System.Windows.Forms.Label
    Friend WithEvents cmb_DigiSignBy As WebControl.WebCombo
    Friend WithEvents lbl_DigiSignBy As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btn_print As System.Windows.Forms.Button
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_sign As System.Windows.Forms.CheckBox
    Friend WithEvents rbn_PDF As System.Windows.Forms.RadioButton
    Friend WithEvents rbn_word As System.Windows.Forms.RadioButton
    Friend WithEvents dt_special As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_special As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
