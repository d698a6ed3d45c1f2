<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_FORM66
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_FORM66))
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmb_signdby = New WebControl.WebCombo
        Me.lbl_Signedby = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.lbl_DeclDate66 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.rb_frmWhthrExtnsnNo = New System.Windows.Forms.RadioButton
        Me.rb_frmWhthrExtnsnYes = New System.Windows.Forms.RadioButton
        Me.dtp_dated = New System.Windows.Forms.DateTimePicker
        Me.dt_dueAGM_Grant_Extension = New System.Windows.Forms.DateTimePicker
        Me.lbl_frmWhthrExtnsn = New System.Windows.Forms.Label
        Me.lbl_dueAGM_Grant_Extension = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.dt_frmDueDateAGM = New System.Windows.Forms.DateTimePicker
        Me.lbl_frmDueDateAGM = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.dt_frmAGMDate = New System.Windows.Forms.DateTimePicker
        Me.lbl_frmAGMDate = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rb_frmWhthrAGMHeldYes = New System.Windows.Forms.RadioButton
        Me.rb_frmWhthrAGMHeldNO = New System.Windows.Forms.RadioButton
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.lbl_frmWhthrAGMHeld = New System.Windows.Forms.Label
        Me.dt_finyearPeriodFRom = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbl_finyearPeriodTo = New System.Windows.Forms.Label
        Me.lbl_finyearPeriodFRom = New System.Windows.Forms.Label
        Me.dt_finyearPeriodTo = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_frmAuthCapital = New WebControl.WebTextBox
        Me.lbl_frmAuthCapital = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.btn_Close = New System.Windows.Forms.Button
        Me.btn_Save = New System.Windows.Forms.Button
        Me.bkw_loaddata = New System.ComponentModel.BackgroundWorker
        Me.GradientPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.GroupBox1)
        Me.GradientPanel1.Controls.Add(Me.Button1)
        Me.GradientPanel1.Controls.Add(Me.Label1)
        Me.GradientPanel1.Controls.Add(Me.btn_Close)
        Me.GradientPanel1.Controls.Add(Me.btn_Save)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Both
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(632, 714)
        Me.GradientPanel1.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cmb_signdby)
        Me.GroupBox1.Controls.Add(Me.lbl_Signedby)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.lbl_DeclDate66)
        Me.GroupBox1.Controls.Add(Me.GroupBox7)
        Me.GroupBox1.Controls.Add(Me.dtp_dated)
        Me.GroupBox1.Controls.Add(Me.dt_dueAGM_Grant_Extension)
        Me.GroupBox1.Controls.Add(Me.lbl_frmWhthrExtnsn)
        Me.GroupBox1.Controls.Add(Me.lbl_dueAGM_Grant_Extension)
        Me.GroupBox1.Controls.Add(Me.Label53)
        Me.GroupBox1.Controls.Add(Me.Label54)
        Me.GroupBox1.Controls.Add(Me.Label61)
        Me.GroupBox1.Controls.Add(Me.dt_frmDueDateAGM)
        Me.GroupBox1.Controls.Add(Me.lbl_frmDueDateAGM)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.dt_frmAGMDate)
        Me.GroupBox1.Controls.Add(Me.lbl_frmAGMDate)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label60)
        Me.GroupBox1.Controls.Add(Me.lbl_frmWhthrAGMHeld)
        Me.GroupBox1.Controls.Add(Me.dt_finyearPeriodFRom)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lbl_finyearPeriodTo)
        Me.GroupBox1.Controls.Add(Me.lbl_finyearPeriodFRom)
        Me.GroupBox1.Controls.Add(Me.dt_finyearPeriodTo)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txt_frmAuthCapital)
        Me.GroupBox1.Controls.Add(Me.lbl_frmAuthCapital)
        Me.GroupBox1.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(616, 672)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(245, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 17)
        Me.Label8.TabIndex = 88
        Me.Label8.Tag = ""
        Me.Label8.Text = "07"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(34, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(21, 15)
        Me.Label4.TabIndex = 94
        Me.Label4.Tag = ""
        Me.Label4.Text = "08"
        '
        'cmb_signdby
        '
        Me.cmb_signdby.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = CType(16777215, Long)
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 0
        CBalloonToolTip1.ForeColor = CType(0, Long)
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.NONE
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.STANDARD
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 0
        Me.cmb_signdby.BaloonToolTip = CBalloonToolTip1
        Me.cmb_signdby.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_signdby.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_signdby.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_signdby.ForeColor = System.Drawing.Color.Black
        Me.cmb_signdby.FormattingEnabled = True
        Me.cmb_signdby.LeaveColor = System.Drawing.Color.White
        Me.cmb_signdby.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_signdby.Location = New System.Drawing.Point(190, 98)
        Me.cmb_signdby.Name = "cmb_signdby"
        Me.cmb_signdby.OnLeftRightMoveFocus = False
        Me.cmb_signdby.Size = New System.Drawing.Size(370, 21)
        Me.cmb_signdby.TabIndex = 180
        '
        'lbl_Signedby
        '
        Me.lbl_Signedby.AutoSize = True
        Me.lbl_Signedby.ForeColor = System.Drawing.Color.Black
        Me.lbl_Signedby.Location = New System.Drawing.Point(48, 70)
        Me.lbl_Signedby.Name = "lbl_Signedby"
        Me.lbl_Signedby.Size = New System.Drawing.Size(112, 17)
        Me.lbl_Signedby.TabIndex = 179
        Me.lbl_Signedby.Tag = "SIGNEDBY"
        Me.lbl_Signedby.Text = "Signed by    :"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Red
        Me.Label50.Location = New System.Drawing.Point(58, 635)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(15, 17)
        Me.Label50.TabIndex = 95
        Me.Label50.Tag = "N"
        Me.Label50.Text = "*"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Red
        Me.Label41.Location = New System.Drawing.Point(409, 656)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(15, 17)
        Me.Label41.TabIndex = 8
        Me.Label41.Tag = "N"
        Me.Label41.Text = "*"
        '
        'lbl_DeclDate66
        '
        Me.lbl_DeclDate66.AutoSize = True
        Me.lbl_DeclDate66.ForeColor = System.Drawing.Color.Black
        Me.lbl_DeclDate66.Location = New System.Drawing.Point(436, 633)
        Me.lbl_DeclDate66.Name = "lbl_DeclDate66"
        Me.lbl_DeclDate66.Size = New System.Drawing.Size(38, 17)
        Me.lbl_DeclDate66.TabIndex = 10
        Me.lbl_DeclDate66.Tag = "DECLDATE"
        Me.lbl_DeclDate66.Text = "Date"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.rb_frmWhthrExtnsnNo)
        Me.GroupBox7.Controls.Add(Me.rb_frmWhthrExtnsnYes)
        Me.GroupBox7.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(21, 159)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(577, 32)
        Me.GroupBox7.TabIndex = 4
        Me.GroupBox7.TabStop = False
        '
        'rb_frmWhthrExtnsnNo
        '
        Me.rb_frmWhthrExtnsnNo.AutoSize = True
        Me.rb_frmWhthrExtnsnNo.Checked = True
        Me.rb_frmWhthrExtnsnNo.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_frmWhthrExtnsnNo.Location = New System.Drawing.Point(311, 8)
        Me.rb_frmWhthrExtnsnNo.Name = "rb_frmWhthrExtnsnNo"
        Me.rb_frmWhthrExtnsnNo.Size = New System.Drawing.Size(41, 21)
        Me.rb_frmWhthrExtnsnNo.TabIndex = 1
        Me.rb_frmWhthrExtnsnNo.TabStop = True
        Me.rb_frmWhthrExtnsnNo.Text = "No"
        Me.rb_frmWhthrExtnsnNo.UseVisualStyleBackColor = True
        '
        'rb_frmWhthrExtnsnYes
        '
        Me.rb_frmWhthrExtnsnYes.AutoSize = True
        Me.rb_frmWhthrExtnsnYes.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_frmWhthrExtnsnYes.Location = New System.Drawing.Point(225, 9)
        Me.rb_frmWhthrExtnsnYes.Name = "rb_frmWhthrExtnsnYes"
        Me.rb_frmWhthrExtnsnYes.Size = New System.Drawing.Size(46, 21)
        Me.rb_frmWhthrExtnsnYes.TabIndex = 0
        Me.rb_frmWhthrExtnsnYes.Text = "Yes"
        Me.rb_frmWhthrExtnsnYes.UseVisualStyleBackColor = True
        '
        'dtp_dated
        '
        Me.dtp_dated.Checked = True
        Me.dtp_dated.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_dated.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtp_dated.Location = New System.Drawing.Point(440, 648)
        Me.dtp_dated.Name = "dtp_dated"
        Me.dtp_dated.ShowCheckBox = True
        Me.dtp_dated.Size = New System.Drawing.Size(119, 21)
        Me.dtp_dated.TabIndex = 9
        '
        'dt_dueAGM_Grant_Extension
        '
        Me.dt_dueAGM_Grant_Extension.Checked = True
        Me.dt_dueAGM_Grant_Extension.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_dueAGM_Grant_Extension.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_dueAGM_Grant_Extension.Location = New System.Drawing.Point(404, 293)
        Me.dt_dueAGM_Grant_Extension.Name = "dt_dueAGM_Grant_Extension"
        Me.dt_dueAGM_Grant_Extension.ShowCheckBox = True
        Me.dt_dueAGM_Grant_Extension.Size = New System.Drawing.Size(105, 21)
        Me.dt_dueAGM_Grant_Extension.TabIndex = 67
        '
        'lbl_frmWhthrExtnsn
        '
        Me.lbl_frmWhthrExtnsn.AutoSize = True
        Me.lbl_frmWhthrExtnsn.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_frmWhthrExtnsn.ForeColor = System.Drawing.Color.Black
        Me.lbl_frmWhthrExtnsn.Location = New System.Drawing.Point(82, 163)
        Me.lbl_frmWhthrExtnsn.Name = "lbl_frmWhthrExtnsn"
        Me.lbl_frmWhthrExtnsn.Size = New System.Drawing.Size(458, 17)
        Me.lbl_frmWhthrExtnsn.TabIndex = 66
        Me.lbl_frmWhthrExtnsn.Tag = "QQQQF"
        Me.lbl_frmWhthrExtnsn.Text = "Whether extension of time to hold AGM is granted "
        '
        'lbl_dueAGM_Grant_Extension
        '
        Me.lbl_dueAGM_Grant_Extension.AutoSize = True
        Me.lbl_dueAGM_Grant_Extension.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_dueAGM_Grant_Extension.ForeColor = System.Drawing.Color.Black
        Me.lbl_dueAGM_Grant_Extension.Location = New System.Drawing.Point(34, 295)
        Me.lbl_dueAGM_Grant_Extension.Name = "lbl_dueAGM_Grant_Extension"
        Me.lbl_dueAGM_Grant_Extension.Size = New System.Drawing.Size(356, 17)
        Me.lbl_dueAGM_Grant_Extension.TabIndex = 64
        Me.lbl_dueAGM_Grant_Extension.Tag = "DTEXTGRANT"
        Me.lbl_dueAGM_Grant_Extension.Text = "Due date of AGM if the extension is granted"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(58, 545)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(21, 15)
        Me.Label53.TabIndex = 84
        Me.Label53.Tag = ""
        Me.Label53.Text = "05"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(409, 545)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(21, 15)
        Me.Label54.TabIndex = 85
        Me.Label54.Tag = ""
        Me.Label54.Text = "06"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Red
        Me.Label61.Location = New System.Drawing.Point(58, 656)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(15, 17)
        Me.Label61.TabIndex = 78
        Me.Label61.Tag = "N"
        Me.Label61.Text = "*"
        '
        'dt_frmDueDateAGM
        '
        Me.dt_frmDueDateAGM.Checked = True
        Me.dt_frmDueDateAGM.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_frmDueDateAGM.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_frmDueDateAGM.Location = New System.Drawing.Point(404, 363)
        Me.dt_frmDueDateAGM.Name = "dt_frmDueDateAGM"
        Me.dt_frmDueDateAGM.ShowCheckBox = True
        Me.dt_frmDueDateAGM.Size = New System.Drawing.Size(105, 21)
        Me.dt_frmDueDateAGM.TabIndex = 11
        '
        'lbl_frmDueDateAGM
        '
        Me.lbl_frmDueDateAGM.AutoSize = True
        Me.lbl_frmDueDateAGM.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_frmDueDateAGM.ForeColor = System.Drawing.Color.Black
        Me.lbl_frmDueDateAGM.Location = New System.Drawing.Point(34, 365)
        Me.lbl_frmDueDateAGM.Name = "lbl_frmDueDateAGM"
        Me.lbl_frmDueDateAGM.Size = New System.Drawing.Size(334, 17)
        Me.lbl_frmDueDateAGM.TabIndex = 83
        Me.lbl_frmDueDateAGM.Tag = "DUEEAGM"
        Me.lbl_frmDueDateAGM.Text = "Due date to hold AGM, if held, within nine months"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(340, 367)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(21, 17)
        Me.Label25.TabIndex = 84
        Me.Label25.Tag = ""
        Me.Label25.Text = "04"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Red
        Me.Label34.Location = New System.Drawing.Point(321, 177)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(15, 17)
        Me.Label34.TabIndex = 66
        Me.Label34.Tag = "N"
        Me.Label34.Text = "*"
        '
        'dt_frmAGMDate
        '
        Me.dt_frmAGMDate.Checked = True
        Me.dt_frmAGMDate.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_frmAGMDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_frmAGMDate.Location = New System.Drawing.Point(404, 387)
        Me.dt_frmAGMDate.Name = "dt_frmAGMDate"
        Me.dt_frmAGMDate.ShowCheckBox = True
        Me.dt_frmAGMDate.Size = New System.Drawing.Size(105, 21)
        Me.dt_frmAGMDate.TabIndex = 13
        '
        'lbl_frmAGMDate
        '
        Me.lbl_frmAGMDate.AutoSize = True
        Me.lbl_frmAGMDate.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_frmAGMDate.ForeColor = System.Drawing.Color.Black
        Me.lbl_frmAGMDate.Location = New System.Drawing.Point(34, 387)
        Me.lbl_frmAGMDate.Name = "lbl_frmAGMDate"
        Me.lbl_frmAGMDate.Size = New System.Drawing.Size(337, 17)
        Me.lbl_frmAGMDate.TabIndex = 85
        Me.lbl_frmAGMDate.Tag = "AGMDATE"
        Me.lbl_frmAGMDate.Text = "If yes, date of AGM"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(58, 612)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(21, 15)
        Me.Label24.TabIndex = 90
        Me.Label24.Tag = ""
        Me.Label24.Text = "07"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rb_frmWhthrAGMHeldYes)
        Me.GroupBox2.Controls.Add(Me.rb_frmWhthrAGMHeldNO)
        Me.GroupBox2.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(21, 336)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(577, 33)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        '
        'rb_frmWhthrAGMHeldYes
        '
        Me.rb_frmWhthrAGMHeldYes.AutoSize = True
        Me.rb_frmWhthrAGMHeldYes.Checked = True
        Me.rb_frmWhthrAGMHeldYes.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_frmWhthrAGMHeldYes.Location = New System.Drawing.Point(225, 9)
        Me.rb_frmWhthrAGMHeldYes.Name = "rb_frmWhthrAGMHeldYes"
        Me.rb_frmWhthrAGMHeldYes.Size = New System.Drawing.Size(46, 21)
        Me.rb_frmWhthrAGMHeldYes.TabIndex = 0
        Me.rb_frmWhthrAGMHeldYes.TabStop = True
        Me.rb_frmWhthrAGMHeldYes.Text = "Yes"
        Me.rb_frmWhthrAGMHeldYes.UseVisualStyleBackColor = True
        '
        'rb_frmWhthrAGMHeldNO
        '
        Me.rb_frmWhthrAGMHeldNO.AutoSize = True
        Me.rb_frmWhthrAGMHeldNO.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_frmWhthrAGMHeldNO.Location = New System.Drawing.Point(311, 9)
        Me.rb_frmWhthrAGMHeldNO.Name = "rb_frmWhthrAGMHeldNO"
        Me.rb_frmWhthrAGMHeldNO.Size = New System.Drawing.Size(41, 21)
        Me.rb_frmWhthrAGMHeldNO.TabIndex = 1
        Me.rb_frmWhthrAGMHeldNO.Text = "No"
        Me.rb_frmWhthrAGMHeldNO.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(58, 592)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(21, 15)
        Me.Label23.TabIndex = 93
        Me.Label23.Tag = ""
        Me.Label23.Text = "08"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(72, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(572, 17)
        Me.Label3.TabIndex = 6
        Me.Label3.Tag = ""
        Me.Label3.Text = "1. I declare that I am the director or signatory, authorised by the company, who " & _
            "have signed and solemnly affirm the Balance Sheet and other documents"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(340, 338)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(21, 17)
        Me.Label21.TabIndex = 92
        Me.Label21.Tag = ""
        Me.Label21.Text = "03"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Red
        Me.Label60.Location = New System.Drawing.Point(58, 634)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(15, 17)
        Me.Label60.TabIndex = 89
        Me.Label60.Tag = "N"
        Me.Label60.Text = "*"
        '
        'lbl_frmWhthrAGMHeld
        '
        Me.lbl_frmWhthrAGMHeld.AutoSize = True
        Me.lbl_frmWhthrAGMHeld.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_frmWhthrAGMHeld.ForeColor = System.Drawing.Color.Black
        Me.lbl_frmWhthrAGMHeld.Location = New System.Drawing.Point(82, 339)
        Me.lbl_frmWhthrAGMHeld.Name = "lbl_frmWhthrAGMHeld"
        Me.lbl_frmWhthrAGMHeld.Size = New System.Drawing.Size(530, 17)
        Me.lbl_frmWhthrAGMHeld.TabIndex = 86
        Me.lbl_frmWhthrAGMHeld.Tag = "QQQQG"
        Me.lbl_frmWhthrAGMHeld.Text = "Whether AGM held during the financial year"
        '
        'dt_finyearPeriodFRom
        '
        Me.dt_finyearPeriodFRom.Checked = False
        Me.dt_finyearPeriodFRom.Format = System.Windows.Forms.DateTimePickerFormat.[Long]
        Me.dt_finyearPeriodFRom.Location = New System.Drawing.Point(380, 20)
        Me.dt_finyearPeriodFRom.Name = "dt_finyearPeriodFRom"
        Me.dt_finyearPeriodFRom.ShowCheckBox = True
        Me.dt_finyearPeriodFRom.Size = New System.Drawing.Size(210, 21)
        Me.dt_finyearPeriodFRom.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(34, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 17)
        Me.Label6.TabIndex = 5
        Me.Label6.Tag = ""
        Me.Label6.Text = "01"
        '
        'lbl_finyearPeriodTo
        '
        Me.lbl_finyearPeriodTo.AutoSize = True
        Me.lbl_finyearPeriodTo.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_finyearPeriodTo.ForeColor = System.Drawing.Color.Black
        Me.lbl_finyearPeriodTo.Location = New System.Drawing.Point(257, 46)
        Me.lbl_finyearPeriodTo.Name = "lbl_finyearPeriodTo"
        Me.lbl_finyearPeriodTo.Size = New System.Drawing.Size(112, 17)
        Me.lbl_finyearPeriodTo.TabIndex = 3
        Me.lbl_finyearPeriodTo.Tag = "FINENDDATE"
        Me.lbl_finyearPeriodTo.Text = "and ending on"
        '
        'lbl_finyearPeriodFRom
        '
        Me.lbl_finyearPeriodFRom.AutoSize = True
        Me.lbl_finyearPeriodFRom.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_finyearPeriodFRom.ForeColor = System.Drawing.Color.Black
        Me.lbl_finyearPeriodFRom.Location = New System.Drawing.Point(66, 23)
        Me.lbl_finyearPeriodFRom.Name = "lbl_finyearPeriodFRom"
        Me.lbl_finyearPeriodFRom.Size = New System.Drawing.Size(307, 17)
        Me.lbl_finyearPeriodFRom.TabIndex = 1
        Me.lbl_finyearPeriodFRom.Tag = "FINSTARTDATE"
        Me.lbl_finyearPeriodFRom.Text = "Financial year, or period started on"
        '
        'dt_finyearPeriodTo
        '
        Me.dt_finyearPeriodTo.Checked = False
        Me.dt_finyearPeriodTo.Format = System.Windows.Forms.DateTimePickerFormat.[Long]
        Me.dt_finyearPeriodTo.Location = New System.Drawing.Point(371, 44)
        Me.dt_finyearPeriodTo.Name = "dt_finyearPeriodTo"
        Me.dt_finyearPeriodTo.ShowCheckBox = True
        Me.dt_finyearPeriodTo.Size = New System.Drawing.Size(217, 21)
        Me.dt_finyearPeriodTo.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(245, 46)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 17)
        Me.Label7.TabIndex = 7
        Me.Label7.Tag = "N"
        Me.Label7.Text = "*"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(34, 202)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Tag = ""
        Me.Label2.Text = "02"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(72, 129)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(539, 17)
        Me.Label5.TabIndex = 182
        Me.Label5.Tag = ""
        Me.Label5.Text = "(Declaration made when power of attorney by an individual/an authorised signaotry" & _
            " by a company or firm therefor is filed)"
        '
        'txt_frmAuthCapital
        '
        Me.txt_frmAuthCapital.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.[ON]
        Me.txt_frmAuthCapital.BackColor = System.Drawing.Color.White
        Me.txt_frmAuthCapital.Backcolor1 = System.Drawing.Color.White
        Me.txt_frmAuthCapital.ConnectToListView = False
        Me.txt_frmAuthCapital.CustomInputTypeString = Nothing
        Me.txt_frmAuthCapital.EnterColor = System.Drawing.Color.White
        Me.txt_frmAuthCapital.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_frmAuthCapital.EnterForeColor = System.Drawing.Color.Black
        Me.txt_frmAuthCapital.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_frmAuthCapital.ForeColor = System.Drawing.Color.Black
        Me.txt_frmAuthCapital.HelpString = ""
        Me.txt_frmAuthCapital.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.OnlyNumeric
        Me.txt_frmAuthCapital.IsValidated = True
        Me.txt_frmAuthCapital.LeaveColor = System.Drawing.Color.White
        Me.txt_frmAuthCapital.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_frmAuthCapital.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_frmAuthCapital.ListView = Nothing
        Me.txt_frmAuthCapital.Location = New System.Drawing.Point(558, 202)
        Me.txt_frmAuthCapital.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_frmAuthCapital.MandatoryField = False
        Me.txt_frmAuthCapital.Max = CType(100, Long)
        Me.txt_frmAuthCapital.Min = CType(0, Long)
        Me.txt_frmAuthCapital.Name = "txt_frmAuthCapital"
        Me.txt_frmAuthCapital.OnEnterBackMoveFocus = True
        Me.txt_frmAuthCapital.OnLeftRightMoveFocus = True
        Me.txt_frmAuthCapital.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Norm
        Me.txt_frmAuthCapital.RegularExpression = Nothing
        Me.txt_frmAuthCapital.RegularExpressionErrorMessage = Nothing
        Me.txt_frmAuthCapital.SearchColumnIndex = 0
        Me.txt_frmAuthCapital.ShowHelp = False
        Me.txt_frmAuthCapital.ShowMessage = False
        Me.txt_frmAuthCapital.Size = New System.Drawing.Size(31, 21)
        Me.txt_frmAuthCapital.TabIndex = 5
        Me.txt_frmAuthCapital.Text = " "
        Me.txt_frmAuthCapital.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_frmAuthCapital
        '
        Me.lbl_frmAuthCapital.AutoSize = True
        Me.lbl_frmAuthCapital.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_frmAuthCapital.ForeColor = System.Drawing.Color.Black
        Me.lbl_frmAuthCapital.Location = New System.Drawing.Point(82, 202)
        Me.lbl_frmAuthCapital.Name = "lbl_frmAuthCapital"
        Me.lbl_frmAuthCapital.Size = New System.Drawing.Size(469, 17)
        Me.lbl_frmAuthCapital.TabIndex = 3
        Me.lbl_frmAuthCapital.Tag = "AUTHCAPDIR"
        Me.lbl_frmAuthCapital.Text = "Whether authorised capital is changed during the year"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = Global.NORROTIA.My.Resources.Resources.Report
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(456, 680)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(98, 28)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Reports"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(10, 682)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(142, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Form66 Information"
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(560, 680)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(58, 28)
        Me.btn_Close.TabIndex = 3
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'btn_Save
        '
        Me.btn_Save.BackColor = System.Drawing.Color.Transparent
        Me.btn_Save.Font = New System.Drawing.Font("Cambria", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Save.Location = New System.Drawing.Point(363, 680)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(87, 28)
        Me.btn_Save.TabIndex = 1
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = False
        '
        'bkw_loaddata
        '
        Me.bkw_loaddata.WorkerSupportsCancellation = True
        '
        'frm_FORM66
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 714)
        Me.Controls.Add(Me.GradientPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_FORM66"
        Me.Text = "Form66 Information"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_frmAuthCapital As WebControl.WebTextBox
    Friend WithEvents lbl_frmAuthCapital As System.Windows.Forms.Label
    Friend WithEvents dt_finyearPeriodFRom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_finyearPeriodTo As System.Windows.Forms.Label
    Friend WithEvents lbl_finyearPeriodFRom As System.Windows.Forms.Label
    Friend WithEvents dt_finyearPeriodTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_frmWhthrAGMHeldYes As System.Windows.Forms.RadioButton
    Friend WithEvents rb_frmWhthrAGMHeldNO As System.Windows.Forms.RadioButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents lbl_frmWhthrAGMHeld As System.Windows.Forms.Label
    Friend WithEvents dt_frmAGMDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_frmAGMDate As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents dt_frmDueDateAGM As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_frmDueDateAGM As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_frmWhthrExtnsnNo As System.Windows.Forms.RadioButton
    Friend WithEvents rb_frmWhthrExtnsnYes As System.Windows.Forms.RadioButton
    Friend WithEvents dt_dueAGM_Grant_Extension As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_frmWhthrExtnsn As System.Windows.Forms.Label
    Friend WithEvents lbl_dueAGM_Grant_Extension As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents lbl_DeclDate66 As System.Windows.Forms.Label
    Friend WithEvents dtp_dated As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmb_signdby As WebControl.WebCombo
    Friend WithEvents lbl_Signedby As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
