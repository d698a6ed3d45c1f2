Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Form32_DtlsOfDirector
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
    Private components As IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim CBalloonToolTip3 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmb_Reason = New WebControl.WebCombo
        Me.btn_Close = New System.Windows.Forms.Button
        Me.btn_Add = New System.Windows.Forms.Button
        Me.lbl_Date_To = New System.Windows.Forms.Label
        Me.dtp_Date_From = New System.Windows.Forms.DateTimePicker
        Me.lbl_Date_From = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.grpBox_Confirmed = New System.Windows.Forms.GroupBox
        Me.rdb_Director_pt5 = New WebControl.WebRadioButton
        Me.rdb_MD_pt5 = New WebControl.WebRadioButton
        Me.lbl_Confirmed = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.txt_EmailID = New WebControl.WebTextBox
        Me.txt_NameOfCmpny = New WebControl.WebTextBox
        Me.lbl_EmailID = New System.Windows.Forms.Label
        Me.lbl_NameOfCmpny = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.txt_DIN = New WebControl.WebTextBox
        Me.txt_NameOfDir = New WebControl.WebTextBox
        Me.lbl_DIN = New System.Windows.Forms.Label
        Me.lbl_NameOfDir = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.grpBox_Chrman_ExDir_NonExDir = New System.Windows.Forms.GroupBox
        Me.chk_NonExecDirector = New WebControl.WebCheckBox
        Me.chk_ExecDirector = New WebControl.WebCheckBox
        Me.chk_Chairman = New WebControl.WebCheckBox
        Me.lbl_Chrman_ExDir_NonExDir = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.cmb_Category = New WebControl.WebCombo
        Me.lbl_Category = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.cmb_Designation = New WebControl.WebCombo
        Me.lbl_Designation = New System.Windows.Forms.Label
        Me.dtp_DateOfAppOrChngInDesig = New System.Windows.Forms.DateTimePicker
        Me.lbl_DateOfAppOrChngInDesig = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.grpBox_App_Cess_ChngInDesig = New System.Windows.Forms.GroupBox
        Me.rdb_ChngInDesig = New WebControl.WebRadioButton
        Me.rdb_Appointment = New WebControl.WebRadioButton
        Me.rdb_Cessation = New WebControl.WebRadioButton
        Me.lbl_App_Cess_ChngInDesig = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        Me.grpBox_Confirmed.SuspendLayout()
        Me.grpBox_Chrman_ExDir_NonExDir.SuspendLayout()
        Me.grpBox_App_Cess_ChngInDesig.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.cmb_Reason)
        Me.GroupBox2.Controls.Add(Me.btn_Close)
        Me.GroupBox2.Controls.Add(Me.btn_Add)
        Me.GroupBox2.Controls.Add(Me.lbl_Date_To)
        Me.GroupBox2.Controls.Add(Me.dtp_Date_From)
        Me.GroupBox2.Controls.Add(Me.lbl_Date_From)
        Me.GroupBox2.Controls.Add(Me.Label77)
        Me.GroupBox2.Controls.Add(Me.grpBox_Confirmed)
        Me.GroupBox2.Controls.Add(Me.lbl_Confirmed)
        Me.GroupBox2.Controls.Add(Me.Label79)
        Me.GroupBox2.Controls.Add(Me.Label80)
        Me.GroupBox2.Controls.Add(Me.Label70)
        Me.GroupBox2.Controls.Add(Me.txt_EmailID)
        Me.GroupBox2.Controls.Add(Me.txt_NameOfCmpny)
        Me.GroupBox2.Controls.Add(Me.lbl_EmailID)
        Me.GroupBox2.Controls.Add(Me.lbl_NameOfCmpny)
        Me.GroupBox2.Controls.Add(Me.Label58)
        Me.GroupBox2.Controls.Add(Me.Label59)
        Me.GroupBox2.Controls.Add(Me.txt_DIN)
        Me.GroupBox2.Controls.Add(Me.txt_NameOfDir)
        Me.GroupBox2.Controls.Add(Me.lbl_DIN)
        Me.GroupBox2.Controls.Add(Me.lbl_NameOfDir)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.grpBox_Chrman_ExDir_NonExDir)
        Me.GroupBox2.Controls.Add(Me.lbl_Chrman_ExDir_NonExDir)
        Me.GroupBox2.Controls.Add(Me.Label55)
        Me.GroupBox2.Controls.Add(Me.cmb_Category)
        Me.GroupBox2.Controls.Add(Me.lbl_Category)
        Me.GroupBox2.Controls.Add(Me.Label54)
        Me.GroupBox2.Controls.Add(Me.cmb_Designation)
        Me.GroupBox2.Controls.Add(Me.lbl_Designation)
        Me.GroupBox2.Controls.Add(Me.dtp_DateOfAppOrChngInDesig)
        Me.GroupBox2.Controls.Add(Me.lbl_DateOfAppOrChngInDesig)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Controls.Add(Me.grpBox_App_Cess_ChngInDesig)
        Me.GroupBox2.Controls.Add(Me.lbl_App_Cess_ChngInDesig)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 37)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(747, 703)
        Me.GroupBox2.TabIndex = 199
        Me.GroupBox2.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(5, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(11, 13)
        Me.Label3.TabIndex = 229
        Me.Label3.Text = "*"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(5, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 13)
        Me.Label2.TabIndex = 228
        Me.Label2.Text = "*"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(5, 99)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(11, 13)
        Me.Label10.TabIndex = 227
        Me.Label10.Text = "*"
        '
        'cmb_Reason
        '
        Me.cmb_Reason.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = 0
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 0
        CBalloonToolTip1.ForeColor = 0
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 0
        Me.cmb_Reason.BaloonToolTip = CBalloonToolTip1
        Me.cmb_Reason.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Reason.Enabled = False
        Me.cmb_Reason.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_Reason.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_Reason.ForeColor = System.Drawing.Color.Black
        Me.cmb_Reason.FormattingEnabled = True
        Me.cmb_Reason.LeaveColor = System.Drawing.Color.White
        Me.cmb_Reason.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_Reason.Location = New System.Drawing.Point(336, 207)
        Me.cmb_Reason.Name = "cmb_Reason"
        Me.cmb_Reason.Size = New System.Drawing.Size(352, 21)
        Me.cmb_Reason.TabIndex = 1019
        '
        'btn_Close
        '
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.ButtonImages.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(471, 665)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(69, 27)
        Me.btn_Close.TabIndex = 246
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_Add
        '
        Me.btn_Add.Image = Global.NORROTIA.My.Resources.ButtonImages.add_file
        Me.btn_Add.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Add.Location = New System.Drawing.Point(392, 665)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(69, 27)
        Me.btn_Add.TabIndex = 245
        Me.btn_Add.Text = "Add"
        Me.btn_Add.UseVisualStyleBackColor = True
        '
        'lbl_Date_To
        '
        Me.lbl_Date_To.AutoSize = True
        Me.lbl_Date_To.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Date_To.Location = New System.Drawing.Point(500, 145)
        Me.lbl_Date_To.Name = "lbl_Date_To"
        Me.lbl_Date_To.Size = New System.Drawing.Size(188, 13)
        Me.lbl_Date_To.TabIndex = 244
        Me.lbl_Date_To.Tag = "10"
        Me.lbl_Date_To.Text = "If Vacant of Cessation"
        '
        'dtp_Date_From
        '
        Me.dtp_Date_From.Checked = False
        Me.dtp_Date_From.Enabled = False
        Me.dtp_Date_From.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_Date_From.Location = New System.Drawing.Point(335, 187)
        Me.dtp_Date_From.Name = "dtp_Date_From"
        Me.dtp_Date_From.ShowCheckBox = True
        Me.dtp_Date_From.Size = New System.Drawing.Size(162, 20)
        Me.dtp_Date_From.TabIndex = 243
        '
        'lbl_Date_From
        '
        Me.lbl_Date_From.AutoSize = True
        Me.lbl_Date_From.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Date_From.Location = New System.Drawing.Point(350, 113)
        Me.lbl_Date_From.Name = "lbl_Date_From"
        Me.lbl_Date_From.Size = New System.Drawing.Size(37, 13)
        Me.lbl_Date_From.TabIndex = 242
        Me.lbl_Date_From.Tag = "7"
        Me.lbl_Date_From.Text = "From"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(15, 148)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(316, 13)
        Me.Label77.TabIndex = 241
        Me.Label77.Tag = ""
        Me.Label77.Text = "Whether Appointment or change in designation due to"
        '
        'grpBox_Confirmed
        '
        Me.grpBox_Confirmed.Controls.Add(Me.rdb_Director_pt5)
        Me.grpBox_Confirmed.Controls.Add(Me.rdb_MD_pt5)
        Me.grpBox_Confirmed.Enabled = False
        Me.grpBox_Confirmed.Location = New System.Drawing.Point(336, 127)
        Me.grpBox_Confirmed.Name = "grpBox_Confirmed"
        Me.grpBox_Confirmed.Size = New System.Drawing.Size(353, 42)
        Me.grpBox_Confirmed.TabIndex = 240
        Me.grpBox_Confirmed.TabStop = False
        '
        'rdb_Director_pt5
        '
        Me.rdb_Director_pt5.AutoSize = True
        Me.rdb_Director_pt5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Director_pt5.Location = New System.Drawing.Point(15, 15)
        Me.rdb_Director_pt5.Name = "rdb_Director_pt5"
        Me.rdb_Director_pt5.Size = New System.Drawing.Size(127, 17)
        Me.rdb_Director_pt5.TabIndex = 144
        Me.rdb_Director_pt5.TabStop = False
        Me.rdb_Director_pt5.Tag = ""
        Me.rdb_Director_pt5.Text = "Director"
        Me.rdb_Director_pt5.UseVisualStyleBackColor = True
        '
        'rdb_MD_pt5
        '
        Me.rdb_MD_pt5.AutoSize = True
        Me.rdb_MD_pt5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_MD_pt5.Location = New System.Drawing.Point(191, 15)
        Me.rdb_MD_pt5.Name = "rdb_MD_pt5"
        Me.rdb_MD_pt5.Size = New System.Drawing.Size(126, 17)
        Me.rdb_MD_pt5.TabIndex = 166
        Me.rdb_MD_pt5.TabStop = False
        Me.rdb_MD_pt5.Tag = ""
        Me.rdb_MD_pt5.Text = "Chairman and Executive Director"
        Me.rdb_MD_pt5.UseVisualStyleBackColor = True
        '
        'lbl_Confirmed
        '
        Me.lbl_Confirmed.AutoSize = True
        Me.lbl_Confirmed.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Confirmed.Location = New System.Drawing.Point(15, 130)
        Me.lbl_Confirmed.Name = "lbl_Confirmed"
        Me.lbl_Confirmed.Size = New System.Drawing.Size(138, 13)
        Me.lbl_Confirmed.TabIndex = 239
        Me.lbl_Confirmed.Tag = ""
        Me.lbl_Confirmed.Text = "Category of Directors:*"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(15, 43)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(302, 13)
        Me.Label79.TabIndex = 238
        Me.Label79.Tag = ""
        Me.Label79.Text = "Name of Director as mentioned in the Certificate of DIN:*"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(15, 99)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(119, 13)
        Me.Label80.TabIndex = 237
        Me.Label80.Text = "Name of Company:*"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(15, 71)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(180, 13)
        Me.Label70.TabIndex = 236
        Me.Label70.Text = "Director Identification Number(DIN):"
        '
        'txt_EmailID
        '
        Me.txt_EmailID.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NORMAL_FORMAT
        Me.txt_EmailID.BackColor = System.Drawing.Color.White
        Me.txt_EmailID.Backcolor1 = System.Drawing.Color.White
        Me.txt_EmailID.ConnectToListView = False
        Me.txt_EmailID.CustomInputTypeString = Nothing
        Me.txt_EmailID.EnterColor = System.Drawing.Color.White
        Me.txt_EmailID.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_EmailID.EnterForeColor = System.Drawing.Color.Black
        Me.txt_EmailID.ForeColor = System.Drawing.Color.Black
        Me.txt_EmailID.HelpString = ""
        Me.txt_EmailID.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL
        Me.txt_EmailID.IsValidated = False
        Me.txt_EmailID.LeaveColor = System.Drawing.Color.White
        Me.txt_EmailID.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_EmailID.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_EmailID.ListView = Nothing
        Me.txt_EmailID.Location = New System.Drawing.Point(336, 22)
        Me.txt_EmailID.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_EmailID.MandatoryField = False
        Me.txt_EmailID.Max = CType(1.7976931348623157E+308, Double)
        Me.txt_EmailID.Min = CType(0, Double)
        Me.txt_EmailID.Name = "txt_EmailID"
        Me.txt_EmailID.OnEnterBackMoveFocus = False
        Me.txt_EmailID.OnLeftRightMoveFocus = False
        Me.txt_EmailID.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.BLANK
        Me.txt_EmailID.RegularExpression = Nothing
        Me.txt_EmailID.RegularExpressionErrorMessage = Nothing
        Me.txt_EmailID.SearchColumnIndex = 0
        Me.txt_EmailID.ShowHelp = False
        Me.txt_EmailID.ShowMessage = False
        Me.txt_EmailID.Size = New System.Drawing.Size(352, 20)
        Me.txt_EmailID.TabIndex = 1008
        '
        'txt_NameOfCmpny
        '
        Me.txt_NameOfCmpny.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NORMAL_FORMAT
        Me.txt_NameOfCmpny.BackColor = System.Drawing.Color.White
        Me.txt_NameOfCmpny.Backcolor1 = System.Drawing.Color.White
        Me.txt_NameOfCmpny.ConnectToListView = False
        Me.txt_NameOfCmpny.CustomInputTypeString = Nothing
        Me.txt_NameOfCmpny.Enabled = False
        Me.txt_NameOfCmpny.EnterColor = System.Drawing.Color.White
        Me.txt_NameOfCmpny.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_NameOfCmpny.EnterForeColor = System.Drawing.Color.Black
        Me.txt_NameOfCmpny.ForeColor = System.Drawing.Color.Black
        Me.txt_NameOfCmpny.HelpString = ""
        Me.txt_NameOfCmpny.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NUMERICONLY
        Me.txt_NameOfCmpny.IsValidated = False
        Me.txt_NameOfCmpny.LeaveColor = System.Drawing.Color.White
        Me.txt_NameOfCmpny.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_NameOfCmpny.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_NameOfCmpny.ListView = Nothing
        Me.txt_NameOfCmpny.Location = New System.Drawing.Point(336, 95)
        Me.txt_NameOfCmpny.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_NameOfCmpny.MandatoryField = False
        Me.txt_NameOfCmpny.Max = CType(1.7976931348623157E+308, Double)
        Me.txt_NameOfCmpny.Min = CType(0, Double)
        Me.txt_NameOfCmpny.Name = "txt_NameOfCmpny"
        Me.txt_NameOfCmpny.OnEnterBackMoveFocus = False
        Me.txt_NameOfCmpny.OnLeftRightMoveFocus = False
        Me.txt_NameOfCmpny.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.BLANK
        Me.txt_NameOfCmpny.RegularExpression = Nothing
        Me.txt_NameOfCmpny.RegularExpressionErrorMessage = Nothing
        Me.txt_NameOfCmpny.SearchColumnIndex = 0
        Me.txt_NameOfCmpny.ShowHelp = False
        Me.txt_NameOfCmpny.ShowMessage = False
        Me.txt_NameOfCmpny.Size = New System.Drawing.Size(352, 20)
        Me.txt_NameOfCmpny.TabIndex = 1007
        '
        'lbl_EmailID
        '
        Me.lbl_EmailID.AutoSize = True
        Me.lbl_EmailID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_EmailID.Location = New System.Drawing.Point(15, 25)
        Me.lbl_EmailID.Name = "lbl_EmailID"
        Me.lbl_EmailID.Size = New System.Drawing.Size(152, 13)
        Me.lbl_EmailID.TabIndex = 234
        Me.lbl_EmailID.Tag = "​"
        Me.lbl_EmailID.Text = "Affected for Fabrikam or other:"
        '
        'lbl_NameOfCmpny
        '
        Me.lbl_NameOfCmpny.AutoSize = True
        Me.lbl_NameOfCmpny.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NameOfCmpny.Location = New System.Drawing.Point(15, 186)
        Me.lbl_NameOfCmpny.Name = "lbl_NameOfCmpny"
        Me.lbl_NameOfCmpny.Size = New System.Drawing.Size(225, 13)
        Me.lbl_NameOfCmpny.TabIndex = 233
        Me.lbl_NameOfCmpny.Tag = ""
        Me.lbl_NameOfCmpny.Text = "Other than listed company whether*:"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(20, 369)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(16, 13)
        Me.Label58.TabIndex = 232
        Me.Label58.Tag = ""
        Me.Label58.Text = "(i)"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(287, 406)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(332, 13)
        Me.Label59.TabIndex = 231
        Me.Label59.Text = "Details of Other person holding Directorship"
        '
        'txt_DIN
        '
        Me.txt_DIN.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NORMAL_FORMAT
        Me.txt_DIN.BackColor = System.Drawing.Color.White
        Me.txt_DIN.Backcolor1 = System.Drawing.Color.White
        Me.txt_DIN.ConnectToListView = False
        Me.txt_DIN.CustomInputTypeString = Nothing
        Me.txt_DIN.Enabled = False
        Me.txt_DIN.EnterColor = System.Drawing.Color.White
        Me.txt_DIN.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_DIN.EnterForeColor = System.Drawing.Color.Black
        Me.txt_DIN.ForeColor = System.Drawing.Color.Black
        Me.txt_DIN.HelpString = ""
        Me.txt_DIN.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL
        Me.txt_DIN.IsValidated = False
        Me.txt_DIN.LeaveColor = System.Drawing.Color.White
        Me.txt_DIN.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_DIN.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_DIN.ListView = Nothing
        Me.txt_DIN.Location = New System.Drawing.Point(471, 489)
        Me.txt_DIN.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_DIN.MandatoryField = False
        Me.txt_DIN.Max = CType(1.7976931348623157E+308, Double)
        Me.txt_DIN.Min = CType(0, Double)
        Me.txt_DIN.Name = "txt_DIN"
        Me.txt_DIN.OnEnterBackMoveFocus = False
        Me.txt_DIN.OnLeftRightMoveFocus = False
        Me.txt_DIN.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.BLANK
        Me.txt_DIN.RegularExpression = Nothing
        Me.txt_DIN.RegularExpressionErrorMessage = Nothing
        Me.txt_DIN.SearchColumnIndex = 0
        Me.txt_DIN.ShowHelp = False
        Me.txt_DIN.ShowMessage = False
        Me.txt_DIN.Size = New System.Drawing.Size(216, 20)
        Me.txt_DIN.TabIndex = 1021
        '
        'txt_NameOfDir
        '
        Me.txt_NameOfDir.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NORMAL_FORMAT
        Me.txt_NameOfDir.BackColor = System.Drawing.Color.White
        Me.txt_NameOfDir.Backcolor1 = System.Drawing.Color.White
        Me.txt_NameOfDir.ConnectToListView = False
        Me.txt_NameOfDir.CustomInputTypeString = Nothing
        Me.txt_NameOfDir.Enabled = False
        Me.txt_NameOfDir.EnterColor = System.Drawing.Color.White
        Me.txt_NameOfDir.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_NameOfDir.EnterForeColor = System.Drawing.Color.Black
        Me.txt_NameOfDir.ForeColor = System.Drawing.Color.Black
        Me.txt_NameOfDir.HelpString = ""
        Me.txt_NameOfDir.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL
        Me.txt_NameOfDir.IsValidated = False
        Me.txt_NameOfDir.LeaveColor = System.Drawing.Color.White
        Me.txt_NameOfDir.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_NameOfDir.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_NameOfDir.ListView = Nothing
        Me.txt_NameOfDir.Location = New System.Drawing.Point(336, 489)
        Me.txt_NameOfDir.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_NameOfDir.MandatoryField = False
        Me.txt_NameOfDir.Max = CType(1.7976931348623157E+308, Double)
        Me.txt_NameOfDir.Min = CType(0, Double)
        Me.txt_NameOfDir.Name = "txt_NameOfDir"
        Me.txt_NameOfDir.OnEnterBackMoveFocus = False
        Me.txt_NameOfDir.OnLeftRightMoveFocus = False
        Me.txt_NameOfDir.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.BLANK
        Me.txt_NameOfDir.RegularExpression = Nothing
        Me.txt_NameOfDir.RegularExpressionErrorMessage = Nothing
        Me.txt_NameOfDir.SearchColumnIndex = 0
        Me.txt_NameOfDir.ShowHelp = False
        Me.txt_NameOfDir.ShowMessage = False
        Me.txt_NameOfDir.Size = New System.Drawing.Size(131, 20)
        Me.txt_NameOfDir.TabIndex = 1020
        '
        'lbl_DIN
        '
        Me.lbl_DIN.AutoSize = True
        Me.lbl_DIN.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DIN.Location = New System.Drawing.Point(44, 492)
        Me.lbl_DIN.Name = "lbl_DIN"
        Me.lbl_DIN.Size = New System.Drawing.Size(152, 13)
        Me.lbl_DIN.TabIndex = 225
        Me.lbl_DIN.Tag = "​"
        Me.lbl_DIN.Text = "PAN of Other Director:*"
        '
        'lbl_NameOfDir
        '
        Me.lbl_NameOfDir.AutoSize = True
        Me.lbl_NameOfDir.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NameOfDir.Location = New System.Drawing.Point(17, 472)
        Me.lbl_NameOfDir.Name = "lbl_NameOfDir"
        Me.lbl_NameOfDir.Size = New System.Drawing.Size(16, 13)
        Me.lbl_NameOfDir.TabIndex = 223
        Me.lbl_NameOfDir.Tag = ""
        Me.lbl_NameOfDir.Text = "(ii)"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(103, 431)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(109, 13)
        Me.Label21.TabIndex = 222
        Me.Label21.Tag = ""
        Me.Label21.Text = "DIN of Other person:*"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(21, 417)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(310, 13)
        Me.Label23.TabIndex = 221
        Me.Label23.Text = "Whether any other person is holding this Directorship*:"
        '
        'grpBox_Chrman_ExDir_NonExDir
        '
        Me.grpBox_Chrman_ExDir_NonExDir.Controls.Add(Me.chk_NonExecDirector)
        Me.grpBox_Chrman_ExDir_NonExDir.Controls.Add(Me.chk_ExecDirector)
        Me.grpBox_Chrman_ExDir_NonExDir.Controls.Add(Me.chk_Chairman)
        Me.grpBox_Chrman_ExDir_NonExDir.Location = New System.Drawing.Point(240, 600)
        Me.grpBox_Chrman_ExDir_NonExDir.Name = "grpBox_Chrman_ExDir_NonExDir"
        Me.grpBox_Chrman_ExDir_NonExDir.Size = New System.Drawing.Size(490, 45)
        Me.grpBox_Chrman_ExDir_NonExDir.TabIndex = 220
        Me.grpBox_Chrman_ExDir_NonExDir.TabStop = False
        '
        'chk_NonExecDirector
        '
        Me.chk_NonExecDirector.AutoSize = True
        Me.chk_NonExecDirector.Location = New System.Drawing.Point(169, 17)
        Me.chk_NonExecDirector.Name = "chk_NonExecDirector"
        Me.chk_NonExecDirector.Size = New System.Drawing.Size(148, 17)
        Me.chk_NonExecDirector.TabIndex = 17
        Me.chk_NonExecDirector.Text = "Subsidiary Company"
        Me.chk_NonExecDirector.UseVisualStyleBackColor = True
        '
        'chk_ExecDirector
        '
        Me.chk_ExecDirector.AutoSize = True
        Me.chk_ExecDirector.Location = New System.Drawing.Point(19, 17)
        Me.chk_ExecDirector.Name = "chk_ExecDirector"
        Me.chk_ExecDirector.Size = New System.Drawing.Size(141, 17)
        Me.chk_ExecDirector.TabIndex = 16
        Me.chk_ExecDirector.Text = "Holding Company"
        Me.chk_ExecDirector.UseVisualStyleBackColor = True
        '
        'chk_Chairman
        '
        Me.chk_Chairman.AutoSize = True
        Me.chk_Chairman.Location = New System.Drawing.Point(328, 17)
        Me.chk_Chairman.Name = "chk_Chairman"
        Me.chk_Chairman.Size = New System.Drawing.Size(152, 17)
        Me.chk_Chairman.TabIndex = 15
        Me.chk_Chairman.Text = "Promoter Company"
        Me.chk_Chairman.UseVisualStyleBackColor = True
        '
        'lbl_Chrman_ExDir_NonExDir
        '
        Me.lbl_Chrman_ExDir_NonExDir.AutoSize = True
        Me.lbl_Chrman_ExDir_NonExDir.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Chrman_ExDir_NonExDir.Location = New System.Drawing.Point(15, 349)
        Me.lbl_Chrman_ExDir_NonExDir.Name = "lbl_Chrman_ExDir_NonExDir"
        Me.lbl_Chrman_ExDir_NonExDir.Size = New System.Drawing.Size(520, 13)
        Me.lbl_Chrman_ExDir_NonExDir.TabIndex = 219
        Me.lbl_Chrman_ExDir_NonExDir.Tag = "​"
        Me.lbl_Chrman_ExDir_NonExDir.Text = "Where company is subsidiary or Promoter incase of Private Company indicate the na" & _
            "me and type of company*(holding/subsidiary/ promoter them enter) –"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(2, 317)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(242, 13)
        Me.Label55.TabIndex = 218
        Me.Label55.Text = "Details of Subsidiary / Holding Company"
        '
        'cmb_Category
        '
        Me.cmb_Category.BackColor = System.Drawing.Color.White
        CBalloonToolTip2.BackColor = 0
        CBalloonToolTip2.Centered = False
        CBalloonToolTip2.DelayTime = 0
        CBalloonToolTip2.ForeColor = 0
        CBalloonToolTip2.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip2.PopupOnDemand = False
        CBalloonToolTip2.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip2.TipFont = Nothing
        CBalloonToolTip2.TipText = Nothing
        CBalloonToolTip2.Title = Nothing
        CBalloonToolTip2.VisibleTime = 0
        Me.cmb_Category.BaloonToolTip = CBalloonToolTip2
        Me.cmb_Category.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Category.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_Category.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_Category.ForeColor = System.Drawing.Color.Black
        Me.cmb_Category.FormattingEnabled = True
        Me.cmb_Category.LeaveColor = System.Drawing.Color.White
        Me.cmb_Category.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_Category.Location = New System.Drawing.Point(336, 391)
        Me.cmb_Category.Name = "cmb_Category"
        Me.cmb_Category.Size = New System.Drawing.Size(352, 21)
        Me.cmb_Category.TabIndex = 1018
        '
        'lbl_Category
        '
        Me.lbl_Category.AutoSize = True
        Me.lbl_Category.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Category.Location = New System.Drawing.Point(16, 395)
        Me.lbl_Category.Name = "lbl_Category"
        Me.lbl_Category.Size = New System.Drawing.Size(307, 13)
        Me.lbl_Category.TabIndex = 216
        Me.lbl_Category.Tag = "​"
        Me.lbl_Category.Text = "Date by which the person was holding the Directorship*: "
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(16, 320)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(235, 13)
        Me.Label54.TabIndex = 214
        Me.Label54.Text = "Reason for Appointment or Cessation*:"
        '
        'cmb_Designation
        '
        Me.cmb_Designation.BackColor = System.Drawing.Color.White
        CBalloonToolTip3.BackColor = 0
        CBalloonToolTip3.Centered = False
        CBalloonToolTip3.DelayTime = 0
        CBalloonToolTip3.ForeColor = 0
        CBalloonToolTip3.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip3.PopupOnDemand = False
        CBalloonToolTip3.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip3.TipFont = Nothing
        CBalloonToolTip3.TipText = Nothing
        CBalloonToolTip3.Title = Nothing
        CBalloonToolTip3.VisibleTime = 0
        Me.cmb_Designation.BaloonToolTip = CBalloonToolTip3
        Me.cmb_Designation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Designation.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_Designation.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_Designation.ForeColor = System.Drawing.Color.Black
        Me.cmb_Designation.FormattingEnabled = True
        Me.cmb_Designation.LeaveColor = System.Drawing.Color.White
        Me.cmb_Designation.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_Designation.Location = New System.Drawing.Point(336, 316)
        Me.cmb_Designation.Name = "cmb_Designation"
        Me.cmb_Designation.Size = New System.Drawing.Size(352, 21)
        Me.cmb_Designation.TabIndex = 1001
        '
        'lbl_Designation
        '
        Me.lbl_Designation.AutoSize = True
        Me.lbl_Designation.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Designation.Location = New System.Drawing.Point(16, 276)
        Me.lbl_Designation.Name = "lbl_Designation"
        Me.lbl_Designation.Size = New System.Drawing.Size(161, 13)
        Me.lbl_Designation.TabIndex = 212
        Me.lbl_Designation.Tag = "5"
        Me.lbl_Designation.Text = "Date of Appointment*:"
        '
        'dtp_DateOfAppOrChngInDesig
        '
        Me.dtp_DateOfAppOrChngInDesig.Checked = False
        Me.dtp_DateOfAppOrChngInDesig.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_DateOfAppOrChngInDesig.Location = New System.Drawing.Point(336, 271)
        Me.dtp_DateOfAppOrChngInDesig.Name = "dtp_DateOfAppOrChngInDesig"
        Me.dtp_DateOfAppOrChngInDesig.ShowCheckBox = True
        Me.dtp_DateOfAppOrChngInDesig.Size = New System.Drawing.Size(162, 20)
        Me.dtp_DateOfAppOrChngInDesig.TabIndex = 138
        '
        'lbl_DateOfAppOrChngInDesig
        '
        Me.lbl_DateOfAppOrChngInDesig.AutoSize = True
        Me.lbl_DateOfAppOrChngInDesig.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DateOfAppOrChngInDesig.Location = New System.Drawing.Point(19, 253)
        Me.lbl_DateOfAppOrChngInDesig.Name = "lbl_DateOfAppOrChngInDesig"
        Me.lbl_DateOfAppOrChngInDesig.Size = New System.Drawing.Size(251, 13)
        Me.lbl_DateOfAppOrChngInDesig.TabIndex = 210
        Me.lbl_DateOfAppOrChngInDesig.Tag = "​"
        Me.lbl_DateOfAppOrChngInDesig.Text = "Date of Appointment or Cessation or Change"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(15, 227)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(145, 13)
        Me.Label51.TabIndex = 208
        Me.Label51.Text = "Nature of Transaction:*"
        '
        'grpBox_App_Cess_ChngInDesig
        '
        Me.grpBox_App_Cess_ChngInDesig.Controls.Add(Me.rdb_ChngInDesig)
        Me.grpBox_App_Cess_ChngInDesig.Controls.Add(Me.rdb_Appointment)
        Me.grpBox_App_Cess_ChngInDesig.Controls.Add(Me.rdb_Cessation)
        Me.grpBox_App_Cess_ChngInDesig.Location = New System.Drawing.Point(336, 233)
        Me.grpBox_App_Cess_ChngInDesig.Name = "grpBox_App_Cess_ChngInDesig"
        Me.grpBox_App_Cess_ChngInDesig.Size = New System.Drawing.Size(353, 40)
        Me.grpBox_App_Cess_ChngInDesig.TabIndex = 207
        Me.grpBox_App_Cess_ChngInDesig.TabStop = False
        '
        'rdb_ChngInDesig
        '
        Me.rdb_ChngInDesig.AutoSize = True
        Me.rdb_ChngInDesig.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_ChngInDesig.Location = New System.Drawing.Point(121, 15)
        Me.rdb_ChngInDesig.Name = "rdb_ChngInDesig"
        Me.rdb_ChngInDesig.Size = New System.Drawing.Size(117, 17)
        Me.rdb_ChngInDesig.TabIndex = 147
        Me.rdb_ChngInDesig.Tag = ""
        Me.rdb_ChngInDesig.Text = "Change in Designation"
        Me.rdb_ChngInDesig.UseVisualStyleBackColor = True
        '
        'rdb_Appointment
        '
        Me.rdb_Appointment.AutoSize = True
        Me.rdb_Appointment.Checked = True
        Me.rdb_Appointment.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Appointment.Location = New System.Drawing.Point(16, 15)
        Me.rdb_Appointment.Name = "rdb_Appointment"
        Me.rdb_Appointment.Size = New System.Drawing.Size(83, 17)
        Me.rdb_Appointment.TabIndex = 148
        Me.rdb_Appointment.TabStop = True
        Me.rdb_Appointment.Tag = ""
        Me.rdb_Appointment.Text = "Appointment"
        Me.rdb_Appointment.UseVisualStyleBackColor = True
        '
        'rdb_Cessation
        '
        Me.rdb_Cessation.AutoSize = True
        Me.rdb_Cessation.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Cessation.Location = New System.Drawing.Point(262, 15)
        Me.rdb_Cessation.Name = "rdb_Cessation"
        Me.rdb_Cessation.Size = New System.Drawing.Size(73, 17)
        Me.rdb_Cessation.TabIndex = 146
        Me.rdb_Cessation.Tag = ""
        Me.rdb_Cessation.Text = "Cessation"
        Me.rdb_Cessation.UseVisualStyleBackColor = True
        '
        'lbl_App_Cess_ChngInDesig
        '
        Me.lbl_App_Cess_ChngInDesig.AutoSize = True
        Me.lbl_App_Cess_ChngInDesig.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_App_Cess_ChngInDesig.Location = New System.Drawing.Point(19, 106)
        Me.lbl_App_Cess_ChngInDesig.Name = "lbl_App_Cess_ChngInDesig"
        Me.lbl_App_Cess_ChngInDesig.Size = New System.Drawing.Size(327, 13)
        Me.lbl_App_Cess_ChngInDesig.TabIndex = 205
        Me.lbl_App_Cess_ChngInDesig.Tag = "10"
        Me.lbl_App_Cess_ChngInDesig.Text = "is effective otherwise than by way of resignation"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(527, 525)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(201, 11)
        Me.Label49.TabIndex = 224
        Me.Label49.Text = "Numeric only – Must be of 10 Character"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(530, 567)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(198, 11)
        Me.Label45.TabIndex = 230
        Me.Label45.Text = "Numeric only – Must be of 8 Character"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(514, 453)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(214, 11)
        Me.Label8.TabIndex = 229
        Me.Label8.Text = "Alpha Numeric only – Must be of 22 Character"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(301, 368)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 13)
        Me.Label1.TabIndex = 226
        Me.Label1.Tag = ""
        Me.Label1.Text = "Details of Other company holding Directorship"
        '
        'frm_Form32_DtlsOfDirector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(772, 748)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_Form32_DtlsOfDirector"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Details Of Directors"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grpBox_Confirmed.ResumeLayout(False)
        Me.grpBox_Confirmed.PerformLayout()
        Me.grpBox_Chrman_ExDir_NonExDir.ResumeLayout(False)
        Me.grpBox_Chrman_ExDir_NonExDir.PerformLayout()
        Me.grpBox_App_Cess_ChngInDesig.ResumeLayout(False)
        Me.grpBox_App_Cess_ChngInDesig.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Date_To As System.Windows.Forms.Label
    Friend WithEvents dtp_Date_From As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Date_From As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents grpBox_Confirmed As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_Director_pt5 As WebControl.WebRadioButton
    Friend WithEvents rdb_MD_pt5 As WebControl.WebRadioButton
    Friend WithEvents lbl_Confirmed As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents txt_EmailID As WebControl.WebTextBox
    Friend WithEvents txt_NameOfCmpny As WebControl.WebTextBox
    Friend WithEvents lbl_EmailID As System.Windows.Forms.Label
    Friend WithEvents lbl_NameOfCmpny As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents txt_DIN As WebControl.WebTextBox
    Friend WithEvents txt_NameOfDir As WebControl.WebTextBox
    Friend WithEvents lbl_DIN As System.Windows.Forms.Label
    Friend WithEvents lbl_NameOfDir As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents grpBox_Chrman_ExDir_NonExDir As System.Windows.Forms.GroupBox
    Friend WithEvents chk_NonExecDirector As WebControl.WebCheckBox
    Friend WithEvents chk_ExecDirector As WebControl.WebCheckBox
    Friend WithEvents chk_Chairman As WebControl.WebCheckBox
    Friend WithEvents lbl_Chrman_ExDir_NonExDir As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents cmb_Category As WebControl.WebCombo
    Friend WithEvents lbl_Category As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents cmb_Designation As WebControl.WebCombo
    Friend WithEvents lbl_Designation As System.Windows.Forms.Label
    Friend WithEvents dtp_DateOfAppOrChngInDesig As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_DateOfAppOrChngInDesig As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents grpBox_App_Cess_ChngInDesig As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_ChngInDesig As WebControl.WebRadioButton
    Friend WithEvents rdb_Appointment As WebControl.WebRadioButton
    Friend WithEvents rdb_Cessation As WebControl.WebRadioButton
    Friend WithEvents lbl_App_Cess_ChngInDesig As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents cmb_Reason As WebControl.WebCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label

End Class
