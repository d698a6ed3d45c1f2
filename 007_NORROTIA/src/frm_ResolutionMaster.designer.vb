Imports UIComponents

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ResolutionMaster
    Inherits WeifenLuo.WinFormsUI.DockContent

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
        Dim CBalloonToolTip3 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GradientPanel2 = New UIComponents.GradientPanel
        Me.lvw_restype = New WebControl.WebListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.Button1 = New System.Windows.Forms.Button
        Me.btn_Save = New System.Windows.Forms.Button
        Me.txt_Name = New WebControl.WebTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_restype = New WebControl.WebTextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GradientPanel3 = New UIComponents.GradientPanel
        Me.lvw_ResTypeM = New WebControl.WebListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.lvw_ResMaster = New WebControl.WebListView
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.TypeId = New System.Windows.Forms.ColumnHeader
        Me.Button2 = New System.Windows.Forms.Button
        Me.btn_CloseM = New System.Windows.Forms.Button
        Me.btn_Modify = New System.Windows.Forms.Button
        Me.txt_Restypem = New WebControl.WebTextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_NameM = New WebControl.WebTextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GradientPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GradientPanel2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GradientPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.TabControl1)
        Me.GradientPanel1.Controls.Add(Me.GroupBox1)
        Me.GradientPanel1.Controls.Add(Me.Label1)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Round
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(303, 470)
        Me.GradientPanel1.TabIndex = 3
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(3, 27)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(295, 434)
        Me.TabControl1.TabIndex = 13
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GradientPanel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(287, 408)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Input"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GradientPanel2
        '
        Me.GradientPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel2.Controls.Add(Me.lvw_restype)
        Me.GradientPanel2.Controls.Add(Me.Button1)
        Me.GradientPanel2.Controls.Add(Me.btn_Save)
        Me.GradientPanel2.Controls.Add(Me.txt_Name)
        Me.GradientPanel2.Controls.Add(Me.Label2)
        Me.GradientPanel2.Controls.Add(Me.Label4)
        Me.GradientPanel2.Controls.Add(Me.txt_restype)
        Me.GradientPanel2.CornerType = UIComponents.CornerType.Round
        Me.GradientPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel2.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel2.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.GradientPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel2.Name = "GradientPanel2"
        Me.GradientPanel2.Size = New System.Drawing.Size(287, 408)
        Me.GradientPanel2.TabIndex = 3
        '
        'lvw_restype
        '
        CBalloonToolTip1.BackColor = CType(((System.Drawing.Color.Maroon.R Or (System.Drawing.Color.Maroon.G * &H100&)) _
                    Or (System.Drawing.Color.Maroon.B * &H10000)), Long)
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 0
        CBalloonToolTip1.ForeColor = CType(((System.Drawing.Color.White.R Or (System.Drawing.Color.White.G * &H100&)) _
                    Or (System.Drawing.Color.White.B * &H10000)), Long)
        CBalloonToolTip1.Icon = CType(1, WebControl.CBalloonToolTip.ttIconType)
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = CType(5, WebControl.CBalloonToolTip.ttStyleEnum)
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 0
        Me.lvw_restype.BaloonToolTip = CBalloonToolTip1
        Me.lvw_restype.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvw_restype.EditableColumn = Nothing
        Me.lvw_restype.FullRowSelect = True
        Me.lvw_restype.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvw_restype.HideSelection = False
        Me.lvw_restype.Location = New System.Drawing.Point(3, 95)
        Me.lvw_restype.MultiSelect = False
        Me.lvw_restype.Name = "lvw_restype"
        Me.lvw_restype.Size = New System.Drawing.Size(280, 219)
        Me.lvw_restype.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvw_restype.TabIndex = 8
        Me.lvw_restype.TextBox = Nothing
        Me.lvw_restype.UseCompatibleStateImageBehavior = False
        Me.lvw_restype.View = System.Windows.Forms.View.Details
        Me.lvw_restype.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width = 250
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Type"
        Me.ColumnHeader2.Width = 250
        '
        'btn_Save
        '
        Me.btn_Save.BackColor = System.Drawing.Color.Transparent
        Me.btn_Save.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Save.Image = Global.NORROTIA.My.Resources.Icons.add_file
        Me.btn_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Save.Location = New System.Drawing.Point(184, 329)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(99, 39)
        Me.btn_Save.TabIndex = 7
        Me.btn_Save.Text = "保  存"
        Me.btn_Save.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = Global.NORROTIA.My.Resources.Icons.close
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(17, 329)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(141, 39)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "文档样式"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txt_restype
        '
        Me.txt_restype.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_restype.BackColor = System.Drawing.Color.White
        Me.txt_restype.Backcolor1 = System.Drawing.Color.White
        Me.txt_restype.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_restype.ConnectToListView = False
        Me.txt_restype.CustomInputTypeString = Nothing
        Me.txt_restype.EnterColor = System.Drawing.Color.White
        Me.txt_restype.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_restype.EnterForeColor = System.Drawing.Color.Black
        Me.txt_restype.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_restype.ForeColor = System.Drawing.Color.Black
        Me.txt_restype.HelpString = ""
        Me.txt_restype.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.All
        Me.txt_restype.IsValidated = False
        Me.txt_restype.LeaveColor = System.Drawing.Color.White
        Me.txt_restype.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_restype.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_restype.ListView = Me.lvw_restype
        Me.txt_restype.Location = New System.Drawing.Point(103, 28)
        Me.txt_restype.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_restype.MandatoryField = False
        Me.txt_restype.Max = CType(0, Short)
        Me.txt_restype.MaxLength = 32767
        Me.txt_restype.Min = CType(0, Short)
        Me.txt_restype.Name = "txt_restype"
        Me.txt_restype.OnEnterBackMoveFocus = False
        Me.txt_restype.OnLeftRightMoveFocus = False
        Me.txt_restype.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._INTEGER
        Me.txt_restype.RegularExpression = Nothing
        Me.txt_restype.RegularExpressionErrorMessage = Nothing
        Me.txt_restype.SearchColumnIndex = 0
        Me.txt_restype.ShowHelp = False
        Me.txt_restype.ShowMessage = False
        Me.txt_restype.Size = New System.Drawing.Size(171, 24)
        Me.txt_restype.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("굴림체", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(17, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Tag = "TH"
        Me.Label4.Text = "Type"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("굴림체", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(17, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Tag = "TH"
        Me.Label2.Text = "Name"
        '
        'txt_Name
        '
        Me.txt_Name.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_Name.BackColor = System.Drawing.Color.White
        Me.txt_Name.Backcolor1 = System.Drawing.Color.White
        Me.txt_Name.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_Name.ConnectToListView = False
        Me.txt_Name.CustomInputTypeString = Nothing
        Me.txt_Name.EnterColor = System.Drawing.Color.White
        Me.txt_Name.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Name.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Name.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Name.ForeColor = System.Drawing.Color.Black
        Me.txt_Name.HelpString = ""
        Me.txt_Name.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.All
        Me.txt_Name.IsValidated = False
        Me.txt_Name.LeaveColor = System.Drawing.Color.White
        Me.txt_Name.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Name.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Name.ListView = Nothing
        Me.txt_Name.Location = New System.Drawing.Point(103, 74)
        Me.txt_Name.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Name.MandatoryField = False
        Me.txt_Name.Max = CType(0, Short)
        Me.txt_Name.MaxLength = 32767
        Me.txt_Name.Min = CType(0, Short)
        Me.txt_Name.Name = "txt_Name"
        Me.txt_Name.OnEnterBackMoveFocus = False
        Me.txt_Name.OnLeftRightMoveFocus = False
        Me.txt_Name.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._INTEGER
        Me.txt_Name.RegularExpression = Nothing
        Me.txt_Name.RegularExpressionErrorMessage = Nothing
        Me.txt_Name.SearchColumnIndex = 0
        Me.txt_Name.ShowHelp = False
        Me.txt_Name.ShowMessage = False
        Me.txt_Name.Size = New System.Drawing.Size(171, 24)
        Me.txt_Name.TabIndex = 5
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GradientPanel3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(287, 408)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ResMaster"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GradientPanel3
        '
        Me.GradientPanel3.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel3.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel3.Controls.Add(Me.lvw_ResTypeM)
        Me.GradientPanel3.Controls.Add(Me.lvw_ResMaster)
        Me.GradientPanel3.Controls.Add(Me.Button2)
        Me.GradientPanel3.Controls.Add(Me.btn_CloseM)
        Me.GradientPanel3.Controls.Add(Me.btn_Modify)
        Me.GradientPanel3.Controls.Add(Me.txt_Restypem)
        Me.GradientPanel3.Controls.Add(Me.Label3)
        Me.GradientPanel3.Controls.Add(Me.Label5)
        Me.GradientPanel3.Controls.Add(Me.txt_NameM)
        Me.GradientPanel3.CornerType = UIComponents.CornerType.Round
        Me.GradientPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel3.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel3.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel3.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.GradientPanel3.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel3.Name = "GradientPanel3"
        Me.GradientPanel3.Size = New System.Drawing.Size(287, 408)
        Me.GradientPanel3.TabIndex = 10
        '
        'lvw_ResTypeM
        '
        CBalloonToolTip2.BackColor = CType(((System.Drawing.Color.Maroon.R Or (System.Drawing.Color.Maroon.G * &H100&)) _
                    Or (System.Drawing.Color.Maroon.B * &H10000)), Long)
        CBalloonToolTip2.Centered = False
        CBalloonToolTip2.DelayTime = 0
        CBalloonToolTip2.ForeColor = CType(((System.Drawing.Color.White.R Or (System.Drawing.Color.White.G * &H100&)) _
                    Or (System.Drawing.Color.White.B * &H10000)), Long)
        CBalloonToolTip2.Icon = CType(1, WebControl.CBalloonToolTip.ttIconType)
        CBalloonToolTip2.PopupOnDemand = False
        CBalloonToolTip2.Style = CType(5, WebControl.CBalloonToolTip.ttStyleEnum)
        CBalloonToolTip2.TipFont = Nothing
        CBalloonToolTip2.TipText = Nothing
        CBalloonToolTip2.Title = Nothing
        CBalloonToolTip2.VisibleTime = 0
        Me.lvw_ResTypeM.BaloonToolTip = CBalloonToolTip2
        Me.lvw_ResTypeM.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lvw_ResTypeM.EditableColumn = Nothing
        Me.lvw_ResTypeM.FullRowSelect = True
        Me.lvw_ResTypeM.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvw_ResTypeM.HideSelection = False
        Me.lvw_ResTypeM.Location = New System.Drawing.Point(3, 95)
        Me.lvw_ResTypeM.MultiSelect = False
        Me.lvw_ResTypeM.Name = "lvw_ResTypeM"
        Me.lvw_ResTypeM.Size = New System.Drawing.Size(280, 168)
        Me.lvw_ResTypeM.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvw_ResTypeM.TabIndex = 8
        Me.lvw_ResTypeM.TextBox = Nothing
        Me.lvw_ResTypeM.UseCompatibleStateImageBehavior = False
        Me.lvw_ResTypeM.View = System.Windows.Forms.View.Details
        Me.lvw_ResTypeM.Visible = False
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Name"
        Me.ColumnHeader3.Width = 250
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Type"
        Me.ColumnHeader4.Width = 250
        '
        'lvw_ResMaster
        '
        CBalloonToolTip3.BackColor = CType(((System.Drawing.Color.Maroon.R Or (System.Drawing.Color.Maroon.G * &H100&)) _
                    Or (System.Drawing.Color.Maroon.B * &H10000)), Long)
        CBalloonToolTip3.Centered = False
        CBalloonToolTip3.DelayTime = 0
        CBalloonToolTip3.ForeColor = CType(((System.Drawing.Color.White.R Or (System.Drawing.Color.White.G * &H100&)) _
                    Or (System.Drawing.Color.White.B * &H10000)), Long)
        CBalloonToolTip3.Icon = CType(1, WebControl.CBalloonToolTip.ttIconType)
        CBalloonToolTip3.PopupOnDemand = False
        CBalloonToolTip3.Style = CType(5, WebControl.CBalloonToolTip.ttStyleEnum)
        CBalloonToolTip3.TipFont = Nothing
        CBalloonToolTip3.TipText = Nothing
        CBalloonToolTip3.Title = Nothing
        CBalloonToolTip3.VisibleTime = 0
        Me.lvw_ResMaster.BaloonToolTip = CBalloonToolTip3
        Me.lvw_ResMaster.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.TypeId})
        Me.lvw_ResMaster.EditableColumn = Nothing
        Me.lvw_ResMaster.FullRowSelect = True
        Me.lvw_ResMaster.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvw_ResMaster.HideSelection = False
        Me.lvw_ResMaster.Location = New System.Drawing.Point(3, 289)
        Me.lvw_ResMaster.MultiSelect = False
        Me.lvw_ResMaster.Name = "lvw_ResMaster"
        Me.lvw_ResMaster.Size = New System.Drawing.Size(280, 108)
        Me.lvw_ResMaster.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvw_ResMaster.TabIndex = 8
        Me.lvw_ResMaster.TextBox = Nothing
        Me.lvw_ResMaster.UseCompatibleStateImageBehavior = False
        Me.lvw_ResMaster.View = System.Windows.Forms.View.Details
        Me.lvw_ResMaster.Visible = False
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Name"
        Me.ColumnHeader5.Width = 250
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Type"
        Me.ColumnHeader6.Width = 250
        '
        'TypeId
        '
        Me.TypeId.Width = 0
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(183, 401)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 40)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "清  空"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'btn_CloseM
        '
        Me.btn_CloseM.BackColor = System.Drawing.Color.Transparent
        Me.btn_CloseM.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_CloseM.Image = Global.NORROTIA.My.Resources.Icons.close
        Me.btn_CloseM.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_CloseM.Location = New System.Drawing.Point(13, 401)
        Me.btn_CloseM.Name = "btn_CloseM"
        Me.btn_CloseM.Size = New System.Drawing.Size(133, 40)
        Me.btn_CloseM.TabIndex = 6
        Me.btn_CloseM.Text = "修改文档样式"
        Me.btn_CloseM.UseVisualStyleBackColor = False
        '
        'btn_Modify
        '
        Me.btn_Modify.BackColor = System.Drawing.Color.Transparent
        Me.btn_Modify.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Modify.Image = Global.NORROTIA.My.Resources.Icons.EditDoc
        Me.btn_Modify.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Modify.Location = New System.Drawing.Point(183, 300)
        Me.btn_Modify.Name = "btn_Modify"
        Me.btn_Modify.Size = New System.Drawing.Size(100, 40)
        Me.btn_Modify.TabIndex = 7
        Me.btn_Modify.Text = "修  改"
        Me.btn_Modify.UseVisualStyleBackColor = False
        '
        'txt_Restypem
        '
        Me.txt_Restypem.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_Restypem.BackColor = System.Drawing.Color.White
        Me.txt_Restypem.Backcolor1 = System.Drawing.Color.White
        Me.txt_Restypem.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_Restypem.ConnectToListView = False
        Me.txt_Restypem.CustomInputTypeString = Nothing
        Me.txt_Restypem.EnterColor = System.Drawing.Color.White
        Me.txt_Restypem.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Restypem.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Restypem.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Restypem.ForeColor = System.Drawing.Color.Black
        Me.txt_Restypem.HelpString = ""
        Me.txt_Restypem.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.All
        Me.txt_Restypem.IsValidated = False
        Me.txt_Restypem.LeaveColor = System.Drawing.Color.White
        Me.txt_Restypem.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Restypem.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Restypem.ListView = Me.lvw_ResTypeM
        Me.txt_Restypem.Location = New System.Drawing.Point(103, 28)
        Me.txt_Restypem.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Restypem.MandatoryField = False
        Me.txt_Restypem.Max = CType(0, Short)
        Me.txt_Restypem.MaxLength = 32767
        Me.txt_Restypem.Min = CType(0, Short)
        Me.txt_Restypem.Name = "txt_Restypem"
        Me.txt_Restypem.OnEnterBackMoveFocus = False
        Me.txt_Restypem.OnLeftRightMoveFocus = False
        Me.txt_Restypem.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._INTEGER
        Me.txt_Restypem.RegularExpression = Nothing
        Me.txt_Restypem.RegularExpressionErrorMessage = Nothing
        Me.txt_Restypem.SearchColumnIndex = 0
        Me.txt_Restypem.ShowHelp = False
        Me.txt_Restypem.ShowMessage = False
        Me.txt_Restypem.Size = New System.Drawing.Size(174, 24)
        Me.txt_Restypem.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("굴림체", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Tag = "TH"
        Me.Label3.Text = "Type"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("굴림체", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Tag = "TH"
        Me.Label5.Text = "Name"
        '
        'txt_NameM
        '
        Me.txt_NameM.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_NameM.BackColor = System.Drawing.Color.White
        Me.txt_NameM.Backcolor1 = System.Drawing.Color.White
        Me.txt_NameM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_NameM.ConnectToListView = False
        Me.txt_NameM.CustomInputTypeString = Nothing
        Me.txt_NameM.EnterColor = System.Drawing.Color.White
        Me.txt_NameM.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_NameM.EnterForeColor = System.Drawing.Color.Black
        Me.txt_NameM.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_NameM.ForeColor = System.Drawing.Color.Black
        Me.txt_NameM.HelpString = ""
        Me.txt_NameM.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.All
        Me.txt_NameM.IsValidated = False
        Me.txt_NameM.LeaveColor = System.Drawing.Color.White
        Me.txt_NameM.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_NameM.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_NameM.ListView = Me.lvw_ResMaster
        Me.txt_NameM.Location = New System.Drawing.Point(103, 74)
        Me.txt_NameM.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_NameM.MandatoryField = False
        Me.txt_NameM.Max = CType(0, Short)
        Me.txt_NameM.MaxLength = 32767
        Me.txt_NameM.Min = CType(0, Short)
        Me.txt_NameM.Name = "txt_NameM"
        Me.txt_NameM.OnEnterBackMoveFocus = False
        Me.txt_NameM.OnLeftRightMoveFocus = False
        Me.txt_NameM.Precision = WebControl.WebTextBox.PRECISION_SETTINGS._INTEGER
        Me.txt_NameM.RegularExpression = Nothing
        Me.txt_NameM.RegularExpressionErrorMessage = Nothing
        Me.txt_NameM.SearchColumnIndex = 0
        Me.txt_NameM.ShowHelp = False
        Me.txt_NameM.ShowMessage = False
        Me.txt_NameM.Size = New System.Drawing.Size(174, 24)
        Me.txt_NameM.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(-201, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(623, 458)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("굴림체", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 20)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Resume"
        '
        'frm_ResolutionMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(303, 470)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_ResolutionMaster"
        Me.ShowHint = WeifenLuo.WinFormsUI.DockState.Float
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.TabText = "Resume"
        Me.Text = "Resume"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GradientPanel2.ResumeLayout(False)
        Me.GradientPanel2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GradientPanel3.ResumeLayout(False)
        Me.GradientPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_restype As WebControl.WebTextBox
    Friend WithEvents txt_Name As WebControl.WebTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents lvw_restype As WebControl.WebListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GradientPanel3 As UIComponents.GradientPanel
    Friend WithEvents lvw_ResTypeM As WebControl.WebListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_CloseM As System.Windows.Forms.Button
    Friend WithEvents btn_Modify As System.Windows.Forms.Button
    Friend WithEvents txt_Restypem As WebControl.WebTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_NameM As WebControl.WebTextBox
    Friend WithEvents lvw_ResMaster As WebControl.WebListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TypeId As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
