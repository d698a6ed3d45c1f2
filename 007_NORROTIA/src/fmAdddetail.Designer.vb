<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmAdddetail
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
        Dim ToolTipData1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim ToolTipData2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Txt_Addow = New WebControl.WebTextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Txt_lock = New WebControl.WebTextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Txt_covb = New WebControl.WebTextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Txt_recod = New WebControl.WebTextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Txt_noshrrek = New WebControl.WebTextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Txt_Nameow = New WebControl.WebTextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.dt_section = New System.Windows.Forms.DateTimePicker
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.dt_becom = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.dt_cession = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.dtt_regiss = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Txt_consi = New WebControl.WebTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Cmb_CtNm = New WebControl.WebCombo
        Me.lbl_Namehol = New System.Windows.Forms.Label
        Me.lbl_CtShare = New System.Windows.Forms.Label
        Me.cmb_CategoryOfShare = New WebControl.WebCombo
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn_save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.bkw_loaddata = New System.ComponentModel.BackgroundWorker
        Me.btn_trans = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Txt_Addow)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Txt_lock)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Txt_covb)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Txt_recod)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Txt_noshrrek)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Txt_Nameow)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.dt_section)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.dt_becom)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.dt_cession)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.dtt_regiss)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Txt_consi)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Cmb_CtNm)
        Me.GroupBox1.Controls.Add(Me.lbl_Namehol)
        Me.GroupBox1.Controls.Add(Me.lbl_CtShare)
        Me.GroupBox1.Controls.Add(Me.cmb_CategoryOfShare)
        Me.GroupBox1.Location = New System.Drawing.Point(368, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(764, 629)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'Txt_Addow
        '
        Me.Txt_Addow.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.Txt_Addow.BackColor = System.Drawing.Color.White
        Me.Txt_Addow.Backcolor1 = System.Drawing.Color.White
        Me.Txt_Addow.ConnectToListView = False
        Me.Txt_Addow.CustomInputTypeString = Nothing
        Me.Txt_Addow.EnterColor = System.Drawing.Color.White
        Me.Txt_Addow.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_Addow.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_Addow.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Txt_Addow.ForeColor = System.Drawing.Color.Black
        Me.Txt_Addow.HelpString = ""
        Me.Txt_Addow.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.Txt_Addow.IsValidated = False
        Me.Txt_Addow.LeaveColor = System.Drawing.Color.White
        Me.Txt_Addow.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_Addow.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_Addow.ListView = Nothing
        Me.Txt_Addow.Location = New System.Drawing.Point(16, 474)
        Me.Txt_Addow.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_Addow.MandatoryField = False
        Me.Txt_Addow.Max = CType(0, Long)
        Me.Txt_Addow.Min = CType(0, Long)
        Me.Txt_Addow.Name = "Txt_consi"
        Me.Txt_Addow.OnEnterBackMoveFocus = False
        Me.Txt_Addow.OnLeftRightMoveFocus = False
        Me.Txt_Addow.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.Txt_Addow.RegularExpression = Nothing
        Me.Txt_Addow.RegularExpressionErrorMessage = Nothing
        Me.Txt_Addow.SearchColumnIndex = 0
        Me.Txt_Addow.ShowHelp = False
        Me.Txt_Addow.ShowMessage = False
        Me.Txt_Addow.Size = New System.Drawing.Size(731, 64)
        Me.Txt_Addow.TabIndex = 37
        '
        'Label18
        '
        Me.Label18.AutoSize = False
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label18.Location = New System.Drawing.Point(16, 457)
        Me.Label18.Name = "Label1"
        Me.Label18.Size = New System.Drawing.Size(368, 17)
        Me.Label18.TabIndex = 36
        Me.Label18.Tag = "Time"
        Me.Label18.Text = "ข้อมูลรายการซื้อขาย"
        '
        'Txt_lock
        '
        Me.Txt_lock.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.Txt_lock.BackColor = System.Drawing.Color.White
        Me.Txt_lock.Backcolor1 = System.Drawing.Color.White
        Me.Txt_lock.ConnectToListView = False
        Me.Txt_lock.CustomInputTypeString = Nothing
        Me.Txt_lock.EnterColor = System.Drawing.Color.White
        Me.Txt_lock.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_lock.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_lock.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Txt_lock.ForeColor = System.Drawing.Color.Black
        Me.Txt_lock.HelpString = ""
        Me.Txt_lock.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.Txt_lock.IsValidated = False
        Me.Txt_lock.LeaveColor = System.Drawing.Color.White
        Me.Txt_lock.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_lock.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_lock.ListView = Nothing
        Me.Txt_lock.Location = New System.Drawing.Point(456, 582)
        Me.Txt_lock.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_lock.MandatoryField = False
        Me.Txt_lock.Max = CType(0, Long)
        Me.Txt_lock.Min = CType(0, Long)
        Me.Txt_lock.Name = "Txt_lock"
        Me.Txt_lock.OnEnterBackMoveFocus = False
        Me.Txt_lock.OnLeftRightMoveFocus = False
        Me.Txt_lock.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.Txt_lock.RegularExpression = Nothing
        Me.Txt_lock.RegularExpressionErrorMessage = Nothing
        Me.Txt_lock.SearchColumnIndex = 0
        Me.Txt_lock.ShowHelp = False
        Me.Txt_lock.ShowMessage = False
        Me.Txt_lock.Size = New System.Drawing.Size(292, 19)
        Me.Txt_lock.TabIndex = 27
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label16.Location = New System.Drawing.Point(456, 567)
        Me.Label16.Name = "Label10"
        Me.Label16.Size = New System.Drawing.Size(87, 17)
        Me.Label16.TabIndex = 26
        Me.Label16.Tag = "Time"
        Me.Label16.Text = "สถานะหุ้น"
        '
        'Txt_covb
        '
        Me.Txt_covb.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.Txt_covb.BackColor = System.Drawing.Color.White
        Me.Txt_covb.Backcolor1 = System.Drawing.Color.White
        Me.Txt_covb.ConnectToListView = False
        Me.Txt_covb.CustomInputTypeString = Nothing
        Me.Txt_covb.EnterColor = System.Drawing.Color.White
        Me.Txt_covb.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_covb.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_covb.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Txt_covb.ForeColor = System.Drawing.Color.Black
        Me.Txt_covb.HelpString = ""
        Me.Txt_covb.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.Txt_covb.IsValidated = False
        Me.Txt_covb.LeaveColor = System.Drawing.Color.White
        Me.Txt_covb.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_covb.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_covb.ListView = Nothing
        Me.Txt_covb.Location = New System.Drawing.Point(16, 582)
        Me.Txt_covb.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_covb.MandatoryField = False
        Me.Txt_covb.Max = CType(0, Long)
        Me.Txt_covb.Min = CType(0, Long)
        Me.Txt_covb.Name = "Txt_covb"
        Me.Txt_covb.OnEnterBackMoveFocus = False
        Me.Txt_covb.OnLeftRightMoveFocus = False
        Me.Txt_covb.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.Txt_covb.RegularExpression = Nothing
        Me.Txt_covb.RegularExpressionErrorMessage = Nothing
        Me.Txt_covb.SearchColumnIndex = 0
        Me.Txt_covb.ShowHelp = False
        Me.Txt_covb.ShowMessage = False
        Me.Txt_covb.Size = New System.Drawing.Size(435, 19)
        Me.Txt_covb.TabIndex = 25
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label14.Location = New System.Drawing.Point(16, 567)
        Me.Label14.Name = "Label9"
        Me.Label14.Size = New System.Drawing.Size(103, 17)
        Me.Label14.TabIndex = 24
        Me.Label14.Tag = "Time"
        Me.Label14.Text = "สาระการให้"
        '
        'Txt_recod
        '
        Me.Txt_recod.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.Txt_recod.BackColor = System.Drawing.Color.White
        Me.Txt_recod.Backcolor1 = System.Drawing.Color.White
        Me.Txt_recod.ConnectToListView = False
        Me.Txt_recod.CustomInputTypeString = Nothing
        Me.Txt_recod.EnterColor = System.Drawing.Color.White
        Me.Txt_recod.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_recod.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_recod.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Txt_recod.ForeColor = System.Drawing.Color.Black
        Me.Txt_recod.HelpString = ""
        Me.Txt_recod.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.Txt_recod.IsValidated = False
        Me.Txt_recod.LeaveColor = System.Drawing.Color.White
        Me.Txt_recod.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_recod.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_recod.ListView = Nothing
        Me.Txt_recod.Location = New System.Drawing.Point(15, 544)
        Me.Txt_recod.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_recod.MandatoryField = False
        Me.Txt_recod.Max = CType(0, Long)
        Me.Txt_recod.Min = CType(0, Long)
        Me.Txt_recod.Name = "Txt_recod"
        Me.Txt_recod.OnEnterBackMoveFocus = False
        Me.Txt_recod.OnLeftRightMoveFocus = False
        Me.Txt_recod.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.Txt_recod.RegularExpression = Nothing
        Me.Txt_recod.RegularExpressionErrorMessage = Nothing
        Me.Txt_recod.SearchColumnIndex = 0
        Me.Txt_recod.ShowHelp = False
        Me.Txt_recod.ShowMessage = False
        Me.Txt_recod.Size = New System.Drawing.Size(729, 17)
        Me.Txt_recod.TabIndex = 19
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label13.Location = New System.Drawing.Point(16, 529)
        Me.Label13.Name = "Label7"
        Me.Label13.Size = New System.Drawing.Size(87, 17)
        Me.Label13.TabIndex = 18
        Me.Label13.Tag = "Time"
        Me.Label13.Text = "สาระสำคัญ"
        '
        'Txt_noshrrek
        '
        Me.Txt_noshrrek.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.Txt_noshrrek.BackColor = System.Drawing.Color.White
        Me.Txt_noshrrek.Backcolor1 = System.Drawing.Color.White
        Me.Txt_noshrrek.ConnectToListView = False
        Me.Txt_noshrrek.CustomInputTypeString = Nothing
        Me.Txt_noshrrek.EnterColor = System.Drawing.Color.White
        Me.Txt_noshrrek.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_noshrrek.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_noshrrek.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Txt_noshrrek.ForeColor = System.Drawing.Color.Black
        Me.Txt_noshrrek.HelpString = ""
        Me.Txt_noshrrek.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.Txt_noshrrek.IsValidated = False
        Me.Txt_noshrrek.LeaveColor = System.Drawing.Color.White
        Me.Txt_noshrrek.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_noshrrek.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_noshrrek.ListView = Nothing
        Me.Txt_noshrrek.Location = New System.Drawing.Point(96, 496)
        Me.Txt_noshrrek.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_noshrrek.MandatoryField = False
        Me.Txt_noshrrek.Max = CType(0, Long)
        Me.Txt_noshrrek.Min = CType(0, Long)
        Me.Txt_noshrrek.Name = "Txt_noshrrek"
        Me.Txt_noshrrek.OnEnterBackMoveFocus = False
        Me.Txt_noshrrek.OnLeftRightMoveFocus = False
        Me.Txt_noshrrek.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.Txt_noshrrek.RegularExpression = Nothing
        Me.Txt_noshrrek.RegularExpressionErrorMessage = Nothing
        Me.Txt_noshrrek.SearchColumnIndex = 0
        Me.Txt_noshrrek.ShowHelp = False
        Me.Txt_noshrrek.ShowMessage = False
        Me.Txt_noshrrek.Size = New System.Drawing.Size(154, 17)
        Me.Txt_noshrrek.TabIndex = 17
        Me.Txt_noshrrek.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_noshrrek.BringToFront()
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label12.Location = New System.Drawing.Point(16, 483)
        Me.Label12.Name = "Label6"
        Me.Label12.Size = New System.Drawing.Size(71, 17)
        Me.Label12.TabIndex = 16
        Me.Label12.Tag = "Time"
        Me.Label12.Text = "จำนวนหุ้น"
        Me.Label12.BringToFront()
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label11.Location = New System.Drawing.Point(16, 172)
        Me.Label11.Name = "Label8"
        Me.Label11.Size = New System.Drawing.Size(125, 17)
        Me.Label11.TabIndex = 14
        Me.Label11.Tag = ""
        Me.Label11.Text = "ชื่อร้านให้เลขานุการ"
        '
        'Txt_Nameow
        '
        Me.Txt_Nameow.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.Txt_Nameow.BackColor = System.Drawing.Color.White
        Me.Txt_Nameow.Backcolor1 = System.Drawing.Color.White
        Me.Txt_Nameow.ConnectToListView = False
        Me.Txt_Nameow.CustomInputTypeString = Nothing
        Me.Txt_Nameow.EnterColor = System.Drawing.Color.White
        Me.Txt_Nameow.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_Nameow.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_Nameow.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Txt_Nameow.ForeColor = System.Drawing.Color.Black
        Me.Txt_Nameow.HelpString = ""
        Me.Txt_Nameow.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.Txt_Nameow.IsValidated = False
        Me.Txt_Nameow.LeaveColor = System.Drawing.Color.White
        Me.Txt_Nameow.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_Nameow.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_Nameow.ListView = Nothing
        Me.Txt_Nameow.Location = New System.Drawing.Point(13, 447)
        Me.Txt_Nameow.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_Nameow.MandatoryField = False
        Me.Txt_Nameow.Max = CType(0, Long)
        Me.Txt_Nameow.Min = CType(0, Long)
        Me.Txt_Nameow.Name = "Txt_Nameow"
        Me.Txt_Nameow.OnEnterBackMoveFocus = False
        Me.Txt_Nameow.OnLeftRightMoveFocus = False
        Me.Txt_Nameow.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.Txt_Nameow.RegularExpression = Nothing
        Me.Txt_Nameow.RegularExpressionErrorMessage = Nothing
        Me.Txt_Nameow.SearchColumnIndex = 0
        Me.Txt_Nameow.ShowHelp = False
        Me.Txt_Nameow.ShowMessage = False
        Me.Txt_Nameow.Size = New System.Drawing.Size(731, 16)
        Me.Txt_Nameow.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.Location = New System.Drawing.Point(13, 434)
        Me.Label10.Name = "Label18"
        Me.Label10.Size = New System.Drawing.Size(78, 17)
        Me.Label10.TabIndex = 12
        Me.Label10.Tag = "Time"
        Me.Label10.Text = "ชื่อบริษัท"
        '
        'dt_section
        '
        Me.dt_section.Checked = False
        Me.dt_section.CustomFormat = "yyyy/MM/dd"
        Me.dt_section.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt_section.Location = New System.Drawing.Point(366, 274)
        Me.dt_section.Name = "dt_section"
        Me.dt_section.ShowCheckBox = True
        Me.dt_section.Size = New System.Drawing.Size(96, 20)
        Me.dt_section.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label9.Location = New System.Drawing.Point(345, 274)
        Me.Label9.Name = "Label11"
        Me.Label9.Size = New System.Drawing.Size(15, 17)
        Me.Label9.TabIndex = 10
        Me.Label9.Tag = "Time"
        Me.Label9.Text = "ฯ"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 274)
        Me.Label8.Name = "Label3"
        Me.Label8.Size = New System.Drawing.Size(74, 17)
        Me.Label8.TabIndex = 8
        Me.Label8.Tag = ""
        Me.Label8.Text = "ผู้ถือหุ้น"
        '
        'dt_becom
        '
        Me.dt_becom.Checked = False
        Me.dt_becom.CustomFormat = "yyyy/MM/dd"
        Me.dt_becom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt_becom.Location = New System.Drawing.Point(366, 326)
        Me.dt_becom.Name = "dt_becom"
        Me.dt_becom.ShowCheckBox = True
        Me.dt_becom.Size = New System.Drawing.Size(96, 20)
        Me.dt_becom.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label7.Location = New System.Drawing.Point(345, 326)
        Me.Label7.Name = "Label5"
        Me.Label7.Size = New System.Drawing.Size(15, 17)
        Me.Label7.TabIndex = 6
        Me.Label7.Tag = "Time"
        Me.Label7.Text = "ฯ"
        '
        'dt_cession
        '
        Me.dt_cession.Checked = False
        Me.dt_cession.CustomFormat = "yyyy/MM/dd"
        Me.dt_cession.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt_cession.Location = New System.Drawing.Point(366, 300)
        Me.dt_cession.Name = "dt_cession"
        Me.dt_cession.ShowCheckBox = True
        Me.dt_cession.Size = New System.Drawing.Size(96, 20)
        Me.dt_cession.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label6.Location = New System.Drawing.Point(345, 300)
        Me.Label6.Name = "Label7"
        Me.Label6.Size = New System.Drawing.Size(15, 17)
        Me.Label6.TabIndex = 4
        Me.Label6.Tag = "Time"
        Me.Label6.Text = "ฯ"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 248)
        Me.Label5.Name = "Label4"
        Me.Label5.Size = New System.Drawing.Size(112, 17)
        Me.Label5.TabIndex = 2
        Me.Label5.Tag = ""
        Me.Label5.Text = "วันจดทะเบียน"
        '
        'dtt_regiss
        '
        Me.dtt_regiss.Checked = False
        Me.dtt_regiss.CustomFormat = "yyyy/MM/dd"
        Me.dtt_regiss.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtt_regiss.Location = New System.Drawing.Point(366, 247)
        Me.dtt_regiss.Name = "dtt_regiss"
        Me.dtt_regiss.ShowCheckBox = True
        Me.dtt_regiss.Size = New System.Drawing.Size(96, 20)
        Me.dtt_regiss.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.Location = New System.Drawing.Point(345, 248)
        Me.Label4.Name = "Label2"
        Me.Label4.Size = New System.Drawing.Size(15, 17)
        Me.Label4.TabIndex = 0
        Me.Label4.Tag = "Time"
        Me.Label4.Text = "ฯ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 197)
        Me.Label2.Name = "Label1"
        Me.Label2.Size = New System.Drawing.Size(90, 17)
        Me.Label2.TabIndex = 47
        Me.Label2.Tag = ""
        Me.Label2.Text = "คำนำหน้า"
        '
        'Txt_consi
        '
        Me.Txt_consi.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.Txt_consi.BackColor = System.Drawing.Color.White
        Me.Txt_consi.Backcolor1 = System.Drawing.Color.White
        Me.Txt_consi.ConnectToListView = False
        Me.Txt_consi.CustomInputTypeString = Nothing
        Me.Txt_consi.EnterColor = System.Drawing.Color.White
        Me.Txt_consi.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_consi.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_consi.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Txt_consi.ForeColor = System.Drawing.Color.Black
        Me.Txt_consi.HelpString = ""
        Me.Txt_consi.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.Txt_consi.IsValidated = False
        Me.Txt_consi.LeaveColor = System.Drawing.Color.White
        Me.Txt_consi.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_consi.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_consi.ListView = Nothing
        Me.Txt_consi.Location = New System.Drawing.Point(13, 224)
        Me.Txt_consi.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_consi.MandatoryField = False
        Me.Txt_consi.Max = CType(0, Long)
        Me.Txt_consi.Min = CType(0, Long)
        Me.Txt_consi.Name = "Txt_Addow"
        Me.Txt_consi.OnEnterBackMoveFocus = False
        Me.Txt_consi.OnLeftRightMoveFocus = False
        Me.Txt_consi.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.Txt_consi.RegularExpression = Nothing
        Me.Txt_consi.RegularExpressionErrorMessage = Nothing
        Me.Txt_consi.SearchColumnIndex = 0
        Me.Txt_consi.ShowHelp = False
        Me.Txt_consi.ShowMessage = False
        Me.Txt_consi.Size = New System.Drawing.Size(731, 16)
        Me.Txt_consi.TabIndex = 46
        Me.Txt_consi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 210)
        Me.Label1.Name = "Label12"
        Me.Label1.Size = New System.Drawing.Size(52, 17)
        Me.Label1.TabIndex = 45
        Me.Label1.Tag = "Time"
        Me.Label1.Text = "ชื่อ สกุล"
        '
        'Cmb_CtNm
        '
        Me.Cmb_CtNm.BackColor = System.Drawing.Color.White
        ToolTipData1.BackColor = CType(-2145124694, Long)
        ToolTipData1.Centered = False
        ToolTipData1.DelayTime = 3000
        ToolTipData1.ForeColor = CType(1929379840, Long)
        ToolTipData1.Icon = WebControl.CBalloonToolTip.ttIconType.none
        ToolTipData1.PopupOnDemand = False
        ToolTipData1.Style = WebControl.CBalloonToolTip.ttStyleEnum.Standard
        ToolTipData1.TipFont = Nothing
        ToolTipData1.TipText = Nothing
        ToolTipData1.Title = Nothing
        ToolTipData1.VisibleTime = 7500
        Me.Cmb_CtNm.BaloonToolTip = ToolTipData1
        Me.Cmb_CtNm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_CtNm.EnterColor = System.Drawing.Color.Lavender
        Me.Cmb_CtNm.EnterForeColor = System.Drawing.Color.Black
        Me.Cmb_CtNm.ForeColor = System.Drawing.Color.Black
        Me.Cmb_CtNm.FormattingEnabled = True
        Me.Cmb_CtNm.LeaveColor = System.Drawing.Color.White
        Me.Cmb_CtNm.LeaveForeColor = System.Drawing.Color.Black
        Me.Cmb_CtNm.Location = New System.Drawing.Point(62, 101)
        Me.Cmb_CtNm.Name = "cmb_CtNameholder"
        Me.Cmb_CtNm.Size = New System.Drawing.Size(680, 20)
        Me.Cmb_CtNm.TabIndex = 54
        '
        'lbl_Namehol
        '
        Me.lbl_Namehol.AutoSize = True
        Me.lbl_Namehol.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_Namehol.Location = New System.Drawing.Point(16, 102)
        Me.lbl_Namehol.Name = "lbl_Namehol"
        Me.lbl_Namehol.Size = New System.Drawing.Size(60, 17)
        Me.lbl_Namehol.TabIndex = 53
        Me.lbl_Namehol.Tag = "xChbxId;555;Sel_xChbxId;Dp_M05"
        Me.lbl_Namehol.Text = "ผู้ถือหุ้น"
        '
        'lbl_CtShare
        '
        Me.lbl_CtShare.AutoSize = True
        Me.lbl_CtShare.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_CtShare.Location = New System.Drawing.Point(13, 75)
        Me.lbl_CtShare.Name = "lbl_CtShare"
        Me.lbl_CtShare.Size = New System.Drawing.Size(86, 17)
        Me.lbl_CtShare.TabIndex = 56
        Me.lbl_CtShare.Text = "ประเภทหุ้น"
        '
        'cmb_CategoryOfShare
        '
        Me.cmb_CategoryOfShare.BackColor = System.Drawing.Color.White
        ToolTipData2.BackColor = CType(-2145124694, Long)
        ToolTipData2.Centered = False
        ToolTipData2.DelayTime = 3000
        ToolTipData2.ForeColor = CType(1929379840, Long)
        ToolTipData2.Icon = WebControl.CBalloonToolTip.ttIconType.none
        ToolTipData2.PopupOnDemand = False
        ToolTipData2.Style = WebControl.CBalloonToolTip.ttStyleEnum.Standard
        ToolTipData2.TipFont = Nothing
        ToolTipData2.TipText = Nothing
        ToolTipData2.Title = Nothing
        ToolTipData2.VisibleTime = 7500
        Me.cmb_CategoryOfShare.BaloonToolTip = ToolTipData2
        Me.cmb_CategoryOfShare.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_CategoryOfShare.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_CategoryOfShare.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_CategoryOfShare.ForeColor = System.Drawing.Color.Black
        Me.cmb_CategoryOfShare.FormattingEnabled = True
        Me.cmb_CategoryOfShare.LeaveColor = System.Drawing.Color.White
        Me.cmb_CategoryOfShare.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_CategoryOfShare.Location = New System.Drawing.Point(105, 74)
        Me.cmb_CategoryOfShare.Name = "cmb_CategoryOfShare"
        Me.cmb_CategoryOfShare.Size = New System.Drawing.Size(638, 20)
        Me.cmb_CategoryOfShare.TabIndex = 57
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Angsana New", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(9, 9)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "GroupMainScreen"
        Me.Label3.Size = New System.Drawing.Size(101, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "GroupBox1"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Angsana New", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_save.Image = My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_save.Location = New System.Drawing.Point(327, 645)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(90, 39)
        Me.btn_save.TabIndex = 29
        Me.btn_save.Text = "บันทึก"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Angsana New", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_Close.Image = My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_Close.Location = New System.Drawing.Point(427, 645)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(90, 39)
        Me.btn_Close.TabIndex = 30
        Me.btn_Close.Text = "ปิด"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'bkw_loaddata
        '
        Me.bkw_loaddata.WorkerSupportsCancellation = True
        '
        'btn_trans
        '
        Me.btn_trans.BackColor = System.Drawing.Color.Transparent
        Me.btn_trans.Font = New System.Drawing.Font("Angsana New", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_trans.Image = My.Resources.Resources.Report
        Me.btn_trans.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_trans.Location = New System.Drawing.Point(464, 32)
        Me.btn_trans.Name = "btn_trans"
        Me.btn_trans.Size = New System.Drawing.Size(298, 39)
        Me.btn_trans.TabIndex = 31
        Me.btn_trans.Text = "ตรวจสอบการเปลี่ยนแปลงข้อมูล"
        Me.btn_trans.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.Font = New System.Drawing.Font("Angsana New", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button1.Image = My.Resources.Resources.Report
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Button1.Location = New System.Drawing.Point(10, 645)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(176, 39)
        Me.Button1.TabIndex = 38
        Me.Button1.Text = "สรุปรายการทั้งหมด"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'fmAdddetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1142, 698)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btn_trans)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fmAdddetail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GroupBox1"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_consi As WebControl.WebTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Cmb_CtNm As WebControl.WebCombo
    Friend WithEvents lbl_Namehol As System.Windows.Forms.Label
    Friend WithEvents lbl_CtShare As System.Windows.Forms.Label
    Friend WithEvents cmb_CategoryOfShare As WebControl.WebCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtt_regiss As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dt_becom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dt_cession As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Txt_Nameow As WebControl.WebTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dt_section As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Txt_noshrrek As WebControl.WebTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Txt_recod As WebControl.WebTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Txt_covb As WebControl.WebTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Txt_lock As WebControl.WebTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    Friend WithEvents btn_trans As Button
    Friend WithEvents Txt_Addow As WebControl.WebTextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Button1 As Button
End Class
