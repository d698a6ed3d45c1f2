<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmdtsdirector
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
        Dim CBalloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.lbl_Citegen = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.btn_FistsubN = New System.Windows.Forms.RadioButton
        Me.btn_FistsubY = New System.Windows.Forms.RadioButton
        Me.lbl_dirName = New System.Windows.Forms.Label
        Me.CmbdirName = New WebControl.WebCombo
        Me.Txt_Month = New WebControl.WebTextBox
        Me.Text_Years = New WebControl.WebTextBox
        Me.Txt_PrevAdd = New WebControl.WebTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbl_duration = New System.Windows.Forms.Label
        Me.Txt_preAmt = New WebControl.WebTextBox
        Me.Txt_Amtshare = New WebControl.WebTextBox
        Me.lbl_duYear = New System.Windows.Forms.Label
        Me.Txt_prenum = New WebControl.WebTextBox
        Me.Txt_Equnun = New WebControl.WebTextBox
        Me.lbl_dumonth = New System.Windows.Forms.Label
        Me.lbl_prrefance = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblEquity = New System.Windows.Forms.Label
        Me.lbl_Numshar = New System.Windows.Forms.Label
        Me.lbl_amtshare = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmb_category = New WebControl.WebCombo
        Me.lbl_Appontee = New System.Windows.Forms.Label
        Me.Txt_Appontee = New WebControl.WebTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.btn_save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(220, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = ""
        Me.Label1.Text = "Add the details of additions and/or discontinued during the year or since last bo" & _
            "rd meeting to which this return relates"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.btn_save)
        Me.GroupBox2.Controls.Add(Me.btn_Close)
        Me.GroupBox2.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1192, 405)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Txt_Appontee)
        Me.GroupBox1.Controls.Add(Me.lbl_Appontee)
        Me.GroupBox1.Controls.Add(Me.cmb_category)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label60)
        Me.GroupBox1.Controls.Add(Me.lbl_Citegen)
        Me.GroupBox1.Controls.Add(Me.GroupBox9)
        Me.GroupBox1.Controls.Add(Me.lbl_dirName)
        Me.GroupBox1.Controls.Add(Me.CmbdirName)
        Me.GroupBox1.Controls.Add(Me.Txt_Month)
        Me.GroupBox1.Controls.Add(Me.Text_Years)
        Me.GroupBox1.Controls.Add(Me.Txt_PrevAdd)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lbl_duration)
        Me.GroupBox1.Controls.Add(Me.Txt_preAmt)
        Me.GroupBox1.Controls.Add(Me.Txt_Amtshare)
        Me.GroupBox1.Controls.Add(Me.lbl_duYear)
        Me.GroupBox1.Controls.Add(Me.Txt_prenum)
        Me.GroupBox1.Controls.Add(Me.Txt_Equnun)
        Me.GroupBox1.Controls.Add(Me.lbl_dumonth)
        Me.GroupBox1.Controls.Add(Me.lbl_prrefance)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.lblEquity)
        Me.GroupBox1.Controls.Add(Me.lbl_Numshar)
        Me.GroupBox1.Controls.Add(Me.lbl_amtshare)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 42)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1190, 359)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Red
        Me.Label60.Location = New System.Drawing.Point(124, 290)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(13, 20)
        Me.Label60.TabIndex = 2
        Me.Label60.Text = "*"
        '
        'lbl_Citegen
        '
        Me.lbl_Citegen.AutoSize = True
        Me.lbl_Citegen.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Citegen.Location = New System.Drawing.Point(479, 36)
        Me.lbl_Citegen.Name = "lbl_Citegen"
        Me.lbl_Citegen.Size = New System.Drawing.Size(64, 20)
        Me.lbl_Citegen.TabIndex = 1
        Me.lbl_Citegen.Tag = "Category"
        Me.lbl_Citegen.Text = "Category :"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.btn_FistsubN)
        Me.GroupBox9.Controls.Add(Me.btn_FistsubY)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.Black
        Me.GroupBox9.Location = New System.Drawing.Point(941, 28)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(197, 28)
        Me.GroupBox9.TabIndex = 2
        Me.GroupBox9.TabStop = False
        '
        'btn_FistsubN
        '
        Me.btn_FistsubN.AutoSize = True
        Me.btn_FistsubN.Location = New System.Drawing.Point(80, 7)
        Me.btn_FistsubN.Name = "btn_FistsubN"
        Me.btn_FistsubN.Size = New System.Drawing.Size(41, 17)
        Me.btn_FistsubN.TabIndex = 1
        Me.btn_FistsubN.Text = "No"
        Me.btn_FistsubN.UseVisualStyleBackColor = True
        '
        'btn_FistsubY
        '
        Me.btn_FistsubY.AutoSize = True
        Me.btn_FistsubY.Location = New System.Drawing.Point(7, 7)
        Me.btn_FistsubY.Name = "btn_FistsubY"
        Me.btn_FistsubY.Size = New System.Drawing.Size(43, 17)
        Me.btn_FistsubY.TabIndex = 0
        Me.btn_FistsubY.Text = "Yes"
        Me.btn_FistsubY.UseVisualStyleBackColor = True
        '
        'lbl_dirName
        '
        Me.lbl_dirName.AutoSize = True
        Me.lbl_dirName.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_dirName.Location = New System.Drawing.Point(6, 292)
        Me.lbl_dirName.Name = "lbl_dirName"
        Me.lbl_dirName.Size = New System.Drawing.Size(118, 20)
        Me.lbl_dirName.TabIndex = 1
        Me.lbl_dirName.Tag = ""
        Me.lbl_dirName.Text = "Name of the Director :"
        '
        'CmbdirName
        '
        Me.CmbdirName.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = CType(15790320, Long)
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 500
        CBalloonToolTip1.ForeColor = CType(0, Long)
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 5000
        Me.CmbdirName.BaloonToolTip = CBalloonToolTip1
        Me.CmbdirName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbdirName.EnterColor = System.Drawing.Color.Lavender
        Me.CmbdirName.EnterForeColor = System.Drawing.Color.Black
        Me.CmbdirName.ForeColor = System.Drawing.Color.Black
        Me.CmbdirName.FormattingEnabled = True
        Me.CmbdirName.LeaveColor = System.Drawing.Color.White
        Me.CmbdirName.LeaveForeColor = System.Drawing.Color.Black
        Me.CmbdirName.Location = New System.Drawing.Point(140, 290)
        Me.CmbdirName.Name = "CmbdirName"
        Me.CmbdirName.Size = New System.Drawing.Size(330, 22)
        Me.CmbdirName.TabIndex = 1
        '
        'Txt_Month
        '
        Me.Txt_Month.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.PRICINGFORMAT
        Me.Txt_Month.BackColor = System.Drawing.Color.White
        Me.Txt_Month.Backcolor1 = System.Drawing.Color.White
        Me.Txt_Month.ConnectToListView = False
        Me.Txt_Month.CustomInputTypeString = Nothing
        Me.Txt_Month.EnterColor = System.Drawing.Color.White
        Me.Txt_Month.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_Month.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_Month.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Month.ForeColor = System.Drawing.Color.Black
        Me.Txt_Month.HelpString = ""
        Me.Txt_Month.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.GENERALINPUTTYPE
        Me.Txt_Month.IsValidated = False
        Me.Txt_Month.LeaveColor = System.Drawing.Color.White
        Me.Txt_Month.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_Month.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_Month.ListView = Nothing
        Me.Txt_Month.Location = New System.Drawing.Point(356, 132)
        Me.Txt_Month.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_Month.MandatoryField = False
        Me.Txt_Month.Max = CType(0, Long)
        Me.Txt_Month.MaxLength = 3
        Me.Txt_Month.Min = CType(0, Long)
        Me.Txt_Month.Name = "Txt_Month"
        Me.Txt_Month.OnEnterBackMoveFocus = True
        Me.Txt_Month.OnLeftRightMoveFocus = True
        Me.Txt_Month.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.DOUBLEPRECISION
        Me.Txt_Month.RegularExpression = Nothing
        Me.Txt_Month.RegularExpressionErrorMessage = Nothing
        Me.Txt_Month.SearchColumnIndex = 0
        Me.Txt_Month.ShowHelp = True
        Me.Txt_Month.ShowMessage = False
        Me.Txt_Month.Size = New System.Drawing.Size(48, 22)
        Me.Txt_Month.TabIndex = 5
        Me.Txt_Month.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Text_Years
        '
        Me.Text_Years.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.PRICINGFORMAT
        Me.Text_Years.BackColor = System.Drawing.Color.White
        Me.Text_Years.Backcolor1 = System.Drawing.Color.White
        Me.Text_Years.ConnectToListView = False
        Me.Text_Years.CustomInputTypeString = Nothing
        Me.Text_Years.EnterColor = System.Drawing.Color.White
        Me.Text_Years.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Text_Years.EnterForeColor = System.Drawing.Color.Black
        Me.Text_Years.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text_Years.ForeColor = System.Drawing.Color.Black
        Me.Text_Years.HelpString = ""
        Me.Text_Years.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.GENERALINPUTTYPE
        Me.Text_Years.IsValidated = False
        Me.Text_Years.LeaveColor = System.Drawing.Color.White
        Me.Text_Years.LeaveFocusColor = System.Drawing.Color.White
        Me.Text_Years.LeaveForeColor = System.Drawing.Color.Black
        Me.Text_Years.ListView = Nothing
        Me.Text_Years.Location = New System.Drawing.Point(356, 83)
        Me.Text_Years.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Text_Years.MandatoryField = False
        Me.Text_Years.Max = CType(0, Long)
        Me.Text_Years.MaxLength = 3
        Me.Text_Years.Min = CType(0, Long)
        Me.Text_Years.Name = "Text_Years"
        Me.Text_Years.OnEnterBackMoveFocus = True
        Me.Text_Years.OnLeftRightMoveFocus = True
        Me.Text_Years.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.DOUBLEPRECISION
        Me.Text_Years.RegularExpression = Nothing
        Me.Text_Years.RegularExpressionErrorMessage = Nothing
        Me.Text_Years.SearchColumnIndex = 0
        Me.Text_Years.ShowHelp = True
        Me.Text_Years.ShowMessage = False
        Me.Text_Years.Size = New System.Drawing.Size(48, 22)
        Me.Text_Years.TabIndex = 4
        Me.Text_Years.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_PrevAdd
        '
        Me.Txt_PrevAdd.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.PRICINGFORMAT
        Me.Txt_PrevAdd.BackColor = System.Drawing.Color.White
        Me.Txt_PrevAdd.Backcolor1 = System.Drawing.Color.White
        Me.Txt_PrevAdd.ConnectToListView = False
        Me.Txt_PrevAdd.CustomInputTypeString = Nothing
        Me.Txt_PrevAdd.EnterColor = System.Drawing.Color.White
        Me.Txt_PrevAdd.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_PrevAdd.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_PrevAdd.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PrevAdd.ForeColor = System.Drawing.Color.Black
        Me.Txt_PrevAdd.HelpString = ""
        Me.Txt_PrevAdd.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.MULTILINEINPUTTYPE
        Me.Txt_PrevAdd.IsValidated = False
        Me.Txt_PrevAdd.LeaveColor = System.Drawing.Color.White
        Me.Txt_PrevAdd.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_PrevAdd.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_PrevAdd.ListView = Nothing
        Me.Txt_PrevAdd.Location = New System.Drawing.Point(356, 15)
        Me.Txt_PrevAdd.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_PrevAdd.MandatoryField = False
        Me.Txt_PrevAdd.Max = CType(0, Long)
        Me.Txt_PrevAdd.MaxLength = 250
        Me.Txt_PrevAdd.Min = CType(0, Long)
        Me.Txt_PrevAdd.Multiline = True
        Me.Txt_PrevAdd.Name = "Txt_PrevAdd"
        Me.Txt_PrevAdd.OnEnterBackMoveFocus = True
        Me.Txt_PrevAdd.OnLeftRightMoveFocus = True
        Me.Txt_PrevAdd.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.DOUBLEPRECISION
        Me.Txt_PrevAdd.RegularExpression = Nothing
        Me.Txt_PrevAdd.RegularExpressionErrorMessage = Nothing
        Me.Txt_PrevAdd.SearchColumnIndex = 0
        Me.Txt_PrevAdd.ShowHelp = True
        Me.Txt_PrevAdd.ShowMessage = False
        Me.Txt_PrevAdd.Size = New System.Drawing.Size(118, 22)
        Me.Txt_PrevAdd.TabIndex = 0
        Me.Txt_PrevAdd.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(154, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = ""
        Me.Label2.Text = "Item Reference :"
        Me.Label2.Visible = False
        '
        'lbl_duration
        '
        Me.lbl_duration.AutoSize = True
        Me.lbl_duration.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_duration.Location = New System.Drawing.Point(154, 122)
        Me.lbl_duration.Name = "lbl_duration"
        Me.lbl_duration.Size = New System.Drawing.Size(81, 17)
        Me.lbl_duration.TabIndex = 1
        Me.lbl_duration.Tag = ""
        Me.lbl_duration.Text = "duration            : "
        '
        'Txt_preAmt
        '
        Me.Txt_preAmt.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.PRICINGFORMAT
        Me.Txt_preAmt.BackColor = System.Drawing.Color.White
        Me.Txt_preAmt.Backcolor1 = System.Drawing.Color.White
        Me.Txt_preAmt.ConnectToListView = False
        Me.Txt_preAmt.CustomInputTypeString = Nothing
        Me.Txt_preAmt.EnterColor = System.Drawing.Color.White
        Me.Txt_preAmt.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_preAmt.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_preAmt.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_preAmt.ForeColor = System.Drawing.Color.Black
        Me.Txt_preAmt.HelpString = ""
        Me.Txt_preAmt.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.GENERALINPUTTYPE
        Me.Txt_preAmt.IsValidated = False
        Me.Txt_preAmt.LeaveColor = System.Drawing.Color.White
        Me.Txt_preAmt.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_preAmt.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_preAmt.ListView = Nothing
        Me.Txt_preAmt.Location = New System.Drawing.Point(559, 206)
        Me.Txt_preAmt.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_preAmt.MandatoryField = False
        Me.Txt_preAmt.Max = CType(0, Long)
        Me.Txt_preAmt.Min = CType(0, Long)
        Me.Txt_preAmt.Name = "Txt_preAmt"
        Me.Txt_preAmt.OnEnterBackMoveFocus = True
        Me.Txt_preAmt.OnLeftRightMoveFocus = True
        Me.Txt_preAmt.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.DOUBLEPRECISION
        Me.Txt_preAmt.RegularExpression = Nothing
        Me.Txt_preAmt.RegularExpressionErrorMessage = Nothing
        Me.Txt_preAmt.SearchColumnIndex = 0
        Me.Txt_preAmt.ShowHelp = True
        Me.Txt_preAmt.ShowMessage = False
        Me.Txt_preAmt.Size = New System.Drawing.Size(132, 22)
        Me.Txt_preAmt.TabIndex = 12
        Me.Txt_preAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Amtshare
        '
        Me.Txt_Amtshare.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.PRICINGFORMAT
        Me.Txt_Amtshare.BackColor = System.Drawing.Color.White
        Me.Txt_Amtshare.Backcolor1 = System.Drawing.Color.White
        Me.Txt_Amtshare.ConnectToListView = False
        Me.Txt_Amtshare.CustomInputTypeString = Nothing
        Me.Txt_Amtshare.EnterColor = System.Drawing.Color.White
        Me.Txt_Amtshare.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_Amtshare.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_Amtshare.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Amtshare.ForeColor = System.Drawing.Color.Black
        Me.Txt_Amtshare.HelpString = ""
        Me.Txt_Amtshare.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.GENERALINPUTTYPE
        Me.Txt_Amtshare.IsValidated = False
        Me.Txt_Amtshare.LeaveColor = System.Drawing.Color.White
        Me.Txt_Amtshare.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_Amtshare.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_Amtshare.ListView = Nothing
        Me.Txt_Amtshare.Location = New System.Drawing.Point(664, 156)
        Me.Txt_Amtshare.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_Amtshare.MandatoryField = False
        Me.Txt_Amtshare.Max = CType(0, Long)
        Me.Txt_Amtshare.Min = CType(0, Long)
        Me.Txt_Amtshare.Name = "Txt_Amtshare"
        Me.Txt_Amtshare.OnEnterBackMoveFocus = True
        Me.Txt_Amtshare.OnLeftRightMoveFocus = True
        Me.Txt_Amtshare.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.DOUBLEPRECISION
        Me.Txt_Amtshare.RegularExpression = Nothing
        Me.Txt_Amtshare.RegularExpressionErrorMessage = Nothing
        Me.Txt_Amtshare.SearchColumnIndex = 0
        Me.Txt_Amtshare.ShowHelp = True
        Me.Txt_Amtshare.ShowMessage = False
        Me.Txt_Amtshare.Size = New System.Drawing.Size(101, 24)
        Me.Txt_Amtshare.TabIndex = 9
        Me.Txt_Amtshare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_duYear
        '
        Me.lbl_duYear.AutoSize = True
        Me.lbl_duYear.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_duYear.Location = New System.Drawing.Point(283, 85)
        Me.lbl_duYear.Name = "lbl_duYear"
        Me.lbl_duYear.Size = New System.Drawing.Size(70, 18)
        Me.lbl_duYear.TabIndex = 0
        Me.lbl_duYear.Tag = "Years"
        Me.lbl_duYear.Text = "years"
        '
        'Txt_prenum
        '
        Me.Txt_prenum.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.PRICINGFORMAT
        Me.Txt_prenum.BackColor = System.Drawing.Color.White
        Me.Txt_prenum.Backcolor1 = System.Drawing.Color.White
        Me.Txt_prenum.ConnectToListView = False
        Me.Txt_prenum.CustomInputTypeString = Nothing
        Me.Txt_prenum.EnterColor = System.Drawing.Color.White
        Me.Txt_prenum.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_prenum.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_prenum.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_prenum.ForeColor = System.Drawing.Color.Black
        Me.Txt_prenum.HelpString = ""
        Me.Txt_prenum.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.GENERALINPUTTYPE
        Me.Txt_prenum.IsValidated = False
        Me.Txt_prenum.LeaveColor = System.Drawing.Color.White
        Me.Txt_prenum.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_prenum.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_prenum.ListView = Nothing
        Me.Txt_prenum.Location = New System.Drawing.Point(664, 207)
        Me.Txt_prenum.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_prenum.MandatoryField = False
        Me.Txt_prenum.Max = CType(0, Long)
        Me.Txt_prenum.Min = CType(0, Long)
        Me.Txt_prenum.Name = "Txt_prenum"
        Me.Txt_prenum.OnEnterBackMoveFocus = True
        Me.Txt_prenum.OnLeftRightMoveFocus = True
        Me.Txt_prenum.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.DOUBLEPRECISION
        Me.Txt_prenum.RegularExpression = Nothing
        Me.Txt_prenum.RegularExpressionErrorMessage = Nothing
        Me.Txt_prenum.SearchColumnIndex = 0
        Me.Txt_prenum.ShowHelp = True
        Me.Txt_prenum.ShowMessage = False
        Me.Txt_prenum.Size = New System.Drawing.Size(101, 22)
        Me.Txt_prenum.TabIndex = 13
        Me.Txt_prenum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Equnun
        '
        Me.Txt_Equnun.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.PRICINGFORMAT
        Me.Txt_Equnun.BackColor = System.Drawing.Color.White
        Me.Txt_Equnun.Backcolor1 = System.Drawing.Color.White
        Me.Txt_Equnun.ConnectToListView = False
        Me.Txt_Equnun.CustomInputTypeString = Nothing
        Me.Txt_Equnun.EnterColor = System.Drawing.Color.White
        Me.Txt_Equnun.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_Equnun.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_Equnun.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Equnun.ForeColor = System.Drawing.Color.Black
        Me.Txt_Equnun.HelpString = ""
        Me.Txt_Equnun.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.GENERALINPUTTYPE
        Me.Txt_Equnun.IsValidated = False
        Me.Txt_Equnun.LeaveColor = System.Drawing.Color.White
        Me.Txt_Equnun.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_Equnun.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_Equnun.ListView = Nothing
        Me.Txt_Equnun.Location = New System.Drawing.Point(242, 207)
        Me.Txt_Equnun.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_Equnun.MandatoryField = False
        Me.Txt_Equnun.Max = CType(0, Long)
        Me.Txt_Equnun.Min = CType(0, Long)
        Me.Txt_Equnun.Name = "Txt_Equnun"
        Me.Txt_Equnun.OnEnterBackMoveFocus = True
        Me.Txt_Equnun.OnLeftRightMoveFocus = True
        Me.Txt_Equnun.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.DOUBLEPRECISION
        Me.Txt_Equnun.RegularExpression = Nothing
        Me.Txt_Equnun.RegularExpressionErrorMessage = Nothing
        Me.Txt_Equnun.SearchColumnIndex = 0
        Me.Txt_Equnun.ShowHelp = True
        Me.Txt_Equnun.ShowMessage = False
        Me.Txt_Equnun.Size = New System.Drawing.Size(95, 22)
        Me.Txt_Equnun.TabIndex = 10
        Me.Txt_Equnun.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_dumonth
        '
        Me.lbl_dumonth.AutoSize = True
        Me.lbl_dumonth.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_dumonth.Location = New System.Drawing.Point(283, 109)
        Me.lbl_dumonth.Name = "lbl_dumonth"
        Me.lbl_dumonth.Size = New System.Drawing.Size(70, 18)
        Me.lbl_dumonth.TabIndex = 1
        Me.lbl_dumonth.Tag = "Month"
        Me.lbl_dumonth.Text = "mondate"
        '
        'lbl_prrefance
        '
        Me.lbl_prrefance.AutoSize = True
        Me.lbl_prrefance.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_prrefance.Location = New System.Drawing.Point(559, 115)
        Me.lbl_prrefance.Name = "lbl_prrefance"
        Me.lbl_prrefance.Size = New System.Drawing.Size(85, 17)
        Me.lbl_prrefance.TabIndex = 1
        Me.lbl_prrefance.Tag = "Previous Approved / "
        Me.lbl_prrefance.Text = "% Refarence"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(283, 134)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 18)
        Me.Label8.TabIndex = 1
        Me.Label8.Tag = ""
        Me.Label8.Text = "Month     :"
        '
        'lblEquity
        '
        Me.lblEquity.AutoSize = True
        Me.lblEquity.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEquity.Location = New System.Drawing.Point(2, 244)
        Me.lblEquity.Name = "lblEquity"
        Me.lblEquity.Size = New System.Drawing.Size(233, 17)
        Me.lblEquity.TabIndex = 1
        Me.lblEquity.Tag = "Equity"
        Me.lblEquity.Text = "Details of additions and discontinued"
        '
        'lbl_Numshar
        '
        Me.lbl_Numshar.AutoSize = True
        Me.lbl_Numshar.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Numshar.Location = New System.Drawing.Point(559, 185)
        Me.lbl_Numshar.Name = "lbl_Numshar"
        Me.lbl_Numshar.Size = New System.Drawing.Size(83, 17)
        Me.lbl_Numshar.TabIndex = 1
        Me.lbl_Numshar.Tag = "Number"
        Me.lbl_Numshar.Text = "Number       : "
        '
        'lbl_amtshare
        '
        Me.lbl_amtshare.AutoSize = True
        Me.lbl_amtshare.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_amtshare.Location = New System.Drawing.Point(558, 159)
        Me.lbl_amtshare.Name = "lbl_amtshare"
        Me.lbl_amtshare.Size = New System.Drawing.Size(83, 17)
        Me.lbl_amtshare.TabIndex = 1
        Me.lbl_amtshare.Tag = "Amount"
        Me.lbl_amtshare.Text = "Amount        :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(2, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(658, 18)
        Me.Label3.TabIndex = 5
        Me.Label3.Tag = "_defaultxfb1602"
        Me.Label3.Text = "The introduction/alteration during the FY/the period from the date to which this " & _
            "return is made up to .......in respect of"
        '
        'cmb_category
        '
        Me.cmb_category.BackColor = System.Drawing.Color.White
        CBalloonToolTip2.BackColor = CType(15790320, Long)
        CBalloonToolTip2.Centered = False
        CBalloonToolTip2.DelayTime = 500
        CBalloonToolTip2.ForeColor = CType(0, Long)
        CBalloonToolTip2.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        CBalloonToolTip2.PopupOnDemand = False
        CBalloonToolTip2.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        CBalloonToolTip2.TipFont = Nothing
        CBalloonToolTip2.TipText = Nothing
        CBalloonToolTip2.Title = Nothing
        CBalloonToolTip2.VisibleTime = 5000
        Me.cmb_category.BaloonToolTip = CBalloonToolTip2
        Me.cmb_category.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cmb_category.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_category.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_category.ForeColor = System.Drawing.Color.Black
        Me.cmb_category.FormattingEnabled = True
        Me.cmb_category.LeaveColor = System.Drawing.Color.White
        Me.cmb_category.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_category.Location = New System.Drawing.Point(479, 56)
        Me.cmb_category.Name = "cmb_category"
        Me.cmb_category.Size = New System.Drawing.Size(209, 22)
        Me.cmb_category.TabIndex = 3
        '
        'lbl_Appontee
        '
        Me.lbl_Appontee.AutoSize = True
        Me.lbl_Appontee.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Appontee.Location = New System.Drawing.Point(559, 212)
        Me.lbl_Appontee.Name = "lbl_Appontee"
        Me.lbl_Appontee.Size = New System.Drawing.Size(94, 17)
        Me.lbl_Appontee.TabIndex = 1
        Me.lbl_Appontee.Tag = "Approved / "
        Me.lbl_Appontee.Text = "Est/ Value"
        '
        'Txt_Appontee
        '
        Me.Txt_Appontee.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.PRICINGFORMAT
        Me.Txt_Appontee.BackColor = System.Drawing.Color.White
        Me.Txt_Appontee.Backcolor1 = System.Drawing.Color.White
        Me.Txt_Appontee.ConnectToListView = False
        Me.Txt_Appontee.CustomInputTypeString = Nothing
        Me.Txt_Appontee.Enabled = False
        Me.Txt_Appontee.EnterColor = System.Drawing.Color.White
        Me.Txt_Appontee.EnterFocusColor = System.Drawing.Color.Lavender
        Me.Txt_Appontee.EnterForeColor = System.Drawing.Color.Black
        Me.Txt_Appontee.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Appontee.ForeColor = System.Drawing.Color.Black
        Me.Txt_Appontee.HelpString = ""
        Me.Txt_Appontee.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.GENERALINPUTTYPE
        Me.Txt_Appontee.IsValidated = False
        Me.Txt_Appontee.LeaveColor = System.Drawing.Color.White
        Me.Txt_Appontee.LeaveFocusColor = System.Drawing.Color.White
        Me.Txt_Appontee.LeaveForeColor = System.Drawing.Color.Black
        Me.Txt_Appontee.ListView = Nothing
        Me.Txt_Appontee.Location = New System.Drawing.Point(559, 228)
        Me.Txt_Appontee.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Txt_Appontee.MandatoryField = False
        Me.Txt_Appontee.Max = CType(0, Long)
        Me.Txt_Appontee.MaxLength = 200
        Me.Txt_Appontee.Min = CType(0, Long)
        Me.Txt_Appontee.Multiline = True
        Me.Txt_Appontee.Name = "Txt_Appontee"
        Me.Txt_Appontee.OnEnterBackMoveFocus = True
        Me.Txt_Appontee.OnLeftRightMoveFocus = True
        Me.Txt_Appontee.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.DOUBLEPRECISION
        Me.Txt_Appontee.RegularExpression = Nothing
        Me.Txt_Appontee.RegularExpressionErrorMessage = Nothing
        Me.Txt_Appontee.SearchColumnIndex = 0
        Me.Txt_Appontee.ShowHelp = True
        Me.Txt_Appontee.ShowMessage = False
        Me.Txt_Appontee.Size = New System.Drawing.Size(194, 22)
        Me.Txt_Appontee.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(835, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 17)
        Me.Label4.TabIndex = 1
        Me.Label4.Tag = ""
        Me.Label4.Text = "First Submission :"
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(1017, 5)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(80, 24)
        Me.btn_save.TabIndex = 0
        Me.btn_save.Text = "&Save"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(1097, 5)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(88, 24)
        Me.btn_Close.TabIndex = 0
        Me.btn_Close.Text = "Clos&e"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'frmdtsdirector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1198, 411)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmdtsdirector"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmdtsdirector"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_dumonth As System.Windows.Forms.Label
    Friend WithEvents lbl_duYear As System.Windows.Forms.Label
    Friend WithEvents lbl_duration As System.Windows.Forms.Label
    Friend WithEvents lbl_amtshare As System.Windows.Forms.Label
    Friend WithEvents lbl_Numshar As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Txt_preAmt As WebControl.WebTextBox
    Friend WithEvents Txt_Amtshare As WebControl.WebTextBox
    Friend WithEvents Txt_prenum As WebControl.WebTextBox
    Friend WithEvents Txt_Equnun As WebControl.WebTextBox
    Friend WithEvents lbl_prrefance As System.Windows.Forms.Label
    Friend WithEvents lblEquity As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_PrevAdd As WebControl.WebTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Txt_Month As WebControl.WebTextBox
    Friend WithEvents Text_Years As WebControl.WebTextBox
    Friend WithEvents CmbdirName As WebControl.WebCombo
    Friend WithEvents lbl_dirName As System.Windows.Forms.Label
    Friend WithEvents lbl_Citegen As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_FistsubN As System.Windows.Forms.RadioButton
    Friend WithEvents btn_FistsubY As System.Windows.Forms.RadioButton
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents cmb_category As WebControl.WebCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Appontee As System.Windows.Forms.Label
    Friend WithEvents Txt_Appontee As WebControl.WebTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
