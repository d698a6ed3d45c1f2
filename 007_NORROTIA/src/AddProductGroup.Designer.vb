<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddProductGroup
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
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim CBalloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddProductGroup))
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmb_Catgry = New WebControl.WebCombo()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_PName = New WebControl.WebTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_Pcode = New WebControl.WebTextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rbn_Name = New System.Windows.Forms.RadioButton()
        Me.rbn_code = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmb_ProductGroup = New WebControl.WebCombo()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.WebTextBox1 = New WebControl.WebTextBox()
        Me.lvw = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bkw_loadData = New System.ComponentModel.BackgroundWorker()
        Me.GradientPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.GroupBox1)
        Me.GradientPanel1.Controls.Add(Me.GroupBox2)
        Me.GradientPanel1.Controls.Add(Me.btn_Close)
        Me.GradientPanel1.Controls.Add(Me.btn_Save)
        Me.GradientPanel1.Controls.Add(Me.Label1)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.OneCorner
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(696, 352)
        Me.GradientPanel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmb_Catgry)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_PName)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txt_Pcode)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 44)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(677, 129)
        Me.GroupBox1.TabIndex = 116
        Me.GroupBox1.TabStop = False
        '
        'cmb_Catgry
        '
        Me.cmb_Catgry.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = -2147483633
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 40
        CBalloonToolTip1.ForeColor = -2147483630
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.None
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 5000
        Me.cmb_Catgry.BaloonToolTip = CBalloonToolTip1
        Me.cmb_Catgry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Catgry.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_Catgry.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_Catgry.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Catgry.ForeColor = System.Drawing.Color.Black
        Me.cmb_Catgry.FormattingEnabled = True
        Me.cmb_Catgry.LeaveColor = System.Drawing.Color.White
        Me.cmb_Catgry.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_Catgry.Location = New System.Drawing.Point(139, 89)
        Me.cmb_Catgry.Name = "cmb_Catgry"
        Me.cmb_Catgry.Size = New System.Drawing.Size(156, 21)
        Me.cmb_Catgry.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(17, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 14)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Product Catagory"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 14)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Product Group Name"
        '
        'txt_PName
        '
        Me.txt_PName.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_PName.BackColor = System.Drawing.Color.White
        Me.txt_PName.Backcolor1 = System.Drawing.Color.White
        Me.txt_PName.ConnectToListView = False
        Me.txt_PName.CustomInputTypeString = Nothing
        Me.txt_PName.EnterColor = System.Drawing.Color.White
        Me.txt_PName.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_PName.EnterForeColor = System.Drawing.Color.Black
        Me.txt_PName.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_PName.ForeColor = System.Drawing.Color.Black
        Me.txt_PName.HelpString = ""
        Me.txt_PName.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.txt_PName.IsValidated = False
        Me.txt_PName.LeaveColor = System.Drawing.Color.White
        Me.txt_PName.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_PName.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_PName.ListView = Nothing
        Me.txt_PName.Location = New System.Drawing.Point(139, 63)
        Me.txt_PName.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_PName.MandatoryField = False
        Me.txt_PName.Max = CType(999999999999999999, Long)
        Me.txt_PName.Min = CType(0, Long)
        Me.txt_PName.Name = "txt_PName"
        Me.txt_PName.OnEnterBackMoveFocus = False
        Me.txt_PName.OnLeftRightMoveFocus = False
        Me.txt_PName.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_PName.RegularExpression = Nothing
        Me.txt_PName.RegularExpressionErrorMessage = Nothing
        Me.txt_PName.SearchColumnIndex = 0
        Me.txt_PName.ShowHelp = False
        Me.txt_PName.ShowMessage = False
        Me.txt_PName.Size = New System.Drawing.Size(225, 22)
        Me.txt_PName.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 14)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Product Group no"
        '
        'txt_Pcode
        '
        Me.txt_Pcode.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_Pcode.BackColor = System.Drawing.Color.White
        Me.txt_Pcode.Backcolor1 = System.Drawing.Color.White
        Me.txt_Pcode.ConnectToListView = False
        Me.txt_Pcode.CustomInputTypeString = Nothing
        Me.txt_Pcode.EnterColor = System.Drawing.Color.White
        Me.txt_Pcode.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Pcode.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Pcode.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Pcode.ForeColor = System.Drawing.Color.Black
        Me.txt_Pcode.HelpString = ""
        Me.txt_Pcode.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.txt_Pcode.IsValidated = False
        Me.txt_Pcode.LeaveColor = System.Drawing.Color.White
        Me.txt_Pcode.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Pcode.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Pcode.ListView = Nothing
        Me.txt_Pcode.Location = New System.Drawing.Point(139, 37)
        Me.txt_Pcode.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Pcode.MandatoryField = False
        Me.txt_Pcode.Max = CType(999999999999999999, Long)
        Me.txt_Pcode.MaxLength = 2
        Me.txt_Pcode.Min = CType(0, Long)
        Me.txt_Pcode.Name = "txt_Pcode"
        Me.txt_Pcode.OnEnterBackMoveFocus = False
        Me.txt_Pcode.OnLeftRightMoveFocus = False
        Me.txt_Pcode.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_Pcode.RegularExpression = Nothing
        Me.txt_Pcode.RegularExpressionErrorMessage = Nothing
        Me.txt_Pcode.SearchColumnIndex = 0
        Me.txt_Pcode.ShowHelp = False
        Me.txt_Pcode.ShowMessage = False
        Me.txt_Pcode.Size = New System.Drawing.Size(225, 22)
        Me.txt_Pcode.TabIndex = 0
        Me.txt_Pcode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox5)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.cmb_ProductGroup)
        Me.GroupBox2.Controls.Add(Me.lbl1)
        Me.GroupBox2.Controls.Add(Me.WebTextBox1)
        Me.GroupBox2.Controls.Add(Me.lvw)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 176)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(677, 172)
        Me.GroupBox2.TabIndex = 115
        Me.GroupBox2.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rbn_Name)
        Me.GroupBox5.Controls.Add(Me.rbn_code)
        Me.GroupBox5.Location = New System.Drawing.Point(384, 85)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(73, 47)
        Me.GroupBox5.TabIndex = 10
        Me.GroupBox5.TabStop = False
        '
        'rbn_Name
        '
        Me.rbn_Name.AutoSize = True
        Me.rbn_Name.Checked = True
        Me.rbn_Name.Location = New System.Drawing.Point(4, 7)
        Me.rbn_Name.Name = "rbn_Name"
        Me.rbn_Name.Size = New System.Drawing.Size(50, 17)
        Me.rbn_Name.TabIndex = 1
        Me.rbn_Name.TabStop = True
        Me.rbn_Name.Text = "Code"
        Me.rbn_Name.UseVisualStyleBackColor = True
        '
        'rbn_code
        '
        Me.rbn_code.AutoSize = True
        Me.rbn_code.Location = New System.Drawing.Point(4, 25)
        Me.rbn_code.Name = "rbn_code"
        Me.rbn_code.Size = New System.Drawing.Size(52, 17)
        Me.rbn_code.TabIndex = 2
        Me.rbn_code.Text = "Name"
        Me.rbn_code.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 106)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 14)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "Product Group"
        '
        'cmb_ProductGroup
        '
        Me.cmb_ProductGroup.BackColor = System.Drawing.Color.White
        CBalloonToolTip2.BackColor = -2147483633
        CBalloonToolTip2.Centered = False
        CBalloonToolTip2.DelayTime = 40
        CBalloonToolTip2.ForeColor = -2147483630
        CBalloonToolTip2.Icon = WebControl.CBalloonToolTip.ttIconType.None
        CBalloonToolTip2.PopupOnDemand = False
        CBalloonToolTip2.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip2.TipFont = Nothing
        CBalloonToolTip2.TipText = Nothing
        CBalloonToolTip2.Title = Nothing
        CBalloonToolTip2.VisibleTime = 5000
        Me.cmb_ProductGroup.BaloonToolTip = CBalloonToolTip2
        Me.cmb_ProductGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_ProductGroup.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_ProductGroup.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_ProductGroup.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_ProductGroup.ForeColor = System.Drawing.Color.Black
        Me.cmb_ProductGroup.FormattingEnabled = True
        Me.cmb_ProductGroup.LeaveColor = System.Drawing.Color.White
        Me.cmb_ProductGroup.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_ProductGroup.Location = New System.Drawing.Point(98, 105)
        Me.cmb_ProductGroup.Name = "cmb_ProductGroup"
        Me.cmb_ProductGroup.Size = New System.Drawing.Size(354, 21)
        Me.cmb_ProductGroup.TabIndex = 9
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lbl1.Location = New System.Drawing.Point(3, 34)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(95, 14)
        Me.lbl1.TabIndex = 1
        Me.lbl1.Tag = "A0214"
        Me.lbl1.Text = "Search Product "
        '
        'WebTextBox1
        '
        Me.WebTextBox1.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.WebTextBox1.BackColor = System.Drawing.Color.White
        Me.WebTextBox1.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WebTextBox1.ConnectToListView = False
        Me.WebTextBox1.CustomInputTypeString = Nothing
        Me.WebTextBox1.EnterColor = System.Drawing.Color.White
        Me.WebTextBox1.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox1.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WebTextBox1.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox1.HelpString = ""
        Me.WebTextBox1.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.WebTextBox1.IsValidated = False
        Me.WebTextBox1.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox1.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox1.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox1.ListView = Me.lvw
        Me.WebTextBox1.Location = New System.Drawing.Point(98, 32)
        Me.WebTextBox1.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox1.MandatoryField = False
        Me.WebTextBox1.Max = CType(999999999999999999, Long)
        Me.WebTextBox1.MaxLength = 30
        Me.WebTextBox1.Min = CType(0, Long)
        Me.WebTextBox1.Name = "WebTextBox1"
        Me.WebTextBox1.OnEnterBackMoveFocus = False
        Me.WebTextBox1.OnLeftRightMoveFocus = False
        Me.WebTextBox1.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.WebTextBox1.RegularExpression = Nothing
        Me.WebTextBox1.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox1.SearchColumnIndex = 0
        Me.WebTextBox1.ShowHelp = False
        Me.WebTextBox1.ShowMessage = False
        Me.WebTextBox1.Size = New System.Drawing.Size(354, 22)
        Me.WebTextBox1.TabIndex = 7
        '
        'lvw
        '
        Me.lvw.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader7, Me.ColumnHeader3})
        Me.lvw.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvw.FullRowSelect = True
        Me.lvw.HideSelection = False
        Me.lvw.Location = New System.Drawing.Point(3, 53)
        Me.lvw.MultiSelect = False
        Me.lvw.Name = "lvw"
        Me.lvw.Size = New System.Drawing.Size(460, 103)
        Me.lvw.TabIndex = 2
        Me.lvw.UseCompatibleStateImageBehavior = False
        Me.lvw.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Product Group no"
        Me.ColumnHeader1.Width = 107
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Product Group Name"
        Me.ColumnHeader2.Width = 111
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "id"
        Me.ColumnHeader7.Width = 112
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Y"
        Me.ColumnHeader3.Width = 100
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(100, 355)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 29)
        Me.btn_Close.TabIndex = 8
        Me.btn_Close.Text = "&Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'btn_Save
        '
        Me.btn_Save.BackColor = System.Drawing.Color.Transparent
        Me.btn_Save.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Save.Location = New System.Drawing.Point(18, 355)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 29)
        Me.btn_Save.TabIndex = 7
        Me.btn_Save.Text = "&Save"
        Me.btn_Save.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 14)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Product Group Master"
        '
        'bkw_loadData
        '
        Me.bkw_loadData.WorkerSupportsCancellation = True
        '
        'AddProductGroup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(696, 352)
        Me.Controls.Add(Me.GradientPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AddProductGroup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AddProductGroup"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rbn_Name As System.Windows.Forms.RadioButton
    Friend WithEvents rbn_code As System.Windows.Forms.RadioButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmb_ProductGroup As WebControl.WebCombo
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox1 As WebControl.WebTextBox
    Friend WithEvents lvw As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_PName As WebControl.WebTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_Pcode As WebControl.WebTextBox
    Friend WithEvents cmb_Catgry As WebControl.WebCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents bkw_loadData As System.ComponentModel.BackgroundWorker
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
End Class
