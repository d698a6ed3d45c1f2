<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_23B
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
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbl_WhthrAssocorFellw = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rb_WhthrFellow = New System.Windows.Forms.RadioButton()
        Me.rb_WhthrAssociate = New System.Windows.Forms.RadioButton()
        Me.lbl_frmAudname = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.dt_AccTobeAuditedFrom = New System.Windows.Forms.DateTimePicker()
        Me.lbl_AccTobeAuditedTo = New System.Windows.Forms.Label()
        Me.lbl_AccTobeAuditedFrom = New System.Windows.Forms.Label()
        Me.dt_AccTobeAuditedTo = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmb_AudNameorFirm = New WebControl.WebCombo()
        Me.cmb_signdby = New WebControl.WebCombo()
        Me.lbl_Signedby = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rb_Appointmentstatus_No = New System.Windows.Forms.RadioButton()
        Me.rb_Appointmentstatus_Yes = New System.Windows.Forms.RadioButton()
        Me.dt_DateRecptintimation = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rb_WhtrAudtiorwithinLimit_No = New System.Windows.Forms.RadioButton()
        Me.rb_WhtrAudtiorwithinLimit_Yes = New System.Windows.Forms.RadioButton()
        Me.lbl_WhtrAudtiorwithinLimit = New System.Windows.Forms.Label()
        Me.lbl_Appointmentstatus = New System.Windows.Forms.Label()
        Me.lbl_DateRecptintimation = New System.Windows.Forms.Label()
        Me.dt_DateAnnualGMeeting = New System.Windows.Forms.DateTimePicker()
        Me.lbl_DateAnnualGMeeting = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lbl_WhtrAudiAppt = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rb_WhtrAudiAppt_No = New System.Windows.Forms.RadioButton()
        Me.rb_WhtrAudiAppt_Yes = New System.Windows.Forms.RadioButton()
        Me.btn_GeneratePDF = New System.Windows.Forms.Button()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.bkw_loaddata = New System.ComponentModel.BackgroundWorker()
        Me.rbn_nA = New System.Windows.Forms.RadioButton()
        Me.GradientPanel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel2
        '
        Me.GradientPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GradientPanel2.Controls.Add(Me.Label5)
        Me.GradientPanel2.Controls.Add(Me.GroupBox1)
        Me.GradientPanel2.Controls.Add(Me.btn_GeneratePDF)
        Me.GradientPanel2.Controls.Add(Me.btn_save)
        Me.GradientPanel2.Controls.Add(Me.btn_Close)
        Me.GradientPanel2.CornerType = UIComponents.CornerType.None
        Me.GradientPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel2.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel2.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.GradientPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel2.Name = "GradientPanel2"
        Me.GradientPanel2.Size = New System.Drawing.Size(959, 666)
        Me.GradientPanel2.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Cambria", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Green
        Me.Label5.Location = New System.Drawing.Point(7, 5)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(113, 13)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "23B- Appointment : "
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl_WhthrAssocorFellw)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.lbl_frmAudname)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.dt_AccTobeAuditedFrom)
        Me.GroupBox1.Controls.Add(Me.lbl_AccTobeAuditedTo)
        Me.GroupBox1.Controls.Add(Me.lbl_AccTobeAuditedFrom)
        Me.GroupBox1.Controls.Add(Me.dt_AccTobeAuditedTo)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.cmb_AudNameorFirm)
        Me.GroupBox1.Controls.Add(Me.cmb_signdby)
        Me.GroupBox1.Controls.Add(Me.lbl_Signedby)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.dt_DateRecptintimation)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.lbl_WhtrAudtiorwithinLimit)
        Me.GroupBox1.Controls.Add(Me.lbl_Appointmentstatus)
        Me.GroupBox1.Controls.Add(Me.lbl_DateRecptintimation)
        Me.GroupBox1.Controls.Add(Me.dt_DateAnnualGMeeting)
        Me.GroupBox1.Controls.Add(Me.lbl_DateAnnualGMeeting)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.lbl_WhtrAudiAppt)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Location = New System.Drawing.Point(220, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(736, 631)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        '
        'lbl_WhthrAssocorFellw
        '
        Me.lbl_WhthrAssocorFellw.AutoSize = True
        Me.lbl_WhthrAssocorFellw.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_WhthrAssocorFellw.Location = New System.Drawing.Point(107, 237)
        Me.lbl_WhthrAssocorFellw.Name = "lbl_WhthrAssocorFellw"
        Me.lbl_WhthrAssocorFellw.Size = New System.Drawing.Size(209, 15)
        Me.lbl_WhthrAssocorFellw.TabIndex = 2
        Me.lbl_WhthrAssocorFellw.Tag = "c1:WthrAuditrAsscsteOFllw"
        Me.lbl_WhthrAssocorFellw.Text = "2. Whether Associate or Fellow :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rb_WhthrFellow)
        Me.GroupBox2.Controls.Add(Me.rb_WhthrAssociate)
        Me.GroupBox2.Location = New System.Drawing.Point(474, 233)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(243, 26)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        '
        'rb_WhthrFellow
        '
        Me.rb_WhthrFellow.AutoSize = True
        Me.rb_WhthrFellow.Checked = True
        Me.rb_WhthrFellow.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_WhthrFellow.Location = New System.Drawing.Point(153, 10)
        Me.rb_WhthrFellow.Name = "rb_WhthrFellow"
        Me.rb_WhthrFellow.Size = New System.Drawing.Size(60, 17)
        Me.rb_WhthrFellow.TabIndex = 7
        Me.rb_WhthrFellow.TabStop = True
        Me.rb_WhthrFellow.Text = "Fellow"
        Me.rb_WhthrFellow.UseVisualStyleBackColor = True
        '
        'rb_WhthrAssociate
        '
        Me.rb_WhthrAssociate.AutoSize = True
        Me.rb_WhthrAssociate.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_WhthrAssociate.Location = New System.Drawing.Point(56, 10)
        Me.rb_WhthrAssociate.Name = "rb_WhthrAssociate"
        Me.rb_WhthrAssociate.Size = New System.Drawing.Size(79, 17)
        Me.rb_WhthrAssociate.TabIndex = 6
        Me.rb_WhthrAssociate.Text = "Associate"
        Me.rb_WhthrAssociate.UseVisualStyleBackColor = True
        '
        'lbl_frmAudname
        '
        Me.lbl_frmAudname.AutoSize = True
        Me.lbl_frmAudname.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_frmAudname.Location = New System.Drawing.Point(107, 379)
        Me.lbl_frmAudname.Name = "lbl_frmAudname"
        Me.lbl_frmAudname.Size = New System.Drawing.Size(187, 15)
        Me.lbl_frmAudname.TabIndex = 40
        Me.lbl_frmAudname.Tag = "c1:Audnameforsigingbody"
        Me.lbl_frmAudname.Text = "5. Re-appointment approved on:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Cambria", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(90, 262)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(13, 13)
        Me.Label17.TabIndex = 15
        Me.Label17.Tag = ""
        Me.Label17.Text = "* "
        '
        'dt_AccTobeAuditedFrom
        '
        Me.dt_AccTobeAuditedFrom.Checked = False
        Me.dt_AccTobeAuditedFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt_AccTobeAuditedFrom.Location = New System.Drawing.Point(378, 282)
        Me.dt_AccTobeAuditedFrom.Name = "dt_AccTobeAuditedFrom"
        Me.dt_AccTobeAuditedFrom.ShowCheckBox = True
        Me.dt_AccTobeAuditedFrom.Size = New System.Drawing.Size(128, 20)
        Me.dt_AccTobeAuditedFrom.TabIndex = 18
        '
        'lbl_AccTobeAuditedTo
        '
        Me.lbl_AccTobeAuditedTo.AutoSize = True
        Me.lbl_AccTobeAuditedTo.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AccTobeAuditedTo.ForeColor = System.Drawing.Color.Black
        Me.lbl_AccTobeAuditedTo.Location = New System.Drawing.Point(302, 307)
        Me.lbl_AccTobeAuditedTo.Name = "lbl_AccTobeAuditedTo"
        Me.lbl_AccTobeAuditedTo.Size = New System.Drawing.Size(24, 15)
        Me.lbl_AccTobeAuditedTo.TabIndex = 17
        Me.lbl_AccTobeAuditedTo.Tag = "c1:AcctobeauditedTo"
        Me.lbl_AccTobeAuditedTo.Text = "To"
        '
        'lbl_AccTobeAuditedFrom
        '
        Me.lbl_AccTobeAuditedFrom.AutoSize = True
        Me.lbl_AccTobeAuditedFrom.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AccTobeAuditedFrom.ForeColor = System.Drawing.Color.Black
        Me.lbl_AccTobeAuditedFrom.Location = New System.Drawing.Point(302, 282)
        Me.lbl_AccTobeAuditedFrom.Name = "lbl_AccTobeAuditedFrom"
        Me.lbl_AccTobeAuditedFrom.Size = New System.Drawing.Size(32, 15)
        Me.lbl_AccTobeAuditedFrom.TabIndex = 16
        Me.lbl_AccTobeAuditedFrom.Tag = "c1:AcctobeauditedFrom"
        Me.lbl_AccTobeAuditedFrom.Text = "From"
        '
        'dt_AccTobeAuditedTo
        '
        Me.dt_AccTobeAuditedTo.Checked = False
        Me.dt_AccTobeAuditedTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt_AccTobeAuditedTo.Location = New System.Drawing.Point(378, 305)
        Me.dt_AccTobeAuditedTo.Name = "dt_AccTobeAuditedTo"
        Me.dt_AccTobeAuditedTo.ShowCheckBox = True
        Me.dt_AccTobeAuditedTo.Size = New System.Drawing.Size(128, 20)
        Me.dt_AccTobeAuditedTo.TabIndex = 19
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(107, 262)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Tag = ""
        Me.Label3.Text = "3. Financial year :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(107, 318)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(309, 15)
        Me.Label11.TabIndex = 4
        Me.Label11.Tag = ""
        Me.Label11.Text = "10. Where considered material, give details or attach separate page:"
        '
        'cmb_AudNameorFirm
        '
        Me.cmb_AudNameorFirm.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = 8421504
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 500
        CBalloonToolTip1.ForeColor = 16777215
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.BTTI_NONE
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.BTTS_FLAT
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 10000
        Me.cmb_AudNameorFirm.BaloonToolTip = CBalloonToolTip1
        Me.cmb_AudNameorFirm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_AudNameorFirm.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_AudNameorFirm.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_AudNameorFirm.ForeColor = System.Drawing.Color.Black
        Me.cmb_AudNameorFirm.FormattingEnabled = True
        Me.cmb_AudNameorFirm.LeaveColor = System.Drawing.Color.White
        Me.cmb_AudNameorFirm.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_AudNameorFirm.Location = New System.Drawing.Point(368, 388)
        Me.cmb_AudNameorFirm.Name = "cmb_AudNameorFirm"
        Me.cmb_AudNameorFirm.OnLeftRightMoveFocus = False
        Me.cmb_AudNameorFirm.Size = New System.Drawing.Size(134, 21)
        Me.cmb_AudNameorFirm.TabIndex = 41
        '
        'cmb_signdby
        '
        Me.cmb_signdby.BackColor = System.Drawing.Color.White
        CBalloonToolTip2.BackColor = 8421504
        CBalloonToolTip2.Centered = False
        CBalloonToolTip2.DelayTime = 500
        CBalloonToolTip2.ForeColor = 16777215
        CBalloonToolTip2.Icon = WebControl.CBalloonToolTip.ttIconType.BTTI_NONE
        CBalloonToolTip2.PopupOnDemand = False
        CBalloonToolTip2.Style = WebControl.CBalloonToolTip.ttStyleEnum.BTTS_FLAT
        CBalloonToolTip2.TipFont = Nothing
        CBalloonToolTip2.TipText = Nothing
        CBalloonToolTip2.Title = Nothing
        CBalloonToolTip2.VisibleTime = 10000
        Me.cmb_signdby.BaloonToolTip = CBalloonToolTip2
        Me.cmb_signdby.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_signdby.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_signdby.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_signdby.ForeColor = System.Drawing.Color.Black
        Me.cmb_signdby.FormattingEnabled = True
        Me.cmb_signdby.LeaveColor = System.Drawing.Color.White
        Me.cmb_signdby.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_signdby.Location = New System.Drawing.Point(359, 440)
        Me.cmb_signdby.Name = "cmb_signdby"
        Me.cmb_signdby.OnLeftRightMoveFocus = False
        Me.cmb_signdby.Size = New System.Drawing.Size(123, 21)
        Me.cmb_signdby.TabIndex = 35
        '
        'lbl_Signedby
        '
        Me.lbl_Signedby.AutoSize = True
        Me.lbl_Signedby.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Signedby.Location = New System.Drawing.Point(107, 444)
        Me.lbl_Signedby.Name = "lbl_Signedby"
        Me.lbl_Signedby.Size = New System.Drawing.Size(189, 15)
        Me.lbl_Signedby.TabIndex = 39
        Me.lbl_Signedby.Tag = "c1:AudFirmSignedByPartner"
        Me.lbl_Signedby.Text = "4. Signed by (partner/proprietor)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Cambria", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(89, 237)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Tag = ""
        Me.Label7.Text = "* "
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Cambria", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Red
        Me.Label50.Location = New System.Drawing.Point(90, 317)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(13, 13)
        Me.Label50.TabIndex = 15
        Me.Label50.Tag = ""
        Me.Label50.Text = "* "
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Cambria", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(90, 379)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 50
        Me.Label6.Tag = ""
        Me.Label6.Text = "* "
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Cambria", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(40, 543)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 13)
        Me.Label18.TabIndex = 50
        Me.Label18.Tag = ""
        Me.Label18.Text = "* "
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Cambria", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(52, 115)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(13, 13)
        Me.Label16.TabIndex = 50
        Me.Label16.Tag = ""
        Me.Label16.Text = "* "
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Cambria", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(52, 95)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(13, 13)
        Me.Label15.TabIndex = 50
        Me.Label15.Tag = ""
        Me.Label15.Text = "* "
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Cambria", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(41, 255)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 13)
        Me.Label14.TabIndex = 50
        Me.Label14.Tag = ""
        Me.Label14.Text = "* "
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rb_Appointmentstatus_No)
        Me.GroupBox5.Controls.Add(Me.rb_Appointmentstatus_Yes)
        Me.GroupBox5.Location = New System.Drawing.Point(104, 514)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(613, 26)
        Me.GroupBox5.TabIndex = 47
        Me.GroupBox5.TabStop = False
        '
        'rb_Appointmentstatus_No
        '
        Me.rb_Appointmentstatus_No.AutoSize = True
        Me.rb_Appointmentstatus_No.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_Appointmentstatus_No.Location = New System.Drawing.Point(158, 8)
        Me.rb_Appointmentstatus_No.Name = "rb_Appointmentstatus_No"
        Me.rb_Appointmentstatus_No.Size = New System.Drawing.Size(47, 17)
        Me.rb_Appointmentstatus_No.TabIndex = 13
        Me.rb_Appointmentstatus_No.Text = "NO"
        Me.rb_Appointmentstatus_No.UseVisualStyleBackColor = True
        '
        'rb_Appointmentstatus_Yes
        '
        Me.rb_Appointmentstatus_Yes.AutoSize = True
        Me.rb_Appointmentstatus_Yes.Checked = True
        Me.rb_Appointmentstatus_Yes.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_Appointmentstatus_Yes.Location = New System.Drawing.Point(58, 8)
        Me.rb_Appointmentstatus_Yes.Name = "rb_Appointmentstatus_Yes"
        Me.rb_Appointmentstatus_Yes.Size = New System.Drawing.Size(51, 17)
        Me.rb_Appointmentstatus_Yes.TabIndex = 12
        Me.rb_Appointmentstatus_Yes.TabStop = True
        Me.rb_Appointmentstatus_Yes.Text = "YES"
        Me.rb_Appointmentstatus_Yes.UseVisualStyleBackColor = True
        '
        'dt_DateRecptintimation
        '
        Me.dt_DateRecptintimation.Checked = False
        Me.dt_DateRecptintimation.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt_DateRecptintimation.Location = New System.Drawing.Point(359, 560)
        Me.dt_DateRecptintimation.Name = "dt_DateRecptintimation"
        Me.dt_DateRecptintimation.ShowCheckBox = True
        Me.dt_DateRecptintimation.Size = New System.Drawing.Size(128, 20)
        Me.dt_DateRecptintimation.TabIndex = 33
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbn_nA)
        Me.GroupBox3.Controls.Add(Me.rb_WhtrAudtiorwithinLimit_No)
        Me.GroupBox3.Controls.Add(Me.rb_WhtrAudtiorwithinLimit_Yes)
        Me.GroupBox3.Location = New System.Drawing.Point(104, 489)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(613, 26)
        Me.GroupBox3.TabIndex = 46
        Me.GroupBox3.TabStop = False
        '
        'rb_WhtrAudtiorwithinLimit_No
        '
        Me.rb_WhtrAudtiorwithinLimit_No.AutoSize = True
        Me.rb_WhtrAudtiorwithinLimit_No.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_WhtrAudtiorwithinLimit_No.Location = New System.Drawing.Point(157, 8)
        Me.rb_WhtrAudtiorwithinLimit_No.Name = "rb_WhtrAudtiorwithinLimit_No"
        Me.rb_WhtrAudtiorwithinLimit_No.Size = New System.Drawing.Size(47, 17)
        Me.rb_WhtrAudtiorwithinLimit_No.TabIndex = 11
        Me.rb_WhtrAudtiorwithinLimit_No.Text = "NO"
        Me.rb_WhtrAudtiorwithinLimit_No.UseVisualStyleBackColor = True
        '
        'rb_WhtrAudtiorwithinLimit_Yes
        '
        Me.rb_WhtrAudtiorwithinLimit_Yes.AutoSize = True
        Me.rb_WhtrAudtiorwithinLimit_Yes.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_WhtrAudtiorwithinLimit_Yes.Location = New System.Drawing.Point(57, 8)
        Me.rb_WhtrAudtiorwithinLimit_Yes.Name = "rb_WhtrAudtiorwithinLimit_Yes"
        Me.rb_WhtrAudtiorwithinLimit_Yes.Size = New System.Drawing.Size(51, 17)
        Me.rb_WhtrAudtiorwithinLimit_Yes.TabIndex = 10
        Me.rb_WhtrAudtiorwithinLimit_Yes.Text = "YES"
        Me.rb_WhtrAudtiorwithinLimit_Yes.UseVisualStyleBackColor = True
        '
        'lbl_WhtrAudtiorwithinLimit
        '
        Me.lbl_WhtrAudtiorwithinLimit.AutoSize = True
        Me.lbl_WhtrAudtiorwithinLimit.Font = New System.Drawing.Font("Cambria", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_WhtrAudtiorwithinLimit.ForeColor = System.Drawing.Color.Black
        Me.lbl_WhtrAudtiorwithinLimit.Location = New System.Drawing.Point(0, 0)
        Me.lbl_WhtrAudtiorwithinLimit.Name = "lbl_WhtrAudtiorwithinLimit"
        Me.lbl_WhtrAudtiorwithinLimit.Size = New System.Drawing.Size(0, 13)
        Me.lbl_WhtrAudtiorwithinLimit.TabIndex = 0
        Me.lbl_WhtrAudtiorwithinLimit.Tag = "c1:CNaCmpltInAdtRpt"
        Me.lbl_WhtrAudtiorwithinLimit.Text = "8. Whether the auditor is within the limit :"
        '
        'lbl_Appointmentstatus
        '
        Me.lbl_Appointmentstatus.AutoSize = True
        Me.lbl_Appointmentstatus.Font = New System.Drawing.Font("Cambria", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Appointmentstatus.ForeColor = System.Drawing.Color.Black
        Me.lbl_Appointmentstatus.Location = New System.Drawing.Point(0, 0)
        Me.lbl_Appointmentstatus.Name = "lbl_Appointmentstatus"
        Me.lbl_Appointmentstatus.Size = New System.Drawing.Size(0, 13)
        Me.lbl_Appointmentstatus.TabIndex = 2
        Me.lbl_Appointmentstatus.Tag = "c1:Appointmentstatus"
        Me.lbl_Appointmentstatus.Text = "Appointment status :"
        '
        'lbl_DateRecptintimation
        '
        Me.lbl_DateRecptintimation.AutoSize = True
        Me.lbl_DateRecptintimation.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DateRecptintimation.ForeColor = System.Drawing.Color.Black
        Me.lbl_DateRecptintimation.Location = New System.Drawing.Point(88, 564)
        Me.lbl_DateRecptintimation.Name = "lbl_DateRecptintimation"
        Me.lbl_DateRecptintimation.Size = New System.Drawing.Size(258, 15)
        Me.lbl_DateRecptintimation.TabIndex = 31
        Me.lbl_DateRecptintimation.Tag = "c1:DateRecptintimation"
        Me.lbl_DateRecptintimation.Text = "7. Date of receipt of intimation of appointment :"
        '
        'dt_DateAnnualGMeeting
        '
        Me.dt_DateAnnualGMeeting.Checked = False
        Me.dt_DateAnnualGMeeting.Font = New System.Drawing.Font("Cambria", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_DateAnnualGMeeting.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt_DateAnnualGMeeting.Location = New System.Drawing.Point(359, 535)
        Me.dt_DateAnnualGMeeting.Name = "dt_DateAnnualGMeeting"
        Me.dt_DateAnnualGMeeting.ShowCheckBox = True
        Me.dt_DateAnnualGMeeting.Size = New System.Drawing.Size(128, 20)
        Me.dt_DateAnnualGMeeting.TabIndex = 44
        '
        'lbl_DateAnnualGMeeting
        '
        Me.lbl_DateAnnualGMeeting.AutoSize = True
        Me.lbl_DateAnnualGMeeting.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DateAnnualGMeeting.ForeColor = System.Drawing.Color.Black
        Me.lbl_DateAnnualGMeeting.Location = New System.Drawing.Point(107, 539)
        Me.lbl_DateAnnualGMeeting.Name = "lbl_DateAnnualGMeeting"
        Me.lbl_DateAnnualGMeeting.Size = New System.Drawing.Size(241, 15)
        Me.lbl_DateAnnualGMeeting.TabIndex = 43
        Me.lbl_DateAnnualGMeeting.Tag = "c1:DateAnnualGMeeting"
        Me.lbl_DateAnnualGMeeting.Text = "6. Date Of Annual General Meeting :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Cambria", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(58, 543)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 50
        Me.Label2.Tag = ""
        Me.Label2.Text = "* "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Cambria", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(89, 471)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Tag = ""
        Me.Label1.Text = "* "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(49, 417)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 15)
        Me.Label4.TabIndex = 34
        Me.Label4.Tag = ""
        Me.Label4.Text = "Audit firm/LLP"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Cambria", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(19, 341)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 13)
        Me.Label12.TabIndex = 50
        Me.Label12.Tag = ""
        Me.Label12.Text = "* "
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Cambria", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(40, 382)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 13)
        Me.Label10.TabIndex = 50
        Me.Label10.Tag = ""
        Me.Label10.Text = "* "
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(49, 438)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 15)
        Me.Label9.TabIndex = 34
        Me.Label9.Tag = ""
        Me.Label9.Text = "Entity"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Cambria", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(39, 492)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 50
        Me.Label8.Tag = ""
        Me.Label8.Text = "* "
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Cambria", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(31, 323)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(13, 13)
        Me.Label24.TabIndex = 11
        Me.Label24.Tag = ""
        Me.Label24.Text = "* "
        '
        'lbl_WhtrAudiAppt
        '
        Me.lbl_WhtrAudiAppt.AutoSize = True
        Me.lbl_WhtrAudiAppt.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_WhtrAudiAppt.ForeColor = System.Drawing.Color.Black
        Me.lbl_WhtrAudiAppt.Location = New System.Drawing.Point(142, 470)
        Me.lbl_WhtrAudiAppt.Name = "lbl_WhtrAudiAppt"
        Me.lbl_WhtrAudiAppt.Size = New System.Drawing.Size(199, 15)
        Me.lbl_WhtrAudiAppt.TabIndex = 7
        Me.lbl_WhtrAudiAppt.Tag = "c1:IfAppointmentAfterBodiesCor_Yn"
        Me.lbl_WhtrAudiAppt.Text = "9.Is the appointment post AGM ?"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rb_WhtrAudiAppt_No)
        Me.GroupBox4.Controls.Add(Me.rb_WhtrAudiAppt_Yes)
        Me.GroupBox4.Location = New System.Drawing.Point(104, 464)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(613, 26)
        Me.GroupBox4.TabIndex = 43
        Me.GroupBox4.TabStop = False
        '
        'rb_WhtrAudiAppt_No
        '
        Me.rb_WhtrAudiAppt_No.AutoSize = True
        Me.rb_WhtrAudiAppt_No.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_WhtrAudiAppt_No.Location = New System.Drawing.Point(156, 9)
        Me.rb_WhtrAudiAppt_No.Name = "rb_WhtrAudiAppt_No"
        Me.rb_WhtrAudiAppt_No.Size = New System.Drawing.Size(47, 17)
        Me.rb_WhtrAudiAppt_No.TabIndex = 9
        Me.rb_WhtrAudiAppt_No.Text = "NO"
        Me.rb_WhtrAudiAppt_No.UseVisualStyleBackColor = True
        '
        'rb_WhtrAudiAppt_Yes
        '
        Me.rb_WhtrAudiAppt_Yes.AutoSize = True
        Me.rb_WhtrAudiAppt_Yes.Checked = True
        Me.rb_WhtrAudiAppt_Yes.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_WhtrAudiAppt_Yes.Location = New System.Drawing.Point(57, 9)
        Me.rb_WhtrAudiAppt_Yes.Name = "rb_WhtrAudiAppt_Yes"
        Me.rb_WhtrAudiAppt_Yes.Size = New System.Drawing.Size(51, 17)
        Me.rb_WhtrAudiAppt_Yes.TabIndex = 8
        Me.rb_WhtrAudiAppt_Yes.TabStop = True
        Me.rb_WhtrAudiAppt_Yes.Text = "YES"
        Me.rb_WhtrAudiAppt_Yes.UseVisualStyleBackColor = True
        '
        'btn_GeneratePDF
        '
        Me.btn_GeneratePDF.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_GeneratePDF.Image = My.Resources.Report
        Me.btn_GeneratePDF.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_GeneratePDF.Location = New System.Drawing.Point(9, 18)
        Me.btn_GeneratePDF.Name = "btn_GeneratePDF"
        Me.btn_GeneratePDF.Size = New System.Drawing.Size(205, 40)
        Me.btn_GeneratePDF.TabIndex = 25
        Me.btn_GeneratePDF.Text = "Generate PDF/Print"
        Me.btn_GeneratePDF.UseVisualStyleBackColor = True
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = My.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(9, 557)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(205, 40)
        Me.btn_save.TabIndex = 26
        Me.btn_save.Text = "Save"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = My.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(9, 601)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(205, 40)
        Me.btn_Close.TabIndex = 27
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'bkw_loaddata
        '
        Me.bkw_loaddata.WorkerSupportsCancellation = True
        '
        'rbn_nA
        '
        Me.rbn_nA.AutoSize = True
        Me.rbn_nA.Checked = True
        Me.rbn_nA.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbn_nA.Location = New System.Drawing.Point(255, 8)
        Me.rbn_nA.Name = "rbn_nA"
        Me.rbn_nA.Size = New System.Drawing.Size(46, 17)
        Me.rbn_nA.TabIndex = 51
        Me.rbn_nA.TabStop = True
        Me.rbn_nA.Text = "NA"
        Me.rbn_nA.UseVisualStyleBackColor = True
        '
        'frm_23B
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(959, 666)
        Me.Controls.Add(Me.GradientPanel2)
        Me.KeyPreview = True
        Me.Name = "frm_23B"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "23 B/RSM"
        Me.GradientPanel2.ResumeLayout(False)
        Me.GradientPanel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents btn_GeneratePDF As System.Windows.Forms.Button
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_DateRecptintimation As System.Windows.Forms.Label
    Friend WithEvents lbl_WhtrAudiAppt As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_WhtrAudiAppt_No As System.Windows.Forms.RadioButton
    Friend WithEvents rb_WhtrAudiAppt_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_WhtrAudtiorwithinLimit As System.Windows.Forms.Label
    Friend WithEvents lbl_Appointmentstatus As System.Windows.Forms.Label
    Friend WithEvents dt_DateAnnualGMeeting As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_DateAnnualGMeeting As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_WhtrAudtiorwithinLimit_No As System.Windows.Forms.RadioButton
    Friend WithEvents rb_WhtrAudtiorwithinLimit_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_Appointmentstatus_No As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Appointmentstatus_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents dt_DateRecptintimation As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    Friend WithEvents cmb_signdby As WebControl.WebCombo
    Friend WithEvents lbl_Signedby As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents dt_AccTobeAuditedFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_AccTobeAuditedTo As System.Windows.Forms.Label
    Friend WithEvents lbl_AccTobeAuditedFrom As System.Windows.Forms.Label
    Friend WithEvents dt_AccTobeAuditedTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbl_frmAudname As System.Windows.Forms.Label
    Friend WithEvents cmb_AudNameorFirm As WebControl.WebCombo
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_WhthrAssocorFellw As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_WhthrFellow As System.Windows.Forms.RadioButton
    Friend WithEvents rb_WhthrAssociate As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rbn_nA As System.Windows.Forms.RadioButton
End Class
