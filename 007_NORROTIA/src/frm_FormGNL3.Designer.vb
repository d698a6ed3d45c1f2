<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_FormGNL3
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
        Dim Balloon1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim Balloon2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_FormGNL3))
        Me.GradientPanel2 = New UIComponents.GradientPanel
        Me.btn_UplTemp = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.chk_Consent = New WebControl.WebCheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbl_CertifiedBy = New System.Windows.Forms.Label
        Me.cmb_CertifiedBy = New WebControl.WebCombo
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.cmb_DigiSignBy = New WebControl.WebCombo
        Me.lbl_DigiSignBy = New System.Windows.Forms.Label
        Me.dtp_Dated = New System.Windows.Forms.DateTimePicker
        Me.lbl_Dated = New System.Windows.Forms.Label
        Me.txt_ResoNo = New WebControl.WebTextBox
        Me.lbl_ResoNo = New System.Windows.Forms.Label
        Me.lbl_Consent = New System.Windows.Forms.Label
        Me.dtp_DateOfBoardReso = New System.Windows.Forms.DateTimePicker
        Me.lbl_DateOfBoardReso = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lvw_KMPCharged = New System.Windows.Forms.ListView
        Me.NameOfDir = New System.Windows.Forms.ColumnHeader
        Me.DIN = New System.Windows.Forms.ColumnHeader
        Me.PAN = New System.Windows.Forms.ColumnHeader
        Me.DOB = New System.Windows.Forms.ColumnHeader
        Me.Consent_AccpWithdrawl = New System.Windows.Forms.ColumnHeader
        Me.FHName = New System.Windows.Forms.ColumnHeader
        Me.FHNameText = New System.Windows.Forms.ColumnHeader
        Me.PrsntAddrsSame = New System.Windows.Forms.ColumnHeader
        Me.LineI = New System.Windows.Forms.ColumnHeader
        Me.LineII = New System.Windows.Forms.ColumnHeader
        Me.City = New System.Windows.Forms.ColumnHeader
        Me.PinCode = New System.Windows.Forms.ColumnHeader
        Me.State = New System.Windows.Forms.ColumnHeader
        Me.Country = New System.Windows.Forms.ColumnHeader
        Me.Phone = New System.Windows.Forms.ColumnHeader
        Me.Fax = New System.Windows.Forms.ColumnHeader
        Me.DateOfConsent = New System.Windows.Forms.ColumnHeader
        Me.Provision = New System.Windows.Forms.ColumnHeader
        Me.ID = New System.Windows.Forms.ColumnHeader
        Me.DirMasID = New System.Windows.Forms.ColumnHeader
        Me.lbl_KMPCharged = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.btn_GeneratePDF = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btn_save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.bkw_loaddata = New System.ComponentModel.BackgroundWorker
        Me.GradientPanel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel2
        '
        Me.GradientPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel2.Controls.Add(Me.btn_UplTemp)
        Me.GradientPanel2.Controls.Add(Me.Label24)
        Me.GradientPanel2.Controls.Add(Me.GroupBox1)
        Me.GradientPanel2.Controls.Add(Me.btn_GeneratePDF)
        Me.GradientPanel2.Controls.Add(Me.Label3)
        Me.GradientPanel2.Controls.Add(Me.Label2)
        Me.GradientPanel2.Controls.Add(Me.Label1)
        Me.GradientPanel2.Controls.Add(Me.btn_save)
        Me.GradientPanel2.Controls.Add(Me.btn_Close)
        Me.GradientPanel2.CornerType = UIComponents.CornerType.Rounded
        Me.GradientPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel2.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel2.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel2.Name = "GradientPanel2"
        Me.GradientPanel2.Size = New System.Drawing.Size(551, 488)
        Me.GradientPanel2.TabIndex = 0
        '
        'btn_UplTemp
        '
        Me.btn_UplTemp.BackColor = System.Drawing.Color.Transparent
        Me.btn_UplTemp.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_UplTemp.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_UplTemp.Location = New System.Drawing.Point(177, 462)
        Me.btn_UplTemp.Name = "btn_UplTemp"
        Me.btn_UplTemp.Size = New System.Drawing.Size(105, 23)
        Me.btn_UplTemp.TabIndex = 24
        Me.btn_UplTemp.Text = "Upl Temp"
        Me.btn_UplTemp.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Maroon
        Me.Label24.Location = New System.Drawing.Point(12, 61)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(144, 13)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "Whether consent filed earlier"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.GhostWhite
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.chk_Consent)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.lbl_CertifiedBy)
        Me.GroupBox1.Controls.Add(Me.cmb_CertifiedBy)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.cmb_DigiSignBy)
        Me.GroupBox1.Controls.Add(Me.lbl_DigiSignBy)
        Me.GroupBox1.Controls.Add(Me.dtp_Dated)
        Me.GroupBox1.Controls.Add(Me.lbl_Dated)
        Me.GroupBox1.Controls.Add(Me.txt_ResoNo)
        Me.GroupBox1.Controls.Add(Me.lbl_ResoNo)
        Me.GroupBox1.Controls.Add(Me.lbl_Consent)
        Me.GroupBox1.Controls.Add(Me.dtp_DateOfBoardReso)
        Me.GroupBox1.Controls.Add(Me.lbl_DateOfBoardReso)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lvw_KMPCharged)
        Me.GroupBox1.Controls.Add(Me.lbl_KMPCharged)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label70)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 22)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(537, 434)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(65, 195)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 13)
        Me.Label4.TabIndex = 31
        Me.Label4.Tag = ""
        Me.Label4.Text = "Consent No"
        '
        'chk_Consent
        '
        Me.chk_Consent.AutoSize = True
        Me.chk_Consent.Location = New System.Drawing.Point(204, 66)
        Me.chk_Consent.Name = "chk_Consent"
        Me.chk_Consent.Size = New System.Drawing.Size(15, 14)
        Me.chk_Consent.TabIndex = 30
        Me.chk_Consent.Tag = "BOARDRESOREQUISITIONPERMITEXTENTIONINDIA"
        Me.chk_Consent.Text = " "
        Me.chk_Consent.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(89, 67)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "*"
        '
        'lbl_CertifiedBy
        '
        Me.lbl_CertifiedBy.AutoSize = True
        Me.lbl_CertifiedBy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CertifiedBy.Location = New System.Drawing.Point(38, 373)
        Me.lbl_CertifiedBy.Name = "lbl_CertifiedBy"
        Me.lbl_CertifiedBy.Size = New System.Drawing.Size(96, 13)
        Me.lbl_CertifiedBy.TabIndex = 21
        Me.lbl_CertifiedBy.Tag = "CERTIFIEDBY"
        Me.lbl_CertifiedBy.Text = "Certified True Copy"
        '
        'cmb_CertifiedBy
        '
        Me.cmb_CertifiedBy.BackColor = System.Drawing.Color.White
        Balloon1.BackColor = 0
        Balloon1.Centered = False
        Balloon1.DelayTime = 2000
        Balloon1.ForeColor = 0
        Balloon1.Icon = WebControl.CBalloonToolTip.ttIconType.TTINone
        Balloon1.PopupOnDemand = False
        Balloon1.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        Balloon1.TipFont = Nothing
        Balloon1.TipText = Nothing
        Balloon1.Title = Nothing
        Balloon1.VisibleTime = 2500
        Me.cmb_CertifiedBy.BaloonToolTip = Balloon1
        Me.cmb_CertifiedBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_CertifiedBy.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_CertifiedBy.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_CertifiedBy.ForeColor = System.Drawing.Color.Black
        Me.cmb_CertifiedBy.FormattingEnabled = False
        Me.cmb_CertifiedBy.LeaveColor = System.Drawing.Color.White
        Me.cmb_CertifiedBy.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_CertifiedBy.Location = New System.Drawing.Point(138, 370)
        Me.cmb_CertifiedBy.Name = "cmb_CertifiedBy"
        Me.cmb_CertifiedBy.Size = New System.Drawing.Size(320, 21)
        Me.cmb_CertifiedBy.TabIndex = 28
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Red
        Me.Label41.Location = New System.Drawing.Point(536, 230)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(13, 13)
        Me.Label41.TabIndex = 21
        Me.Label41.Text = "*"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Red
        Me.Label38.Location = New System.Drawing.Point(536, 365)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(13, 13)
        Me.Label38.TabIndex = 21
        Me.Label38.Text = "*"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Red
        Me.Label36.Location = New System.Drawing.Point(203, 152)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(13, 13)
        Me.Label36.TabIndex = 21
        Me.Label36.Text = "*"
        '
        'cmb_DigiSignBy
        '
        Me.cmb_DigiSignBy.BackColor = System.Drawing.Color.White
        Balloon2.BackColor = 0
        Balloon2.Centered = False
        Balloon2.DelayTime = 2000
        Balloon2.ForeColor = 0
        Balloon2.Icon = WebControl.CBalloonToolTip.ttIconType.TTINone
        Balloon2.PopupOnDemand = False
        Balloon2.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        Balloon2.TipFont = Nothing
        Balloon2.TipText = Nothing
        Balloon2.Title = Nothing
        Balloon2.VisibleTime = 2500
        Me.cmb_DigiSignBy.BaloonToolTip = Balloon2
        Me.cmb_DigiSignBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_DigiSignBy.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_DigiSignBy.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_DigiSignBy.ForeColor = System.Drawing.Color.Black
        Me.cmb_DigiSignBy.FormattingEnabled = False
        Me.cmb_DigiSignBy.LeaveColor = System.Drawing.Color.White
        Me.cmb_DigiSignBy.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_DigiSignBy.Location = New System.Drawing.Point(204, 170)
        Me.cmb_DigiSignBy.Name = "cmb_DigiSignBy"
        Me.cmb_DigiSignBy.Size = New System.Drawing.Size(280, 21)
        Me.cmb_DigiSignBy.TabIndex = 29
        '
        'lbl_DigiSignBy
        '
        Me.lbl_DigiSignBy.AutoSize = True
        Me.lbl_DigiSignBy.Font = HiddenFont("Tahoma", A.j.aaor(138020), CType(A.j.re(138024), System.Drawing.FontStyle), CType(A.j.re(138028), System.Drawing.GraphicsUnit), CType(A.j.re(138032), Byte))
        Me.lbl_DigiSignBy.Location = New System.Drawing.Point(A.j.re(138036), A.j.re(138040))
        Me.lbl_DigiSignBy.Name = "lbl_DigiSignBy"
        Me.lbl_DigiSignBy.Size = New System.Drawing.Size(A.j.re(138044), A.j.re(138048))
        Me.lbl_DigiSignBy.TabIndex = A.j.re(138052)
        Me.lbl_DigiSignBy.Tag = A.k.sj(242254)
        Me.lbl_DigiSignBy.Text = A.k.sj(242287)
        '
        'dtp_Dated
        '
        Me.dtp_Dated.Checked = False
        Me.dtp_Dated.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_Dated.Location = New System.Drawing.Point(262, 209)
        Me.dtp_Dated.Name = "dtp_Dated"
        Me.dtp_Dated.ShowCheckBox = True
        Me.dtp_Dated.Size = New System.Drawing.Size(122, 20)
        Me.dtp_Dated.TabIndex = 27
        '
        'lbl_Dated
        '
        Me.lbl_Dated.AutoSize = True
        Me.lbl_Dated.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Dated.Location = New System.Drawing.Point(205, 173)
        Me.lbl_Dated.Name = "lbl_Dated"
        Me.lbl_Dated.Size = New System.Drawing.Size(31, 13)
        Me.lbl_Dated.TabIndex = 21
        Me.lbl_Dated.Tag = "DTDIGITALSIGN"
        Me.lbl_Dated.Text = "on___"
        '
        'txt_ResoNo
        '
        Me.txt_ResoNo.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_ResoNo.BackColor = System.Drawing.Color.White
        Me.txt_ResoNo.Backcolor1 = System.Drawing.Color.White
        Me.txt_ResoNo.ConnectToListView = False
        Me.txt_ResoNo.CustomInputTypeString = Nothing
        Me.txt_ResoNo.EnterColor = System.Drawing.Color.White
        Me.txt_ResoNo.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_ResoNo.EnterForeColor = System.Drawing.Color.Black
        Me.txt_ResoNo.ForeColor = System.Drawing.Color.Black
        Me.txt_ResoNo.HelpString = ""
        Me.txt_ResoNo.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Text
        Me.txt_ResoNo.IsValidated = False
        Me.txt_ResoNo.LeaveColor = System.Drawing.Color.White
        Me.txt_ResoNo.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_ResoNo.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_ResoNo.ListView = Nothing
        Me.txt_ResoNo.Location = New System.Drawing.Point(138, 209)
        Me.txt_ResoNo.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_ResoNo.MandatoryField = False
        Me.txt_ResoNo.Max = A.j.aaos(138156)
        Me.txt_ResoNo.Min = A.j.aaos(138164)
        Me.txt_ResoNo.Name = "txt_ResoNo"
        Me.txt_ResoNo.OnEnterBackMoveFocus = False
        Me.txt_ResoNo.OnLeftRightMoveFocus = False
        Me.txt_ResoNo.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_ResoNo.RegularExpression = Nothing
        Me.txt_ResoNo.RegularExpressionErrorMessage = Nothing
        Me.txt_ResoNo.SearchColumnIndex = 0
        Me.txt_ResoNo.ShowHelp = False
        Me.txt_ResoNo.ShowMessage = False
        Me.txt_ResoNo.Size = New System.Drawing.Size(122, 22)
        Me.txt_ResoNo.TabIndex = 26
        '
        'lbl_ResoNo
        '
        Me.lbl_ResoNo.AutoSize = True
        Me.lbl_ResoNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ResoNo.Location = New System.Drawing.Point(82, 213)
        Me.lbl_ResoNo.Name = "lbl_ResoNo"
        Me.lbl_ResoNo.Size = New System.Drawing.Size(53, 13)
        Me.lbl_ResoNo.TabIndex = 21
        Me.lbl_ResoNo.Tag = "CONSENTNO"
        Me.lbl_ResoNo.Text = "Reso No"
        '
        'lbl_Consent
        '
        Me.lbl_Consent.AutoSize = True
        Me.lbl_Consent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Consent.Location = New System.Drawing.Point(94, 60)
        Me.lbl_Consent.Name = "lbl_Consent"
        Me.lbl_Consent.Size = New System.Drawing.Size(41, 13)
        Me.lbl_Consent.TabIndex = 21
        Me.lbl_Consent.Tag = "CONSENT"
        Me.lbl_Consent.Text = "Consent"
        Me.lbl_Consent.TextAlign = HiddenAlignment(A.j.re(138288))
        '
        'dtp_DateOfBoardReso
        '
        Me.dtp_DateOfBoardReso.Checked = False
        Me.dtp_DateOfBoardReso.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_DateOfBoardReso.Location = New System.Drawing.Point(395, 87)
        Me.dtp_DateOfBoardReso.Name = "dtp_DateOfBoardReso"
        Me.dtp_DateOfBoardReso.ShowCheckBox = True
        Me.dtp_DateOfBoardReso.Size = New System.Drawing.Size(123, 20)
        Me.dtp_DateOfBoardReso.TabIndex = 21
        '
        'lbl_DateOfBoardReso
        '
        Me.lbl_DateOfBoardReso.AutoSize = True
        Me.lbl_DateOfBoardReso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DateOfBoardReso.Location = New System.Drawing.Point(204, 91)
        Me.lbl_DateOfBoardReso.Name = "lbl_DateOfBoardReso"
        Me.lbl_DateOfBoardReso.Size = New System.Drawing.Size(188, 13)
        Me.lbl_DateOfBoardReso.TabIndex = 20
        Me.lbl_DateOfBoardReso.Tag = "DTBOARDRESO"
        Me.lbl_DateOfBoardReso.Text = "Date of resolution passed by the Board"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(228, 195)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 13)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "*"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(88, 196)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = A.k.sj(225296)
        '
        'lvw_KMPCharged
        '
        Me.lvw_KMPCharged.CheckBoxes = True
        Me.lvw_KMPCharged.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NameOfDir, Me.DIN, Me.PAN, Me.DOB, Me.Consent_AccpWithdrawl, Me.FHName, Me.FHNameText, Me.PrsntAddrsSame, Me.LineI, Me.LineII, Me.City, Me.PinCode, Me.State, Me.Country, Me.Phone, Me.Fax, Me.DateOfConsent, Me.Provision, Me.ID, Me.DirMasID})
        Me.lvw_KMPCharged.FullRowSelect = True
        Me.lvw_KMPCharged.Location = New System.Drawing.Point(204, 246)
        Me.lvw_KMPCharged.Name = "lvw_KMPCharged"
        Me.lvw_KMPCharged.Size = New System.Drawing.Size(327, 103)
        Me.lvw_KMPCharged.TabIndex = 5
        Me.lvw_KMPCharged.UseCompatibleStateImageBehavior = False
        Me.lvw_KMPCharged.View = System.Windows.Forms.View.Details
        '
        'NameOfDir
        '
        Me.NameOfDir.Text = "Name Of Dir"
        Me.NameOfDir.Width = A.j.re(138564)
        '
        'DIN
        '
        Me.DIN.Text = "DIN"
        Me.DIN.Width = A.j.re(138568)
        '
        'PAN
        '
        Me.PAN.Text = "PAN"
        Me.PAN.Width = A.j.re(138572)
        '
        'DOB
        '
        Me.DOB.Text = "DOB"
        Me.DOB.Width = A.j.re(138576)
        '
        'Consent_AccpWithdrawl
        '
        Me.Consent_AccpWithdrawl.Width = A.j.re(138580)
        '
        'FHName
        '
        Me.FHName.Width = A.j.re(138584)
        '
        'FHNameText
        '
        Me.FHNameText.Width = A.j.re(138588)
        '
        'PrsntAddrsSame
        '
        Me.PrsntAddrsSame.Width = A.j.re(138592)
        '
        'LineI
        '
        Me.LineI.Width = A.j.re(138596)
        '
        'LineII
        '
        Me.LineII.Width = A.j.re(138600)
        '
        'City
        '
        Me.City.Width = A.j.re(138604)
        '
        'PinCode
        '
        Me.PinCode.Width = A.j.re(138608)
        '
        'State
        '
        Me.State.Width = A.j.re(138612)
        '
        'Country
        '
        Me.Country.Width = A.j.re(138616)
        '
        'Phone
        '
        Me.Phone.Width = A.j.re(138620)
        '
        'Fax
        '
        Me.Fax.Width = A.j.re(138624)
        '
        'DateOfConsent
        '
        Me.DateOfConsent.Width = A.j.re(138628)
        '
        'Provision
        '
        Me.Provision.Width = A.j.re(138632)
        '
        'ID
        '
        Me.ID.Width = A.j.re(138636)
        '
        'DirMasID
        '
        Me.DirMasID.Width = A.j.re(138640)
        '
        'lbl_KMPCharged
        '
        Me.lbl_KMPCharged.AutoSize = True
        Me.lbl_KMPCharged.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_KMPCharged.Location = New System.Drawing.Point(68, 247)
        Me.lbl_KMPCharged.Name = "lbl_KMPCharged"
        Me.lbl_KMPCharged.Size = New System.Drawing.Size(127, 13)
        Me.lbl_KMPCharged.TabIndex = 23
        Me.lbl_KMPCharged.Tag = "NAMEOFDIRETC"
        Me.lbl_KMPCharged.Text = "Name of Director (etc.)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(228, 213)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "*"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(41, 172)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(83, 13)
        Me.Label70.TabIndex = 22
        Me.Label70.Text = "Digitally Signed"
        '
        'btn_GeneratePDF
        '
        Me.btn_GeneratePDF.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_GeneratePDF.Image = Global.NORROTIA.My.Resources.Resources.Report
        Me.btn_GeneratePDF.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_GeneratePDF.Location = New System.Drawing.Point(10, 462)
        Me.btn_GeneratePDF.Name = "btn_GeneratePDF"
        Me.btn_GeneratePDF.Size = New System.Drawing.Size(114, 23)
        Me.btn_GeneratePDF.TabIndex = 3
        Me.btn_GeneratePDF.Text = "Generate PDF"
        Me.btn_GeneratePDF.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(231, 33)
        Me.Label3.Margin = New System.Windows.Forms.Padding(A.j.re(138836), A.j.re(138840), A.j.re(138844), A.j.re(138848))
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(180, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Change of KMP - Non Whole Time"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(231, 21)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(154, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Prior Information/Consent"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = HiddenFont("Arial Black", A.j.aaor(138928), CType(A.j.re(138932), System.Drawing.FontStyle), CType(A.j.re(138936), System.Drawing.GraphicsUnit), CType(A.j.re(138940), Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(13, 6)
        Me.Label1.Margin = New System.Windows.Forms.Padding(A.j.re(138952), A.j.re(138956), A.j.re(138960), A.j.re(138964))
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "FORM GNL3"
        Me.Label1.TextAlign = HiddenAlignment(A.j.re(138980))
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_save.Location = New System.Drawing.Point(403, 463)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(64, 23)
        Me.btn_save.TabIndex = 2
        Me.btn_save.Text = "Save"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Close.Location = New System.Drawing.Point(473, 462)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(55, 23)
        Me.btn_Close.TabIndex = 1
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'bkw_loaddata
        '
        Me.bkw_loaddata.WorkerSupportsCancellation = A.j.re(139072) <> 0
        '
        'frm_FormGNL3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(551, 488)
        Me.Controls.Add(Me.GradientPanel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_FormGNL3"
        Me.Text = "Change of KMP - Non Whole Time"
        Me.GradientPanel2.ResumeLayout(False)
        Me.GradientPanel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn_GeneratePDF As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lvw_KMPCharged As System.Windows.Forms.ListView
    Friend WithEvents NameOfDir As System.Windows.Forms.ColumnHeader
    Friend WithEvents DIN As System.Windows.Forms.ColumnHeader
    Friend WithEvents PAN As System.Windows.Forms.ColumnHeader
    Friend WithEvents DOB As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbl_KMPCharged As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_DateOfBoardReso As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtp_DateOfBoardReso As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_CertifiedBy As System.Windows.Forms.Label
    Friend WithEvents cmb_CertifiedBy As WebControl.WebCombo
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cmb_DigiSignBy As WebControl.WebCombo
    Friend WithEvents lbl_DigiSignBy As System.Windows.Forms.Label
    Friend WithEvents dtp_Dated As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Dated As System.Windows.Forms.Label
    Friend WithEvents txt_ResoNo As WebControl.WebTextBox
    Friend WithEvents lbl_ResoNo As System.Windows.Forms.Label
    Friend WithEvents lbl_Consent As System.Windows.Forms.Label
    Friend WithEvents chk_Consent As WebControl.WebCheckBox
    Friend WithEvents Consent_AccpWithdrawl As System.Windows.Forms.ColumnHeader
    Friend WithEvents FHName As System.Windows.Forms.ColumnHeader
    Friend WithEvents FHNameText As System.Windows.Forms.ColumnHeader
    Friend WithEvents PrsntAddrsSame As System.Windows.Forms.ColumnHeader
    Friend WithEvents LineI As System.Windows.Forms.ColumnHeader
    Friend WithEvents LineII As System.Windows.Forms.ColumnHeader
    Friend WithEvents City As System.Windows.Forms.ColumnHeader
    Friend WithEvents PinCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents State As System.Windows.Forms.ColumnHeader
    Friend WithEvents Country As System.Windows.Forms.ColumnHeader
    Friend WithEvents Phone As System.Windows.Forms.ColumnHeader
    Friend WithEvents Fax As System.Windows.Forms.ColumnHeader
    Friend WithEvents DateOfConsent As System.Windows.Forms.ColumnHeader
    Friend WithEvents Provision As System.Windows.Forms.ColumnHeader
    Friend WithEvents ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents DirMasID As System.Windows.Forms.ColumnHeader
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btn_UplTemp As System.Windows.Forms.Button
End Class
