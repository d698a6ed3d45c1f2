<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_GroupMaster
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
        Dim ToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_GroupMaster))
        Me.lbl_CompanyGroupInformation = New System.Windows.Forms.Label
        Me.GB_Main = New System.Windows.Forms.GroupBox
        Me.lbl_FileNo = New System.Windows.Forms.Label
        Me.txt_FileNo = New WebControl.WebTextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.lbl_ListHeading = New System.Windows.Forms.Label
        Me.lst_GrpMaster = New System.Windows.Forms.ListView
        Me.SLNo = New System.Windows.Forms.ColumnHeader
        Me.GroupName = New System.Windows.Forms.ColumnHeader
        Me.StateName = New System.Windows.Forms.ColumnHeader
        Me.Id = New System.Windows.Forms.ColumnHeader
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_PhoneMobileNo = New System.Windows.Forms.Label
        Me.txt_PhoneMobileNo = New WebControl.WebTextBox
        Me.lbl_STDCode = New System.Windows.Forms.Label
        Me.cmb_State = New WebControl.WebCombo
        Me.lbl_PinCode = New System.Windows.Forms.Label
        Me.txt_STDCode = New WebControl.WebTextBox
        Me.lbl_WardCircleRange = New System.Windows.Forms.Label
        Me.txt_WardCircleRange = New WebControl.WebTextBox
        Me.lbl_Email = New System.Windows.Forms.Label
        Me.txt_Email = New WebControl.WebTextBox
        Me.lbl_HouseFlatDoorBlock = New System.Windows.Forms.Label
        Me.txt_HouseFlatDoorBlock = New WebControl.WebTextBox
        Me.lbl_PermisesBuilding = New System.Windows.Forms.Label
        Me.txt_PermisesBuilding = New WebControl.WebTextBox
        Me.lbl_RoadStreatPostoffice = New System.Windows.Forms.Label
        Me.txt_RoadStreatPostoffice = New WebControl.WebTextBox
        Me.lbl_AReaLocalitySubdivision = New System.Windows.Forms.Label
        Me.txt_AReaLocalitySubdivision = New WebControl.WebTextBox
        Me.lbl_TownCityDistrict = New System.Windows.Forms.Label
        Me.txt_TownCityDistrict = New WebControl.WebTextBox
        Me.lbl_StateUnionTerritory = New System.Windows.Forms.Label
        Me.txt_PinCode = New WebControl.WebTextBox
        Me.lbl_GroupName = New System.Windows.Forms.Label
        Me.txt_GroupName = New WebControl.WebTextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GB_Main.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_CompanyGroupInformation
        '
        Me.lbl_CompanyGroupInformation.AutoSize = True
        Me.lbl_CompanyGroupInformation.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CompanyGroupInformation.ForeColor = System.Drawing.Color.Green
        Me.lbl_CompanyGroupInformation.Location = New System.Drawing.Point(4, 5)
        Me.lbl_CompanyGroupInformation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_CompanyGroupInformation.Name = "lbl_CompanyGroupInformation"
        Me.lbl_CompanyGroupInformation.Size = New System.Drawing.Size(162, 20)
        Me.lbl_CompanyGroupInformation.TabIndex = 0
        Me.lbl_CompanyGroupInformation.Text = "Company Information"
        '
        'GB_Main
        '
        Me.GB_Main.Controls.Add(Me.Label2)
        Me.GB_Main.Controls.Add(Me.Label63)
        Me.GB_Main.Controls.Add(Me.lbl_FileNo)
        Me.GB_Main.Controls.Add(Me.txt_FileNo)
        Me.GB_Main.Controls.Add(Me.GroupBox1)
        Me.GB_Main.Controls.Add(Me.lbl_ListHeading)
        Me.GB_Main.Controls.Add(Me.lst_GrpMaster)
        Me.GB_Main.Controls.Add(Me.Label1)
        Me.GB_Main.Controls.Add(Me.lbl_PhoneMobileNo)
        Me.GB_Main.Controls.Add(Me.txt_PhoneMobileNo)
        Me.GB_Main.Controls.Add(Me.lbl_STDCode)
        Me.GB_Main.Controls.Add(Me.cmb_State)
        Me.GB_Main.Controls.Add(Me.lbl_PinCode)
        Me.GB_Main.Controls.Add(Me.txt_STDCode)
        Me.GB_Main.Controls.Add(Me.lbl_WardCircleRange)
        Me.GB_Main.Controls.Add(Me.txt_WardCircleRange)
        Me.GB_Main.Controls.Add(Me.lbl_Email)
        Me.GB_Main.Controls.Add(Me.txt_Email)
        Me.GB_Main.Controls.Add(Me.lbl_HouseFlatDoorBlock)
        Me.GB_Main.Controls.Add(Me.txt_HouseFlatDoorBlock)
        Me.GB_Main.Controls.Add(Me.lbl_PermisesBuilding)
        Me.GB_Main.Controls.Add(Me.txt_PermisesBuilding)
        Me.GB_Main.Controls.Add(Me.lbl_RoadStreatPostoffice)
        Me.GB_Main.Controls.Add(Me.txt_RoadStreatPostoffice)
        Me.GB_Main.Controls.Add(Me.lbl_AReaLocalitySubdivision)
        Me.GB_Main.Controls.Add(Me.txt_AReaLocalitySubdivision)
        Me.GB_Main.Controls.Add(Me.lbl_TownCityDistrict)
        Me.GB_Main.Controls.Add(Me.txt_TownCityDistrict)
        Me.GB_Main.Controls.Add(Me.lbl_StateUnionTerritory)
        Me.GB_Main.Controls.Add(Me.txt_PinCode)
        Me.GB_Main.Controls.Add(Me.lbl_GroupName)
        Me.GB_Main.Controls.Add(Me.txt_GroupName)
        Me.GB_Main.Location = New System.Drawing.Point(6, 31)
        Me.GB_Main.Name = "GB_Main"
        Me.GB_Main.Size = New System.Drawing.Size(797, 602)
        Me.GB_Main.TabIndex = 1
        Me.GB_Main.TabStop = False
        '
        'lbl_FileNo
        '
        Me.lbl_FileNo.AutoSize = True
        Me.lbl_FileNo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_FileNo.Location = New System.Drawing.Point(4, 10)
        Me.lbl_FileNo.Name = "lbl_FileNo"
        Me.lbl_FileNo.Size = New System.Drawing.Size(71, 20)
        Me.lbl_FileNo.TabIndex = 0
        Me.lbl_FileNo.Text = "File No"
        '
        'txt_FileNo
        '
        Me.txt_FileNo.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_FileNo.BackColor = System.Drawing.Color.White
        Me.txt_FileNo.Backcolor1 = System.Drawing.Color.White
        Me.txt_FileNo.ConnectToListView = False
        Me.txt_FileNo.CustomInputTypeString = Nothing
        Me.txt_FileNo.EnterColor = System.Drawing.Color.White
        Me.txt_FileNo.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_FileNo.EnterForeColor = System.Drawing.Color.Black
        Me.txt_FileNo.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_FileNo.ForeColor = System.Drawing.Color.Black
        Me.txt_FileNo.HelpString = ""
        Me.txt_FileNo.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL
        Me.txt_FileNo.IsValidated = False
        Me.txt_FileNo.LeaveColor = System.Drawing.Color.White
        Me.txt_FileNo.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_FileNo.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_FileNo.ListView = Nothing
        Me.txt_FileNo.Location = New System.Drawing.Point(117, 159)
        Me.txt_FileNo.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_FileNo.MandatoryField = False
        Me.txt_FileNo.Max = 0R
        Me.txt_FileNo.MaxLength = 32767
        Me.txt_FileNo.Min = 0R
        Me.txt_FileNo.Name = "txt_FileNo"
        Me.txt_FileNo.OnEnterBackMoveFocus = False
        Me.txt_FileNo.OnLeftRightMoveFocus = False
        Me.txt_FileNo.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PRECISION_AUTO
        Me.txt_FileNo.RegularExpression = Nothing
        Me.txt_FileNo.RegularExpressionErrorMessage = Nothing
        Me.txt_FileNo.SearchColumnIndex = 0
        Me.txt_FileNo.ShowHelp = False
        Me.txt_FileNo.ShowMessage = False
        Me.txt_FileNo.Size = New System.Drawing.Size(151, 25)
        Me.txt_FileNo.TabIndex = 24
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnClose)
        Me.GroupBox1.Controls.Add(Me.btnSave)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 540)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(784, 59)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(472, 14)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(99, 32)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(335, 14)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(98, 32)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'lbl_ListHeading
        '
        Me.lbl_ListHeading.AutoSize = True
        Me.lbl_ListHeading.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ListHeading.Location = New System.Drawing.Point(39, 24)
        Me.lbl_ListHeading.Name = "lbl_ListHeading"
        Me.lbl_ListHeading.Size = New System.Drawing.Size(99, 17)
        Me.lbl_ListHeading.TabIndex = 36
        Me.lbl_ListHeading.Text = "Company List"
        '
        'lst_GrpMaster
        '
        Me.lst_GrpMaster.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.SLNo, Me.GroupName, Me.StateName, Me.Id})
        Me.lst_GrpMaster.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lst_GrpMaster.FullRowSelect = True
        Me.lst_GrpMaster.HideSelection = False
        Me.lst_GrpMaster.Location = New System.Drawing.Point(28, 174)
        Me.lst_GrpMaster.Name = "lst_GrpMaster"
        Me.lst_GrpMaster.Scrollable = True
        Me.lst_GrpMaster.ShowGroups = False
        Me.lst_GrpMaster.Size = New System.Drawing.Size(749, 355)
        Me.lst_GrpMaster.TabIndex = 35
        Me.lst_GrpMaster.UseCompatibleStateImageBehavior = False
        Me.lst_GrpMaster.View = System.Windows.Forms.View.Details
        '
        'SLNo
        '
        Me.SLNo.Text = "S.No"
        Me.SLNo.Width = 72
        '
        'GroupName
        '
        Me.GroupName.Text = "GroupName"
        Me.GroupName.Width = 172
        '
        'StateName
        '
        Me.StateName.Text = "StateName"
        Me.StateName.Width = 167
        '
        'Id
        '
        Me.Id.Text = "Id"
        Me.Id.Width = 110
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 17)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Group List"
        '
        'lbl_PhoneMobileNo
        '
        Me.lbl_PhoneMobileNo.AutoSize = True
        Me.lbl_PhoneMobileNo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PhoneMobileNo.Location = New System.Drawing.Point(403, 39)
        Me.lbl_PhoneMobileNo.Name = "lbl_PhoneMobileNo"
        Me.lbl_PhoneMobileNo.Size = New System.Drawing.Size(140, 20)
        Me.lbl_PhoneMobileNo.TabIndex = 20
        Me.lbl_PhoneMobileNo.Text = "Phone/Mobile No"
        '
        'txt_PhoneMobileNo
        '
        Me.txt_PhoneMobileNo.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_PhoneMobileNo.BackColor = System.Drawing.Color.White
        Me.txt_PhoneMobileNo.Backcolor1 = System.Drawing.Color.White
        Me.txt_PhoneMobileNo.ConnectToListView = False
        Me.txt_PhoneMobileNo.CustomInputTypeString = Nothing
        Me.txt_PhoneMobileNo.EnterColor = System.Drawing.Color.White
        Me.txt_PhoneMobileNo.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_PhoneMobileNo.EnterForeColor = System.Drawing.Color.Black
        Me.txt_PhoneMobileNo.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_PhoneMobileNo.ForeColor = System.Drawing.Color.Black
        Me.txt_PhoneMobileNo.HelpString = ""
        Me.txt_PhoneMobileNo.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL
        Me.txt_PhoneMobileNo.IsValidated = False
        Me.txt_PhoneMobileNo.LeaveColor = System.Drawing.Color.White
        Me.txt_PhoneMobileNo.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_PhoneMobileNo.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_PhoneMobileNo.ListView = Nothing
        Me.txt_PhoneMobileNo.Location = New System.Drawing.Point(594, 30)
        Me.txt_PhoneMobileNo.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_PhoneMobileNo.MandatoryField = False
        Me.txt_PhoneMobileNo.Max = 0R
        Me.txt_PhoneMobileNo.MaxLength = 32767
        Me.txt_PhoneMobileNo.Min = 0R
        Me.txt_PhoneMobileNo.Name = "txt_PhoneMobileNo"
        Me.txt_PhoneMobileNo.OnEnterBackMoveFocus = False
        Me.txt_PhoneMobileNo.OnLeftRightMoveFocus = False
        Me.txt_PhoneMobileNo.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PRECISION_AUTO
        Me.txt_PhoneMobileNo.RegularExpression = Nothing
        Me.txt_PhoneMobileNo.RegularExpressionErrorMessage = Nothing
        Me.txt_PhoneMobileNo.SearchColumnIndex = 0
        Me.txt_PhoneMobileNo.ShowHelp = False
        Me.txt_PhoneMobileNo.ShowMessage = False
        Me.txt_PhoneMobileNo.Size = New System.Drawing.Size(151, 25)
        Me.txt_PhoneMobileNo.TabIndex = 21
        '
        'lbl_STDCode
        '
        Me.lbl_STDCode.AutoSize = True
        Me.lbl_STDCode.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_STDCode.Location = New System.Drawing.Point(403, 123)
        Me.lbl_STDCode.Name = "lbl_STDCode"
        Me.lbl_STDCode.Size = New System.Drawing.Size(83, 20)
        Me.lbl_STDCode.TabIndex = 18
        Me.lbl_STDCode.Text = "STD Code"
        '
        'cmb_State
        '
        Me.cmb_State.BackColor = System.Drawing.Color.White
        ToolTip1.BackColor = CType(16316664, Long)
        ToolTip1.Centered = False
        ToolTip1.DelayTime = 0
        ToolTip1.ForeColor = CType(0, Long)
        ToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.ttLogoIcon
        ToolTip1.PopupOnDemand = False
        ToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttNormal
        ToolTip1.TipFont = Nothing
        ToolTip1.TipText = Nothing
        ToolTip1.Title = Nothing
        ToolTip1.VisibleTime = 0
        Me.cmb_State.BaloonToolTip = ToolTip1
        Me.cmb_State.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_State.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_State.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_State.ForeColor = System.Drawing.Color.Black
        Me.cmb_State.FormattingEnabled = False
        Me.cmb_State.Items.AddRange(New Object() {"(None)", "ANDAMAN AND NICOBAR ISLANDS"})
        Me.cmb_State.LeaveColor = System.Drawing.Color.White
        Me.cmb_State.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_State.Location = New System.Drawing.Point(594, 81)
        Me.cmb_State.Name = "cmb_State"
        Me.cmb_State.OnLeftRightMoveFocus = False
        Me.cmb_State.Size = New System.Drawing.Size(186, 24)
        Me.cmb_State.TabIndex = 13
        '
        'lbl_PinCode
        '
        Me.lbl_PinCode.AutoSize = True
        Me.lbl_PinCode.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PinCode.Location = New System.Drawing.Point(404, 112)
        Me.lbl_PinCode.Name = "lbl_PinCode"
        Me.lbl_PinCode.Size = New System.Drawing.Size(73, 20)
        Me.lbl_PinCode.TabIndex = 14
        Me.lbl_PinCode.Text = "Pin Code"
        '
        'txt_STDCode
        '
        Me.txt_STDCode.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_STDCode.BackColor = System.Drawing.Color.White
        Me.txt_STDCode.Backcolor1 = System.Drawing.Color.White
        Me.txt_STDCode.ConnectToListView = False
        Me.txt_STDCode.CustomInputTypeString = Nothing
        Me.txt_STDCode.EnterColor = System.Drawing.Color.White
        Me.txt_STDCode.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_STDCode.EnterForeColor = System.Drawing.Color.Black
        Me.txt_STDCode.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_STDCode.ForeColor = System.Drawing.Color.Black
        Me.txt_STDCode.HelpString = ""
        Me.txt_STDCode.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL
        Me.txt_STDCode.IsValidated = False
        Me.txt_STDCode.LeaveColor = System.Drawing.Color.White
        Me.txt_STDCode.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_STDCode.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_STDCode.ListView = Nothing
        Me.txt_STDCode.Location = New System.Drawing.Point(601, 119)
        Me.txt_STDCode.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_STDCode.MandatoryField = False
        Me.txt_STDCode.Max = 0R
        Me.txt_STDCode.MaxLength = 32767
        Me.txt_STDCode.Min = 0R
        Me.txt_STDCode.Name = "txt_STDCode"
        Me.txt_STDCode.OnEnterBackMoveFocus = False
        Me.txt_STDCode.OnLeftRightMoveFocus = False
        Me.txt_STDCode.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PRECISION_AUTO
        Me.txt_STDCode.RegularExpression = Nothing
        Me.txt_STDCode.RegularExpressionErrorMessage = Nothing
        Me.txt_STDCode.SearchColumnIndex = 0
        Me.txt_STDCode.ShowHelp = False
        Me.txt_STDCode.ShowMessage = False
        Me.txt_STDCode.Size = New System.Drawing.Size(151, 25)
        Me.txt_STDCode.TabIndex = 19
        '
        'lbl_WardCircleRange
        '
        Me.lbl_WardCircleRange.AutoSize = True
        Me.lbl_WardCircleRange.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_WardCircleRange.Location = New System.Drawing.Point(12, 109)
        Me.lbl_WardCircleRange.Name = "lbl_WardCircleRange"
        Me.lbl_WardCircleRange.Size = New System.Drawing.Size(118, 20)
        Me.lbl_WardCircleRange.TabIndex = 9
        Me.lbl_WardCircleRange.Text = "Circle(Range)"
        '
        'txt_WardCircleRange
        '
        Me.txt_WardCircleRange.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_WardCircleRange.BackColor = System.Drawing.Color.White
        Me.txt_WardCircleRange.Backcolor1 = System.Drawing.Color.White
        Me.txt_WardCircleRange.ConnectToListView = False
        Me.txt_WardCircleRange.CustomInputTypeString = Nothing
        Me.txt_WardCircleRange.EnterColor = System.Drawing.Color.White
        Me.txt_WardCircleRange.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_WardCircleRange.EnterForeColor = System.Drawing.Color.Black
        Me.txt_WardCircleRange.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_WardCircleRange.ForeColor = System.Drawing.Color.Black
        Me.txt_WardCircleRange.HelpString = ""
        Me.txt_WardCircleRange.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL
        Me.txt_WardCircleRange.IsValidated = False
        Me.txt_WardCircleRange.LeaveColor = System.Drawing.Color.White
        Me.txt_WardCircleRange.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_WardCircleRange.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_WardCircleRange.ListView = Nothing
        Me.txt_WardCircleRange.Location = New System.Drawing.Point(117, 100)
        Me.txt_WardCircleRange.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_WardCircleRange.MandatoryField = False
        Me.txt_WardCircleRange.Max = 0R
        Me.txt_WardCircleRange.MaxLength = 32767
        Me.txt_WardCircleRange.Min = 0R
        Me.txt_WardCircleRange.Name = "txt_WardCircleRange"
        Me.txt_WardCircleRange.OnEnterBackMoveFocus = False
        Me.txt_WardCircleRange.OnLeftRightMoveFocus = False
        Me.txt_WardCircleRange.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PRECISION_AUTO
        Me.txt_WardCircleRange.RegularExpression = Nothing
        Me.txt_WardCircleRange.RegularExpressionErrorMessage = Nothing
        Me.txt_WardCircleRange.SearchColumnIndex = 0
        Me.txt_WardCircleRange.ShowHelp = False
        Me.txt_WardCircleRange.ShowMessage = False
        Me.txt_WardCircleRange.Size = New System.Drawing.Size(151, 25)
        Me.txt_WardCircleRange.TabIndex = 10
        '
        'lbl_Email
        '
        Me.lbl_Email.AutoSize = True
        Me.lbl_Email.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Email.Location = New System.Drawing.Point(404, 9)
        Me.lbl_Email.Name = "lbl_Email"
        Me.lbl_Email.Size = New System.Drawing.Size(48, 20)
        Me.lbl_Email.TabIndex = 21
        Me.lbl_Email.Text = "Email"
        '
        'txt_Email
        '
        Me.txt_Email.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_Email.BackColor = System.Drawing.Color.White
        Me.txt_Email.Backcolor1 = System.Drawing.Color.White
        Me.txt_Email.ConnectToListView = False
        Me.txt_Email.CustomInputTypeString = Nothing
        Me.txt_Email.EnterColor = System.Drawing.Color.White
        Me.txt_Email.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Email.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Email.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Email.ForeColor = System.Drawing.Color.Black
        Me.txt_Email.HelpString = ""
        Me.txt_Email.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL
        Me.txt_Email.IsValidated = False
        Me.txt_Email.LeaveColor = System.Drawing.Color.White
        Me.txt_Email.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Email.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Email.ListView = Nothing
        Me.txt_Email.Location = New System.Drawing.Point(594, 60)
        Me.txt_Email.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Email.MandatoryField = False
        Me.txt_Email.Max = 0R
        Me.txt_Email.MaxLength = 32767
        Me.txt_Email.Min = 0R
        Me.txt_Email.Name = "txt_Email"
        Me.txt_Email.OnEnterBackMoveFocus = False
        Me.txt_Email.OnLeftRightMoveFocus = False
        Me.txt_Email.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PRECISION_AUTO
        Me.txt_Email.RegularExpression = Nothing
        Me.txt_Email.RegularExpressionErrorMessage = Nothing
        Me.txt_Email.SearchColumnIndex = 0
        Me.txt_Email.ShowHelp = False
        Me.txt_Email.ShowMessage = False
        Me.txt_Email.Size = New System.Drawing.Size(151, 25)
        Me.txt_Email.TabIndex = 22
        '
        'lbl_HouseFlatDoorBlock
        '
        Me.lbl_HouseFlatDoorBlock.AutoSize = True
        Me.lbl_HouseFlatDoorBlock.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_HouseFlatDoorBlock.Location = New System.Drawing.Point(12, 50)
        Me.lbl_HouseFlatDoorBlock.Name = "lbl_HouseFlatDoorBlock"
        Me.lbl_HouseFlatDoorBlock.Size = New System.Drawing.Size(151, 20)
        Me.lbl_HouseFlatDoorBlock.TabIndex = 0
        Me.lbl_HouseFlatDoorBlock.Text = "House/Flat/Door/Block"
        '
        'txt_HouseFlatDoorBlock
        '
        Me.txt_HouseFlatDoorBlock.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_HouseFlatDoorBlock.BackColor = System.Drawing.Color.White
        Me.txt_HouseFlatDoorBlock.Backcolor1 = System.Drawing.Color.White
        Me.txt_HouseFlatDoorBlock.ConnectToListView = False
        Me.txt_HouseFlatDoorBlock.CustomInputTypeString = Nothing
        Me.txt_HouseFlatDoorBlock.EnterColor = System.Drawing.Color.White
        Me.txt_HouseFlatDoorBlock.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_HouseFlatDoorBlock.EnterForeColor = System.Drawing.Color.Black
        Me.txt_HouseFlatDoorBlock.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_HouseFlatDoorBlock.ForeColor = System.Drawing.Color.Black
        Me.txt_HouseFlatDoorBlock.HelpString = ""
        Me.txt_HouseFlatDoorBlock.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL
        Me.txt_HouseFlatDoorBlock.IsValidated = False
        Me.txt_HouseFlatDoorBlock.LeaveColor = System.Drawing.Color.White
        Me.txt_HouseFlatDoorBlock.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_HouseFlatDoorBlock.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_HouseFlatDoorBlock.ListView = Nothing
        Me.txt_HouseFlatDoorBlock.Location = New System.Drawing.Point(117, 41)
        Me.txt_HouseFlatDoorBlock.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_HouseFlatDoorBlock.MandatoryField = False
        Me.txt_HouseFlatDoorBlock.Max = 0R
        Me.txt_HouseFlatDoorBlock.MaxLength = 32767
        Me.txt_HouseFlatDoorBlock.Min = 0R
        Me.txt_HouseFlatDoorBlock.Name = "txt_HouseFlatDoorBlock"
        Me.txt_HouseFlatDoorBlock.OnEnterBackMoveFocus = False
        Me.txt_HouseFlatDoorBlock.OnLeftRightMoveFocus = False
        Me.txt_HouseFlatDoorBlock.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PRECISION_AUTO
        Me.txt_HouseFlatDoorBlock.RegularExpression = Nothing
        Me.txt_HouseFlatDoorBlock.RegularExpressionErrorMessage = Nothing
        Me.txt_HouseFlatDoorBlock.SearchColumnIndex = 0
        Me.txt_HouseFlatDoorBlock.ShowHelp = False
        Me.txt_HouseFlatDoorBlock.ShowMessage = False
        Me.txt_HouseFlatDoorBlock.Size = New System.Drawing.Size(151, 25)
        Me.txt_HouseFlatDoorBlock.TabIndex = 1
        '
        'lbl_PermisesBuilding
        '
        Me.lbl_PermisesBuilding.AutoSize = True
        Me.lbl_PermisesBuilding.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PermisesBuilding.Location = New System.Drawing.Point(12, 79)
        Me.lbl_PermisesBuilding.Name = "lbl_PermisesBuilding"
        Me.lbl_PermisesBuilding.Size = New System.Drawing.Size(151, 20)
        Me.lbl_PermisesBuilding.TabIndex = 2
        Me.lbl_PermisesBuilding.Text = "Premises/Building"
        '
        'txt_PermisesBuilding
        '
        Me.txt_PermisesBuilding.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_PermisesBuilding.BackColor = System.Drawing.Color.White
        Me.txt_PermisesBuilding.Backcolor1 = System.Drawing.Color.White
        Me.txt_PermisesBuilding.ConnectToListView = False
        Me.txt_PermisesBuilding.CustomInputTypeString = Nothing
        Me.txt_PermisesBuilding.EnterColor = System.Drawing.Color.White
        Me.txt_PermisesBuilding.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_PermisesBuilding.EnterForeColor = System.Drawing.Color.Black
        Me.txt_PermisesBuilding.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_PermisesBuilding.ForeColor = System.Drawing.Color.Black
        Me.txt_PermisesBuilding.HelpString = ""
        Me.txt_PermisesBuilding.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL
        Me.txt_PermisesBuilding.IsValidated = False
        Me.txt_PermisesBuilding.LeaveColor = System.Drawing.Color.White
        Me.txt_PermisesBuilding.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_PermisesBuilding.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_PermisesBuilding.ListView = Nothing
        Me.txt_PermisesBuilding.Location = New System.Drawing.Point(117, 70)
        Me.txt_PermisesBuilding.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_PermisesBuilding.MandatoryField = False
        Me.txt_PermisesBuilding.Max = 0R
        Me.txt_PermisesBuilding.MaxLength = 32767
        Me.txt_PermisesBuilding.Min = 0R
        Me.txt_PermisesBuilding.Name = "txt_PermisesBuilding"
        Me.txt_PermisesBuilding.OnEnterBackMoveFocus = False
        Me.txt_PermisesBuilding.OnLeftRightMoveFocus = False
        Me.txt_PermisesBuilding.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PRECISION_AUTO
        Me.txt_PermisesBuilding.RegularExpression = Nothing
        Me.txt_PermisesBuilding.RegularExpressionErrorMessage = Nothing
        Me.txt_PermisesBuilding.SearchColumnIndex = 0
        Me.txt_PermisesBuilding.ShowHelp = False
        Me.txt_PermisesBuilding.ShowMessage = False
        Me.txt_PermisesBuilding.Size = New System.Drawing.Size(151, 25)
        Me.txt_PermisesBuilding.TabIndex = 3
        '
        'lbl_RoadStreatPostoffice
        '
        Me.lbl_RoadStreatPostoffice.AutoSize = True
        Me.lbl_RoadStreatPostoffice.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_RoadStreatPostoffice.Location = New System.Drawing.Point(12, 138)
        Me.lbl_RoadStreatPostoffice.Name = "lbl_RoadStreatPostoffice"
        Me.lbl_RoadStreatPostoffice.Size = New System.Drawing.Size(150, 20)
        Me.lbl_RoadStreatPostoffice.TabIndex = 4
        Me.lbl_RoadStreatPostoffice.Text = "Road/Streat/Post Office"
        '
        'txt_RoadStreatPostoffice
        '
        Me.txt_RoadStreatPostoffice.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_RoadStreatPostoffice.BackColor = System.Drawing.Color.White
        Me.txt_RoadStreatPostoffice.Backcolor1 = System.Drawing.Color.White
        Me.txt_RoadStreatPostoffice.ConnectToListView = False
        Me.txt_RoadStreatPostoffice.CustomInputTypeString = Nothing
        Me.txt_RoadStreatPostoffice.EnterColor = System.Drawing.Color.White
        Me.txt_RoadStreatPostoffice.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_RoadStreatPostoffice.EnterForeColor = System.Drawing.Color.Black
        Me.txt_RoadStreatPostoffice.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_RoadStreatPostoffice.ForeColor = System.Drawing.Color.Black
        Me.txt_RoadStreatPostoffice.HelpString = ""
        Me.txt_RoadStreatPostoffice.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL
        Me.txt_RoadStreatPostoffice.IsValidated = False
        Me.txt_RoadStreatPostoffice.LeaveColor = System.Drawing.Color.White
        Me.txt_RoadStreatPostoffice.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_RoadStreatPostoffice.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_RoadStreatPostoffice.ListView = Nothing
        Me.txt_RoadStreatPostoffice.Location = New System.Drawing.Point(117, 129)
        Me.txt_RoadStreatPostoffice.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_RoadStreatPostoffice.MandatoryField = False
        Me.txt_RoadStreatPostoffice.Max = 0R
        Me.txt_RoadStreatPostoffice.MaxLength = 32767
        Me.txt_RoadStreatPostoffice.Min = 0R
        Me.txt_RoadStreatPostoffice.Name = "txt_RoadStreatPostoffice"
        Me.txt_RoadStreatPostoffice.OnEnterBackMoveFocus = False
        Me.txt_RoadStreatPostoffice.OnLeftRightMoveFocus = False
        Me.txt_RoadStreatPostoffice.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PRECISION_AUTO
        Me.txt_RoadStreatPostoffice.RegularExpression = Nothing
        Me.txt_RoadStreatPostoffice.RegularExpressionErrorMessage = Nothing
        Me.txt_RoadStreatPostoffice.SearchColumnIndex = 0
        Me.txt_RoadStreatPostoffice.ShowHelp = False
        Me.txt_RoadStreatPostoffice.ShowMessage = False
        Me.txt_RoadStreatPostoffice.Size = New System.Drawing.Size(151, 25)
        Me.txt_RoadStreatPostoffice.TabIndex = 5
        '
        'lbl_AReaLocalitySubdivision
        '
        Me.lbl_AReaLocalitySubdivision.AutoSize = True
        Me.lbl_AReaLocalitySubdivision.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AReaLocalitySubdivision.Location = New System.Drawing.Point(403, 39)
        Me.lbl_AReaLocalitySubdivision.Name = "lbl_AReaLocalitySubdivision"
        Me.lbl_AReaLocalitySubdivision.Size = New System.Drawing.Size(185, 20)
        Me.lbl_AReaLocalitySubdivision.TabIndex = 6
        Me.lbl_AReaLocalitySubdivision.Text = "AReaLocalitySubdivision"
        '
        'txt_AReaLocalitySubdivision
        '
        Me.txt_AReaLocalitySubdivision.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_AReaLocalitySubdivision.BackColor = System.Drawing.Color.White
        Me.txt_AReaLocalitySubdivision.Backcolor1 = System.Drawing.Color.White
        Me.txt_AReaLocalitySubdivision.ConnectToListView = False
        Me.txt_AReaLocalitySubdivision.CustomInputTypeString = Nothing
        Me.txt_AReaLocalitySubdivision.EnterColor = System.Drawing.Color.White
        Me.txt_AReaLocalitySubdivision.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_AReaLocalitySubdivision.EnterForeColor = System.Drawing.Color.Black
        Me.txt_AReaLocalitySubdivision.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_AReaLocalitySubdivision.ForeColor = System.Drawing.Color.Black
        Me.txt_AReaLocalitySubdivision.HelpString = ""
        Me.txt_AReaLocalitySubdivision.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL
        Me.txt_AReaLocalitySubdivision.IsValidated = False
        Me.txt_AReaLocalitySubdivision.LeaveColor = System.Drawing.Color.White
        Me.txt_AReaLocalitySubdivision.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_AReaLocalitySubdivision.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_AReaLocalitySubdivision.ListView = Nothing
        Me.txt_AReaLocalitySubdivision.Location = New System.Drawing.Point(594, 30)
        Me.txt_AReaLocalitySubdivision.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_AReaLocalitySubdivision.MandatoryField = False
        Me.txt_AReaLocalitySubdivision.Max = 0R
        Me.txt_AReaLocalitySubdivision.MaxLength = 32767
        Me.txt_AReaLocalitySubdivision.Min = 0R
        Me.txt_AReaLocalitySubdivision.Name = "txt_AReaLocalitySubdivision"
        Me.txt_AReaLocalitySubdivision.OnEnterBackMoveFocus = False
        Me.txt_AReaLocalitySubdivision.OnLeftRightMoveFocus = False
        Me.txt_AReaLocalitySubdivision.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PRECISION_AUTO
        Me.txt_AReaLocalitySubdivision.RegularExpression = Nothing
        Me.txt_AReaLocalitySubdivision.RegularExpressionErrorMessage = Nothing
        Me.txt_AReaLocalitySubdivision.SearchColumnIndex = 0
        Me.txt_AReaLocalitySubdivision.ShowHelp = False
        Me.txt_AReaLocalitySubdivision.ShowMessage = False
        Me.txt_AReaLocalitySubdivision.Size = New System.Drawing.Size(151, 25)
        Me.txt_AReaLocalitySubdivision.TabIndex = 7
        '
        'lbl_TownCityDistrict
        '
        Me.lbl_TownCityDistrict.AutoSize = True
        Me.lbl_TownCityDistrict.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TownCityDistrict.Location = New System.Drawing.Point(403, 61)
        Me.lbl_TownCityDistrict.Name = "lbl_TownCityDistrict"
        Me.lbl_TownCityDistrict.Size = New System.Drawing.Size(125, 20)
        Me.lbl_TownCityDistrict.TabIndex = 8
        Me.lbl_TownCityDistrict.Text = "Town/City/District"
        '
        'txt_TownCityDistrict
        '
        Me.txt_TownCityDistrict.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_TownCityDistrict.BackColor = System.Drawing.Color.White
        Me.txt_TownCityDistrict.Backcolor1 = System.Drawing.Color.White
        Me.txt_TownCityDistrict.ConnectToListView = False
        Me.txt_TownCityDistrict.CustomInputTypeString = Nothing
        Me.txt_TownCityDistrict.EnterColor = System.Drawing.Color.White
        Me.txt_TownCityDistrict.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_TownCityDistrict.EnterForeColor = System.Drawing.Color.Black
        Me.txt_TownCityDistrict.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_TownCityDistrict.ForeColor = System.Drawing.Color.Black
        Me.txt_TownCityDistrict.HelpString = ""
        Me.txt_TownCityDistrict.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL
        Me.txt_TownCityDistrict.IsValidated = False
        Me.txt_TownCityDistrict.LeaveColor = System.Drawing.Color.White
        Me.txt_TownCityDistrict.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_TownCityDistrict.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_TownCityDistrict.ListView = Nothing
        Me.txt_TownCityDistrict.Location = New System.Drawing.Point(594, 60)
        Me.txt_TownCityDistrict.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_TownCityDistrict.MandatoryField = False
        Me.txt_TownCityDistrict.Max = 0R
        Me.txt_TownCityDistrict.MaxLength = 32767
        Me.txt_TownCityDistrict.Min = 0R
        Me.txt_TownCityDistrict.Name = "txt_TownCityDistrict"
        Me.txt_TownCityDistrict.OnEnterBackMoveFocus = False
        Me.txt_TownCityDistrict.OnLeftRightMoveFocus = False
        Me.txt_TownCityDistrict.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PRECISION_AUTO
        Me.txt_TownCityDistrict.RegularExpression = Nothing
        Me.txt_TownCityDistrict.RegularExpressionErrorMessage = Nothing
        Me.txt_TownCityDistrict.SearchColumnIndex = 0
        Me.txt_TownCityDistrict.ShowHelp = False
        Me.txt_TownCityDistrict.ShowMessage = False
        Me.txt_TownCityDistrict.Size = New System.Drawing.Size(151, 25)
        Me.txt_TownCityDistrict.TabIndex = 9
        '
        'lbl_StateUnionTerritory
        '
        Me.lbl_StateUnionTerritory.AutoSize = True
        Me.lbl_StateUnionTerritory.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_StateUnionTerritory.Location = New System.Drawing.Point(403, 84)
        Me.lbl_StateUnionTerritory.Name = "lbl_StateUnionTerritory"
        Me.lbl_StateUnionTerritory.Size = New System.Drawing.Size(142, 20)
        Me.lbl_StateUnionTerritory.TabIndex = 10
        Me.lbl_StateUnionTerritory.Text = "State/Union Territory"
        '
        'txt_PinCode
        '
        Me.txt_PinCode.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_PinCode.BackColor = System.Drawing.Color.White
        Me.txt_PinCode.Backcolor1 = System.Drawing.Color.White
        Me.txt_PinCode.ConnectToListView = False
        Me.txt_PinCode.CustomInputTypeString = Nothing
        Me.txt_PinCode.EnterColor = System.Drawing.Color.White
        Me.txt_PinCode.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_PinCode.EnterForeColor = System.Drawing.Color.Black
        Me.txt_PinCode.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_PinCode.ForeColor = System.Drawing.Color.Black
        Me.txt_PinCode.HelpString = ""
        Me.txt_PinCode.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL
        Me.txt_PinCode.IsValidated = False
        Me.txt_PinCode.LeaveColor = System.Drawing.Color.White
        Me.txt_PinCode.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_PinCode.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_PinCode.ListView = Nothing
        Me.txt_PinCode.Location = New System.Drawing.Point(594, 90)
        Me.txt_PinCode.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_PinCode.MandatoryField = False
        Me.txt_PinCode.Max = 0R
        Me.txt_PinCode.MaxLength = 32767
        Me.txt_PinCode.Min = 0R
        Me.txt_PinCode.Name = "txt_PinCode"
        Me.txt_PinCode.OnEnterBackMoveFocus = False
        Me.txt_PinCode.OnLeftRightMoveFocus = False
        Me.txt_PinCode.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PRECISION_AUTO
        Me.txt_PinCode.RegularExpression = Nothing
        Me.txt_PinCode.RegularExpressionErrorMessage = Nothing
        Me.txt_PinCode.SearchColumnIndex = 0
        Me.txt_PinCode.ShowHelp = False
        Me.txt_PinCode.ShowMessage = False
        Me.txt_PinCode.Size = New System.Drawing.Size(151, 25)
        Me.txt_PinCode.TabIndex = 11
        Me.txt_PinCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_GroupName
        '
        Me.lbl_GroupName.AutoSize = True
        Me.lbl_GroupName.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_GroupName.Location = New System.Drawing.Point(405, 14)
        Me.lbl_GroupName.Name = "lbl_GroupName"
        Me.lbl_GroupName.Size = New System.Drawing.Size(91, 17)
        Me.lbl_GroupName.TabIndex = 12
        Me.lbl_GroupName.Text = "Company"
        '
        'txt_GroupName
        '
        Me.txt_GroupName.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_GroupName.BackColor = System.Drawing.Color.White
        Me.txt_GroupName.Backcolor1 = System.Drawing.Color.White
        Me.txt_GroupName.ConnectToListView = False
        Me.txt_GroupName.CustomInputTypeString = Nothing
        Me.txt_GroupName.EnterColor = System.Drawing.Color.White
        Me.txt_GroupName.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_GroupName.EnterForeColor = System.Drawing.Color.Black
        Me.txt_GroupName.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_GroupName.ForeColor = System.Drawing.Color.Black
        Me.txt_GroupName.HelpString = ""
        Me.txt_GroupName.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL
        Me.txt_GroupName.IsValidated = False
        Me.txt_GroupName.LeaveColor = System.Drawing.Color.White
        Me.txt_GroupName.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_GroupName.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_GroupName.ListView = Nothing
        Me.txt_GroupName.Location = New System.Drawing.Point(601, 11)
        Me.txt_GroupName.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_GroupName.MandatoryField = False
        Me.txt_GroupName.Max = 0R
        Me.txt_GroupName.MaxLength = 32767
        Me.txt_GroupName.Min = 0R
        Me.txt_GroupName.Name = "txt_GroupName"
        Me.txt_GroupName.OnEnterBackMoveFocus = False
        Me.txt_GroupName.OnLeftRightMoveFocus = False
        Me.txt_GroupName.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.PRECISION_AUTO
        Me.txt_GroupName.RegularExpression = Nothing
        Me.txt_GroupName.RegularExpressionErrorMessage = Nothing
        Me.txt_GroupName.SearchColumnIndex = 0
        Me.txt_GroupName.ShowHelp = False
        Me.txt_GroupName.ShowMessage = False
        Me.txt_GroupName.Size = New System.Drawing.Size(183, 25)
        Me.txt_GroupName.TabIndex = 13
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Red
        Me.Label63.Location = New System.Drawing.Point(750, 14)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(17, 17)
        Me.Label63.TabIndex = 81
        Me.Label63.Text = "*"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(8, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 20)
        Me.Label2.TabIndex = 82
        Me.Label2.Text = "*"
        '
        'frm_GroupMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(810, 646)
        Me.Controls.Add(Me.GB_Main)
        Me.Controls.Add(Me.lbl_CompanyGroupInformation)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_GroupMaster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Company Info"
        Me.GB_Main.ResumeLayout(False)
        Me.GB_Main.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_CompanyGroupInformation As System.Windows.Forms.Label
    Friend WithEvents GB_Main As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_WardCircleRange As System.Windows.Forms.Label
    Friend WithEvents txt_WardCircleRange As WebControl.WebTextBox
    Friend WithEvents lbl_Email As System.Windows.Forms.Label
    Friend WithEvents txt_Email As WebControl.WebTextBox
    Friend WithEvents lbl_HouseFlatDoorBlock As System.Windows.Forms.Label
    Friend WithEvents txt_HouseFlatDoorBlock As WebControl.WebTextBox
    Friend WithEvents lbl_PermisesBuilding As System.Windows.Forms.Label
    Friend WithEvents txt_PermisesBuilding As WebControl.WebTextBox
    Friend WithEvents lbl_RoadStreatPostoffice As System.Windows.Forms.Label
    Friend WithEvents txt_RoadStreatPostoffice As WebControl.WebTextBox
    Friend WithEvents lbl_AReaLocalitySubdivision As System.Windows.Forms.Label
    Friend WithEvents txt_AReaLocalitySubdivision As WebControl.WebTextBox
    Friend WithEvents lbl_TownCityDistrict As System.Windows.Forms.Label
    Friend WithEvents txt_TownCityDistrict As WebControl.WebTextBox
    Friend WithEvents lbl_StateUnionTerritory As System.Windows.Forms.Label
    Friend WithEvents txt_PinCode As WebControl.WebTextBox
    Friend WithEvents lbl_GroupName As System.Windows.Forms.Label
    Friend WithEvents txt_GroupName As WebControl.WebTextBox
    Friend WithEvents lbl_PinCode As System.Windows.Forms.Label
    Friend WithEvents txt_STDCode As WebControl.WebTextBox
    Friend WithEvents cmb_State As WebControl.WebCombo
    Friend WithEvents lbl_STDCode As System.Windows.Forms.Label
    Friend WithEvents lbl_PhoneMobileNo As System.Windows.Forms.Label
    Friend WithEvents txt_PhoneMobileNo As WebControl.WebTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lst_GrpMaster As System.Windows.Forms.ListView
    Friend WithEvents Id As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbl_ListHeading As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents StateName As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lbl_FileNo As System.Windows.Forms.Label
    Friend WithEvents txt_FileNo As WebControl.WebTextBox
    Protected WithEvents GroupName As System.Windows.Forms.ColumnHeader
    Protected WithEvents SLNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
End Class
