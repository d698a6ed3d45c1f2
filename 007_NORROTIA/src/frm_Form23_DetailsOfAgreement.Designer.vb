<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Form23_DetailsOfAgreement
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txt_Agreemnt_SectionNum_1956 = New WebControl.WebTextBox
        Me.lbl_Agreemnt_SectionNum_1956 = New System.Windows.Forms.Label
        Me.cmb_PurposeOfAgreeemnt = New WebControl.WebCombo
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_Agreement_OtherPurpose = New WebControl.WebTextBox
        Me.lbl_Agreement_OtherPurpose = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.btn_Close = New System.Windows.Forms.Button
        Me.btn_Add = New System.Windows.Forms.Button
        Me.txt_Agreemnt_OtherDetails = New WebControl.WebTextBox
        Me.lbl_Agreemnt_OtherDetails = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txt_Agreement_Particulars = New WebControl.WebTextBox
        Me.lbl_Agreement_Particulars = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_SubjMatterOfAgreemnt = New WebControl.WebTextBox
        Me.lbl_SubjMatterOfAgreemnt = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.lbl_PurposeOfAgreeemnt = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_Agreemnt_SectionNum_2013 = New WebControl.WebTextBox
        Me.lbl_Agreemnt_SectionNum_2013 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtp_DateOfAgreement = New System.Windows.Forms.DateTimePicker
        Me.lbl_DateOfAgreement = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.grpBox_AuthAdoptingAgreement = New System.Windows.Forms.GroupBox
        Me.rdb_Creditors = New WebControl.WebRadioButton
        Me.rdb_Agreemnt_ClsOfShareHolders = New WebControl.WebRadioButton
        Me.rdb_Agreemnt_boardOfDirectors = New WebControl.WebRadioButton
        Me.rdb_Agreemnt_ShareHolders = New WebControl.WebRadioButton
        Me.lbl_AuthAdoptingAgreement = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.grpBox_AuthAdoptingAgreement.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_Agreemnt_SectionNum_1956)
        Me.GroupBox1.Controls.Add(Me.lbl_Agreemnt_SectionNum_1956)
        Me.GroupBox1.Controls.Add(Me.cmb_PurposeOfAgreeemnt)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txt_Agreement_OtherPurpose)
        Me.GroupBox1.Controls.Add(Me.lbl_Agreement_OtherPurpose)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.btn_Close)
        Me.GroupBox1.Controls.Add(Me.btn_Add)
        Me.GroupBox1.Controls.Add(Me.txt_Agreemnt_OtherDetails)
        Me.GroupBox1.Controls.Add(Me.lbl_Agreemnt_OtherDetails)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txt_Agreement_Particulars)
        Me.GroupBox1.Controls.Add(Me.lbl_Agreement_Particulars)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txt_SubjMatterOfAgreemnt)
        Me.GroupBox1.Controls.Add(Me.lbl_SubjMatterOfAgreemnt)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.lbl_PurposeOfAgreeemnt)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txt_Agreemnt_SectionNum_2013)
        Me.GroupBox1.Controls.Add(Me.lbl_Agreemnt_SectionNum_2013)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.dtp_DateOfAgreement)
        Me.GroupBox1.Controls.Add(Me.lbl_DateOfAgreement)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.grpBox_AuthAdoptingAgreement)
        Me.GroupBox1.Controls.Add(Me.lbl_AuthAdoptingAgreement)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(50, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(618, 401)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'txt_Agreemnt_SectionNum_1956
        '
        Me.txt_Agreemnt_SectionNum_1956.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_Agreemnt_SectionNum_1956.BackColor = System.Drawing.Color.White
        Me.txt_Agreemnt_SectionNum_1956.Backcolor1 = System.Drawing.Color.White
        Me.txt_Agreemnt_SectionNum_1956.ConnectToListView = False
        Me.txt_Agreemnt_SectionNum_1956.CustomInputTypeString = Nothing
        Me.txt_Agreemnt_SectionNum_1956.EnterColor = System.Drawing.Color.White
        Me.txt_Agreemnt_SectionNum_1956.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Agreemnt_SectionNum_1956.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Agreemnt_SectionNum_1956.ForeColor = System.Drawing.Color.Black
        Me.txt_Agreemnt_SectionNum_1956.HelpString = ""
        Me.txt_Agreemnt_SectionNum_1956.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Normal
        Me.txt_Agreemnt_SectionNum_1956.IsValidated = False
        Me.txt_Agreemnt_SectionNum_1956.LeaveColor = System.Drawing.Color.White
        Me.txt_Agreemnt_SectionNum_1956.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Agreemnt_SectionNum_1956.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Agreemnt_SectionNum_1956.ListView = Nothing
        Me.txt_Agreemnt_SectionNum_1956.Location = New System.Drawing.Point(205, 180)
        Me.txt_Agreemnt_SectionNum_1956.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Agreemnt_SectionNum_1956.MandatoryField = False
        Me.txt_Agreemnt_SectionNum_1956.Max = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_Agreemnt_SectionNum_1956.Min = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_Agreemnt_SectionNum_1956.Name = "txt_Agreemnt_SectionNum_1956"
        Me.txt_Agreemnt_SectionNum_1956.OnEnterBackMoveFocus = False
        Me.txt_Agreemnt_SectionNum_1956.OnLeftRightMoveFocus = False
        Me.txt_Agreemnt_SectionNum_1956.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_Agreemnt_SectionNum_1956.ReadOnly = True
        Me.txt_Agreemnt_SectionNum_1956.RegularExpression = Nothing
        Me.txt_Agreemnt_SectionNum_1956.RegularExpressionErrorMessage = Nothing
        Me.txt_Agreemnt_SectionNum_1956.SearchColumnIndex = 0
        Me.txt_Agreemnt_SectionNum_1956.ShowHelp = False
        Me.txt_Agreemnt_SectionNum_1956.ShowMessage = False
        Me.txt_Agreemnt_SectionNum_1956.Size = New System.Drawing.Size(200, 20)
        Me.txt_Agreemnt_SectionNum_1956.TabIndex = 4
        '
        'lbl_Agreemnt_SectionNum_1956
        '
        Me.lbl_Agreemnt_SectionNum_1956.AutoSize = True
        Me.lbl_Agreemnt_SectionNum_1956.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Agreemnt_SectionNum_1956.Location = New System.Drawing.Point(20, 184)
        Me.lbl_Agreemnt_SectionNum_1956.Name = "lbl_Agreemnt_SectionNum_1956"
        Me.lbl_Agreemnt_SectionNum_1956.Size = New System.Drawing.Size(132, 13)
        Me.lbl_Agreemnt_SectionNum_1956.TabIndex = 11
        Me.lbl_Agreemnt_SectionNum_1956.Tag = "Details of Agreement"
        Me.lbl_Agreemnt_SectionNum_1956.Text = "Section No. (Act of 1956)"
        '
        'cmb_PurposeOfAgreeemnt
        '
        Me.cmb_PurposeOfAgreeemnt.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = 16777215
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 5000
        CBalloonToolTip1.ForeColor = 0
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.NONE
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.Standard
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 5000
        Me.cmb_PurposeOfAgreeemnt.BaloonToolTip = CBalloonToolTip1
        Me.cmb_PurposeOfAgreeemnt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_PurposeOfAgreeemnt.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_PurposeOfAgreeemnt.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_PurposeOfAgreeemnt.ForeColor = System.Drawing.Color.Black
        Me.cmb_PurposeOfAgreeemnt.FormattingEnabled = True
        Me.cmb_PurposeOfAgreeemnt.LeaveColor = System.Drawing.Color.White
        Me.cmb_PurposeOfAgreeemnt.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_PurposeOfAgreeemnt.Location = New System.Drawing.Point(205, 116)
        Me.cmb_PurposeOfAgreeemnt.Name = "cmb_PurposeOfAgreeemnt"
        Me.cmb_PurposeOfAgreeemnt.Size = New System.Drawing.Size(260, 21)
        Me.cmb_PurposeOfAgreeemnt.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(12, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "*"
        '
        'txt_Agreement_OtherPurpose
        '
        Me.txt_Agreement_OtherPurpose.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_Agreement_OtherPurpose.BackColor = System.Drawing.Color.White
        Me.txt_Agreement_OtherPurpose.Backcolor1 = System.Drawing.Color.White
        Me.txt_Agreement_OtherPurpose.ConnectToListView = False
        Me.txt_Agreement_OtherPurpose.CustomInputTypeString = Nothing
        Me.txt_Agreement_OtherPurpose.EnterColor = System.Drawing.Color.White
        Me.txt_Agreement_OtherPurpose.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Agreement_OtherPurpose.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Agreement_OtherPurpose.ForeColor = System.Drawing.Color.Black
        Me.txt_Agreement_OtherPurpose.HelpString = ""
        Me.txt_Agreement_OtherPurpose.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Normal
        Me.txt_Agreement_OtherPurpose.IsValidated = False
        Me.txt_Agreement_OtherPurpose.LeaveColor = System.Drawing.Color.White
        Me.txt_Agreement_OtherPurpose.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Agreement_OtherPurpose.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Agreement_OtherPurpose.ListView = Nothing
        Me.txt_Agreement_OtherPurpose.Location = New System.Drawing.Point(205, 268)
        Me.txt_Agreement_OtherPurpose.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Agreement_OtherPurpose.MandatoryField = False
        Me.txt_Agreement_OtherPurpose.Max = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_Agreement_OtherPurpose.Min = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_Agreement_OtherPurpose.Multiline = True
        Me.txt_Agreement_OtherPurpose.Name = "txt_Agreement_OtherPurpose"
        Me.txt_Agreement_OtherPurpose.OnEnterBackMoveFocus = False
        Me.txt_Agreement_OtherPurpose.OnLeftRightMoveFocus = False
        Me.txt_Agreement_OtherPurpose.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_Agreement_OtherPurpose.RegularExpression = Nothing
        Me.txt_Agreement_OtherPurpose.RegularExpressionErrorMessage = Nothing
        Me.txt_Agreement_OtherPurpose.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Agreement_OtherPurpose.SearchColumnIndex = 0
        Me.txt_Agreement_OtherPurpose.ShowHelp = False
        Me.txt_Agreement_OtherPurpose.ShowMessage = False
        Me.txt_Agreement_OtherPurpose.Size = New System.Drawing.Size(390, 50)
        Me.txt_Agreement_OtherPurpose.TabIndex = 6
        '
        'lbl_Agreement_OtherPurpose
        '
        Me.lbl_Agreement_OtherPurpose.AutoSize = True
        Me.lbl_Agreement_OtherPurpose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Agreement_OtherPurpose.Location = New System.Drawing.Point(20, 272)
        Me.lbl_Agreement_OtherPurpose.Name = "lbl_Agreement_OtherPurpose"
        Me.lbl_Agreement_OtherPurpose.Size = New System.Drawing.Size(74, 13)
        Me.lbl_Agreement_OtherPurpose.TabIndex = 13
        Me.lbl_Agreement_OtherPurpose.Tag = "Details of Agreement"
        Me.lbl_Agreement_OtherPurpose.Text = "Other Purpose"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(20, 292)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 13)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Date From"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(8, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(12, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "*"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(8, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(12, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "*"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(8, 216)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(12, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "*"
        '
        'btn_Close
        '
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Close.Location = New System.Drawing.Point(472, 353)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(66, 38)
        Me.btn_Close.TabIndex = 10
        Me.btn_Close.Text = "&Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_Add
        '
        Me.btn_Add.Image = Global.NORROTIA.My.Resources.Resources.add_file
        Me.btn_Add.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Add.Location = New System.Drawing.Point(540, 353)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(66, 38)
        Me.btn_Add.TabIndex = 9
        Me.btn_Add.Text = "&Add"
        Me.btn_Add.UseVisualStyleBackColor = True
        '
        'txt_Agreemnt_OtherDetails
        '
        Me.txt_Agreemnt_OtherDetails.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_Agreemnt_OtherDetails.BackColor = System.Drawing.Color.White
        Me.txt_Agreemnt_OtherDetails.Backcolor1 = System.Drawing.Color.White
        Me.txt_Agreemnt_OtherDetails.ConnectToListView = False
        Me.txt_Agreemnt_OtherDetails.CustomInputTypeString = Nothing
        Me.txt_Agreemnt_OtherDetails.EnterColor = System.Drawing.Color.White
        Me.txt_Agreemnt_OtherDetails.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Agreemnt_OtherDetails.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Agreemnt_OtherDetails.ForeColor = System.Drawing.Color.Black
        Me.txt_Agreemnt_OtherDetails.HelpString = ""
        Me.txt_Agreemnt_OtherDetails.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Normal
        Me.txt_Agreemnt_OtherDetails.IsValidated = False
        Me.txt_Agreemnt_OtherDetails.LeaveColor = System.Drawing.Color.White
        Me.txt_Agreemnt_OtherDetails.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Agreemnt_OtherDetails.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Agreemnt_OtherDetails.ListView = Nothing
        Me.txt_Agreemnt_OtherDetails.Location = New System.Drawing.Point(205, 324)
        Me.txt_Agreemnt_OtherDetails.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Agreemnt_OtherDetails.MandatoryField = False
        Me.txt_Agreemnt_OtherDetails.Max = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_Agreemnt_OtherDetails.Min = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_Agreemnt_OtherDetails.Name = "txt_Agreemnt_OtherDetails"
        Me.txt_Agreemnt_OtherDetails.OnEnterBackMoveFocus = False
        Me.txt_Agreemnt_OtherDetails.OnLeftRightMoveFocus = False
        Me.txt_Agreemnt_OtherDetails.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_Agreemnt_OtherDetails.RegularExpression = Nothing
        Me.txt_Agreemnt_OtherDetails.RegularExpressionErrorMessage = Nothing
        Me.txt_Agreemnt_OtherDetails.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Agreemnt_OtherDetails.SearchColumnIndex = 0
        Me.txt_Agreemnt_OtherDetails.ShowHelp = False
        Me.txt_Agreemnt_OtherDetails.ShowMessage = False
        Me.txt_Agreemnt_OtherDetails.Size = New System.Drawing.Size(250, 20)
        Me.txt_Agreemnt_OtherDetails.TabIndex = 7
        Me.txt_Agreemnt_OtherDetails.Visible = False
        '
        'lbl_Agreemnt_OtherDetails
        '
        Me.lbl_Agreemnt_OtherDetails.AutoSize = True
        Me.lbl_Agreemnt_OtherDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Agreemnt_OtherDetails.Location = New System.Drawing.Point(20, 328)
        Me.lbl_Agreemnt_OtherDetails.Name = "lbl_Agreemnt_OtherDetails"
        Me.lbl_Agreemnt_OtherDetails.Size = New System.Drawing.Size(70, 13)
        Me.lbl_Agreemnt_OtherDetails.TabIndex = 18
        Me.lbl_Agreemnt_OtherDetails.Tag = "Details of Agreement"
        Me.lbl_Agreemnt_OtherDetails.Text = "Other Details"
        Me.lbl_Agreemnt_OtherDetails.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(190, 328)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(10, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = ":"
        Me.Label11.Visible = False
        '
        'txt_Agreement_Particulars
        '
        Me.txt_Agreement_Particulars.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_Agreement_Particulars.BackColor = System.Drawing.Color.White
        Me.txt_Agreement_Particulars.Backcolor1 = System.Drawing.Color.White
        Me.txt_Agreement_Particulars.ConnectToListView = False
        Me.txt_Agreement_Particulars.CustomInputTypeString = Nothing
        Me.txt_Agreement_Particulars.EnterColor = System.Drawing.Color.White
        Me.txt_Agreement_Particulars.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Agreement_Particulars.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Agreement_Particulars.ForeColor = System.Drawing.Color.Black
        Me.txt_Agreement_Particulars.HelpString = ""
        Me.txt_Agreement_Particulars.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Normal
        Me.txt_Agreement_Particulars.IsValidated = False
        Me.txt_Agreement_Particulars.LeaveColor = System.Drawing.Color.White
        Me.txt_Agreement_Particulars.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Agreement_Particulars.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Agreement_Particulars.ListView = Nothing
        Me.txt_Agreement_Particulars.Location = New System.Drawing.Point(205, 324)
        Me.txt_Agreement_Particulars.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Agreement_Particulars.MandatoryField = False
        Me.txt_Agreement_Particulars.Max = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_Agreement_Particulars.Min = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_Agreement_Particulars.Name = "txt_Agreement_Particulars"
        Me.txt_Agreement_Particulars.OnEnterBackMoveFocus = False
        Me.txt_Agreement_Particulars.OnLeftRightMoveFocus = False
        Me.txt_Agreement_Particulars.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_Agreement_Particulars.RegularExpression = Nothing
        Me.txt_Agreement_Particulars.RegularExpressionErrorMessage = Nothing
        Me.txt_Agreement_Particulars.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Agreement_Particulars.SearchColumnIndex = 0
        Me.txt_Agreement_Particulars.ShowHelp = False
        Me.txt_Agreement_Particulars.ShowMessage = False
        Me.txt_Agreement_Particulars.Size = New System.Drawing.Size(250, 20)
        Me.txt_Agreement_Particulars.TabIndex = 8
        Me.txt_Agreement_Particulars.Visible = False
        '
        'lbl_Agreement_Particulars
        '
        Me.lbl_Agreement_Particulars.AutoSize = True
        Me.lbl_Agreement_Particulars.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Agreement_Particulars.Location = New System.Drawing.Point(20, 328)
        Me.lbl_Agreement_Particulars.Name = "lbl_Agreement_Particulars"
        Me.lbl_Agreement_Particulars.Size = New System.Drawing.Size(130, 13)
        Me.lbl_Agreement_Particulars.TabIndex = 20
        Me.lbl_Agreement_Particulars.Tag = "Details of Agreement"
        Me.lbl_Agreement_Particulars.Text = "Particulars of Agreement"
        Me.lbl_Agreement_Particulars.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(190, 328)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(10, 13)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = ":"
        Me.Label7.Visible = False
        '
        'txt_SubjMatterOfAgreemnt
        '
        Me.txt_SubjMatterOfAgreemnt.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_SubjMatterOfAgreemnt.BackColor = System.Drawing.Color.White
        Me.txt_SubjMatterOfAgreemnt.Backcolor1 = System.Drawing.Color.White
        Me.txt_SubjMatterOfAgreemnt.ConnectToListView = False
        Me.txt_SubjMatterOfAgreemnt.CustomInputTypeString = Nothing
        Me.txt_SubjMatterOfAgreemnt.EnterColor = System.Drawing.Color.White
        Me.txt_SubjMatterOfAgreemnt.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_SubjMatterOfAgreemnt.EnterForeColor = System.Drawing.Color.Black
        Me.txt_SubjMatterOfAgreemnt.ForeColor = System.Drawing.Color.Black
        Me.txt_SubjMatterOfAgreemnt.HelpString = ""
        Me.txt_SubjMatterOfAgreemnt.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Normal
        Me.txt_SubjMatterOfAgreemnt.IsValidated = False
        Me.txt_SubjMatterOfAgreemnt.LeaveColor = System.Drawing.Color.White
        Me.txt_SubjMatterOfAgreemnt.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_SubjMatterOfAgreemnt.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_SubjMatterOfAgreemnt.ListView = Nothing
        Me.txt_SubjMatterOfAgreemnt.Location = New System.Drawing.Point(205, 212)
        Me.txt_SubjMatterOfAgreemnt.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_SubjMatterOfAgreemnt.MandatoryField = False
        Me.txt_SubjMatterOfAgreemnt.Max = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_SubjMatterOfAgreemnt.Min = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_SubjMatterOfAgreemnt.Multiline = True
        Me.txt_SubjMatterOfAgreemnt.Name = "txt_SubjMatterOfAgreemnt"
        Me.txt_SubjMatterOfAgreemnt.OnEnterBackMoveFocus = False
        Me.txt_SubjMatterOfAgreemnt.OnLeftRightMoveFocus = False
        Me.txt_SubjMatterOfAgreemnt.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_SubjMatterOfAgreemnt.RegularExpression = Nothing
        Me.txt_SubjMatterOfAgreemnt.RegularExpressionErrorMessage = Nothing
        Me.txt_SubjMatterOfAgreemnt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_SubjMatterOfAgreemnt.SearchColumnIndex = 0
        Me.txt_SubjMatterOfAgreemnt.ShowHelp = False
        Me.txt_SubjMatterOfAgreemnt.ShowMessage = False
        Me.txt_SubjMatterOfAgreemnt.Size = New System.Drawing.Size(390, 50)
        Me.txt_SubjMatterOfAgreemnt.TabIndex = 5
        '
        'lbl_SubjMatterOfAgreemnt
        '
        Me.lbl_SubjMatterOfAgreemnt.AutoSize = True
        Me.lbl_SubjMatterOfAgreemnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SubjMatterOfAgreemnt.Location = New System.Drawing.Point(20, 216)
        Me.lbl_SubjMatterOfAgreemnt.Name = "lbl_SubjMatterOfAgreemnt"
        Me.lbl_SubjMatterOfAgreemnt.Size = New System.Drawing.Size(143, 13)
        Me.lbl_SubjMatterOfAgreemnt.TabIndex = 22
        Me.lbl_SubjMatterOfAgreemnt.Tag = "Details of Agreement"
        Me.lbl_SubjMatterOfAgreemnt.Text = "Subject Matter of Agreement"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(190, 216)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(10, 13)
        Me.Label27.TabIndex = 23
        Me.Label27.Text = ":"
        '
        'lbl_PurposeOfAgreeemnt
        '
        Me.lbl_PurposeOfAgreeemnt.AutoSize = True
        Me.lbl_PurposeOfAgreeemnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PurposeOfAgreeemnt.Location = New System.Drawing.Point(20, 120)
        Me.lbl_PurposeOfAgreeemnt.Name = "lbl_PurposeOfAgreeemnt"
        Me.lbl_PurposeOfAgreeemnt.Size = New System.Drawing.Size(111, 13)
        Me.lbl_PurposeOfAgreeemnt.TabIndex = 24
        Me.lbl_PurposeOfAgreeemnt.Tag = "Details of Agreement"
        Me.lbl_PurposeOfAgreeemnt.Text = "Purpose of Agreement"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(190, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(10, 13)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = ":"
        '
        'txt_Agreemnt_SectionNum_2013
        '
        Me.txt_Agreemnt_SectionNum_2013.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_Agreemnt_SectionNum_2013.BackColor = System.Drawing.Color.White
        Me.txt_Agreemnt_SectionNum_2013.Backcolor1 = System.Drawing.Color.White
        Me.txt_Agreemnt_SectionNum_2013.ConnectToListView = False
        Me.txt_Agreemnt_SectionNum_2013.CustomInputTypeString = Nothing
        Me.txt_Agreemnt_SectionNum_2013.EnterColor = System.Drawing.Color.White
        Me.txt_Agreemnt_SectionNum_2013.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Agreemnt_SectionNum_2013.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Agreemnt_SectionNum_2013.ForeColor = System.Drawing.Color.Black
        Me.txt_Agreemnt_SectionNum_2013.HelpString = ""
        Me.txt_Agreemnt_SectionNum_2013.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Normal
        Me.txt_Agreemnt_SectionNum_2013.IsValidated = False
        Me.txt_Agreemnt_SectionNum_2013.LeaveColor = System.Drawing.Color.White
        Me.txt_Agreemnt_SectionNum_2013.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Agreemnt_SectionNum_2013.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Agreemnt_SectionNum_2013.ListView = Nothing
        Me.txt_Agreemnt_SectionNum_2013.Location = New System.Drawing.Point(205, 148)
        Me.txt_Agreemnt_SectionNum_2013.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Agreemnt_SectionNum_2013.MandatoryField = False
        Me.txt_Agreemnt_SectionNum_2013.Max = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_Agreemnt_SectionNum_2013.Min = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt_Agreemnt_SectionNum_2013.Name = "txt_Agreemnt_SectionNum_2013"
        Me.txt_Agreemnt_SectionNum_2013.OnEnterBackMoveFocus = False
        Me.txt_Agreemnt_SectionNum_2013.OnLeftRightMoveFocus = False
        Me.txt_Agreemnt_SectionNum_2013.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.txt_Agreemnt_SectionNum_2013.ReadOnly = True
        Me.txt_Agreemnt_SectionNum_2013.RegularExpression = Nothing
        Me.txt_Agreemnt_SectionNum_2013.RegularExpressionErrorMessage = Nothing
        Me.txt_Agreemnt_SectionNum_2013.SearchColumnIndex = 0
        Me.txt_Agreemnt_SectionNum_2013.ShowHelp = False
        Me.txt_Agreemnt_SectionNum_2013.ShowMessage = False
        Me.txt_Agreemnt_SectionNum_2013.Size = New System.Drawing.Size(200, 20)
        Me.txt_Agreemnt_SectionNum_2013.TabIndex = 3
        '
        'lbl_Agreemnt_SectionNum_2013
        '
        Me.lbl_Agreemnt_SectionNum_2013.AutoSize = True
        Me.lbl_Agreemnt_SectionNum_2013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Agreemnt_SectionNum_2013.Location = New System.Drawing.Point(20, 152)
        Me.lbl_Agreemnt_SectionNum_2013.Name = "lbl_Agreemnt_SectionNum_2013"
        Me.lbl_Agreemnt_SectionNum_2013.Size = New System.Drawing.Size(132, 13)
        Me.lbl_Agreemnt_SectionNum_2013.TabIndex = 26
        Me.lbl_Agreemnt_SectionNum_2013.Tag = "Details of Agreement"
        Me.lbl_Agreemnt_SectionNum_2013.Text = "Section No. (Act of 2013)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(190, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(12, 13)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "*"
        '
        'dtp_DateOfAgreement
        '
        Me.dtp_DateOfAgreement.Checked = False
        Me.dtp_DateOfAgreement.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_DateOfAgreement.Location = New System.Drawing.Point(205, 84)
        Me.dtp_DateOfAgreement.Name = "dtp_DateOfAgreement"
        Me.dtp_DateOfAgreement.ShowCheckBox = True
        Me.dtp_DateOfAgreement.Size = New System.Drawing.Size(112, 20)
        Me.dtp_DateOfAgreement.TabIndex = 1
        '
        'lbl_DateOfAgreement
        '
        Me.lbl_DateOfAgreement.AutoSize = True
        Me.lbl_DateOfAgreement.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DateOfAgreement.Location = New System.Drawing.Point(20, 88)
        Me.lbl_DateOfAgreement.Name = "lbl_DateOfAgreement"
        Me.lbl_DateOfAgreement.Size = New System.Drawing.Size(117, 13)
        Me.lbl_DateOfAgreement.TabIndex = 28
        Me.lbl_DateOfAgreement.Tag = "Details of Agreement"
        Me.lbl_DateOfAgreement.Text = "Date of Agreement"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(190, 88)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(10, 13)
        Me.Label18.TabIndex = 29
        Me.Label18.Text = ":"
        '
        'grpBox_AuthAdoptingAgreement
        '
        Me.grpBox_AuthAdoptingAgreement.Controls.Add(Me.rdb_Creditors)
        Me.grpBox_AuthAdoptingAgreement.Controls.Add(Me.rdb_Agreemnt_ClsOfShareHolders)
        Me.grpBox_AuthAdoptingAgreement.Controls.Add(Me.rdb_Agreemnt_boardOfDirectors)
        Me.grpBox_AuthAdoptingAgreement.Controls.Add(Me.rdb_Agreemnt_ShareHolders)
        Me.grpBox_AuthAdoptingAgreement.Location = New System.Drawing.Point(205, 8)
        Me.grpBox_AuthAdoptingAgreement.Name = "grpBox_AuthAdoptingAgreement"
        Me.grpBox_AuthAdoptingAgreement.Size = New System.Drawing.Size(400, 64)
        Me.grpBox_AuthAdoptingAgreement.TabIndex = 0
        Me.grpBox_AuthAdoptingAgreement.TabStop = False
        '
        'rdb_Creditors
        '
        Me.rdb_Creditors.AutoSize = True
        Me.rdb_Creditors.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Creditors.Location = New System.Drawing.Point(200, 40)
        Me.rdb_Creditors.Name = "rdb_Creditors"
        Me.rdb_Creditors.Size = New System.Drawing.Size(67, 17)
        Me.rdb_Creditors.TabIndex = 3
        Me.rdb_Creditors.TabStop = True
        Me.rdb_Creditors.Tag = "Creditors"
        Me.rdb_Creditors.Text = "Creditors"
        Me.rdb_Creditors.UseVisualStyleBackColor = True
        '
        'rdb_Agreemnt_ClsOfShareHolders
        '
        Me.rdb_Agreemnt_ClsOfShareHolders.AutoSize = True
        Me.rdb_Agreemnt_ClsOfShareHolders.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Agreemnt_ClsOfShareHolders.Location = New System.Drawing.Point(10, 40)
        Me.rdb_Agreemnt_ClsOfShareHolders.Name = "rdb_Agreemnt_ClsOfShareHolders"
        Me.rdb_Agreemnt_ClsOfShareHolders.Size = New System.Drawing.Size(128, 17)
        Me.rdb_Agreemnt_ClsOfShareHolders.TabIndex = 2
        Me.rdb_Agreemnt_ClsOfShareHolders.TabStop = True
        Me.rdb_Agreemnt_ClsOfShareHolders.Tag = "Class of Shareholders"
        Me.rdb_Agreemnt_ClsOfShareHolders.Text = "Class of Shareholders"
        Me.rdb_Agreemnt_ClsOfShareHolders.UseVisualStyleBackColor = True
        '
        'rdb_Agreemnt_boardOfDirectors
        '
        Me.rdb_Agreemnt_boardOfDirectors.AutoSize = True
        Me.rdb_Agreemnt_boardOfDirectors.Checked = True
        Me.rdb_Agreemnt_boardOfDirectors.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Agreemnt_boardOfDirectors.Location = New System.Drawing.Point(10, 16)
        Me.rdb_Agreemnt_boardOfDirectors.Name = "rdb_Agreemnt_boardOfDirectors"
        Me.rdb_Agreemnt_boardOfDirectors.Size = New System.Drawing.Size(114, 17)
        Me.rdb_Agreemnt_boardOfDirectors.TabIndex = 0
        Me.rdb_Agreemnt_boardOfDirectors.TabStop = True
        Me.rdb_Agreemnt_boardOfDirectors.Tag = "Board of Directors"
        Me.rdb_Agreemnt_boardOfDirectors.Text = "Board of Directors"
        Me.rdb_Agreemnt_boardOfDirectors.UseVisualStyleBackColor = True
        '
        'rdb_Agreemnt_ShareHolders
        '
        Me.rdb_Agreemnt_ShareHolders.AutoSize = True
        Me.rdb_Agreemnt_ShareHolders.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Agreemnt_ShareHolders.Location = New System.Drawing.Point(200, 16)
        Me.rdb_Agreemnt_ShareHolders.Name = "rdb_Agreemnt_ShareHolders"
        Me.rdb_Agreemnt_ShareHolders.Size = New System.Drawing.Size(88, 17)
        Me.rdb_Agreemnt_ShareHolders.TabIndex = 1
        Me.rdb_Agreemnt_ShareHolders.TabStop = True
        Me.rdb_Agreemnt_ShareHolders.Tag = "Shareholders"
        Me.rdb_Agreemnt_ShareHolders.Text = "Shareholders"
        Me.rdb_Agreemnt_ShareHolders.UseVisualStyleBackColor = True
        '
        'lbl_AuthAdoptingAgreement
        '
        Me.lbl_AuthAdoptingAgreement.AutoSize = True
        Me.lbl_AuthAdoptingAgreement.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AuthAdoptingAgreement.Location = New System.Drawing.Point(20, 22)
        Me.lbl_AuthAdoptingAgreement.Name = "lbl_AuthAdoptingAgreement"
        Me.lbl_AuthAdoptingAgreement.Size = New System.Drawing.Size(161, 13)
        Me.lbl_AuthAdoptingAgreement.TabIndex = 30
        Me.lbl_AuthAdoptingAgreement.Tag = "Details of Agreement"
        Me.lbl_AuthAdoptingAgreement.Text = "Authority adopting Agreement"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(190, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(10, 13)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = ":"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(330, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 32
        Me.Label1.Tag = ""
        Me.Label1.Text = "Date"
        '
        'frm_Form23_DetailsOfAgreement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(729, 454)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Name = "frm_Form23_DetailsOfAgreement"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Form23_DetailsOfAgreement"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grpBox_AuthAdoptingAgreement.ResumeLayout(False)
        Me.grpBox_AuthAdoptingAgreement.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grpBox_AuthAdoptingAgreement As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_Creditors As WebControl.WebRadioButton
    Friend WithEvents rdb_Agreemnt_ClsOfShareHolders As WebControl.WebRadioButton
    Friend WithEvents rdb_Agreemnt_boardOfDirectors As WebControl.WebRadioButton
    Friend WithEvents rdb_Agreemnt_ShareHolders As WebControl.WebRadioButton
    Friend WithEvents lbl_AuthAdoptingAgreement As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_Agreemnt_SectionNum_2013 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtp_DateOfAgreement As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_DateOfAgreement As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lbl_PurposeOfAgreeemnt As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_Agreemnt_SectionNum_2013 As WebControl.WebTextBox
    Friend WithEvents cmb_PurposeOfAgreeemnt As WebControl.WebCombo
    Friend WithEvents txt_Agreemnt_OtherDetails As WebControl.WebTextBox
    Friend WithEvents lbl_Agreemnt_OtherDetails As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_Agreement_Particulars As WebControl.WebTextBox
    Friend WithEvents lbl_Agreement_Particulars As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_SubjMatterOfAgreemnt As WebControl.WebTextBox
    Friend WithEvents lbl_SubjMatterOfAgreemnt As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_Agreement_OtherPurpose As WebControl.WebTextBox
    Friend WithEvents lbl_Agreement_OtherPurpose As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_Agreemnt_SectionNum_1956 As WebControl.WebTextBox
    Friend WithEvents lbl_Agreemnt_SectionNum_1956 As System.Windows.Forms.Label
End Class
