<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_EquityShareBreakup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_EquityShareBreakup))
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lbl_frmTtlNoShrHld = New System.Windows.Forms.Label()
        Me.txt_frmTtlNoShrHld = New WebControl.WebTextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbl_frmCntrlStGovt = New System.Windows.Forms.Label()
        Me.lbl_frmTotal = New System.Windows.Forms.Label()
        Me.lbl_frmOthers = New System.Windows.Forms.Label()
        Me.lbl_frmOth50ShHld = New System.Windows.Forms.Label()
        Me.lbl_frmDirRelDir = New System.Windows.Forms.Label()
        Me.lbl_frmBodCorp = New System.Windows.Forms.Label()
        Me.lbl_frmFrgnHld = New System.Windows.Forms.Label()
        Me.lbl_frmVenCap = New System.Windows.Forms.Label()
        Me.lbl_frmMutFunds = New System.Windows.Forms.Label()
        Me.lbl_frmNtnOthBnk = New System.Windows.Forms.Label()
        Me.lbl_frmPubFinCmp = New System.Windows.Forms.Label()
        Me.lbl_frmGovtCmp = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_frmGovtCmp = New WebControl.WebTextBox()
        Me.txt_frmPubFinCmp = New WebControl.WebTextBox()
        Me.txt_frmNtnOthBnk = New WebControl.WebTextBox()
        Me.txt_frmMutFunds = New WebControl.WebTextBox()
        Me.txt_frmVenCap = New WebControl.WebTextBox()
        Me.txt_frmFrgnHld = New WebControl.WebTextBox()
        Me.txt_frmBodCorp = New WebControl.WebTextBox()
        Me.txt_frmDirRelDir = New WebControl.WebTextBox()
        Me.txt_frmOth50ShHld = New WebControl.WebTextBox()
        Me.txt_frmOthers = New WebControl.WebTextBox()
        Me.txt_frmTotal = New WebControl.WebTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_frmCntrlStGovt = New WebControl.WebTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.bkw_filldata = New System.ComponentModel.BackgroundWorker()
        Me.GradientPanel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel2
        '
        Me.GradientPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel2.Controls.Add(Me.Label29)
        Me.GradientPanel2.Controls.Add(Me.lbl_frmTtlNoShrHld)
        Me.GradientPanel2.Controls.Add(Me.txt_frmTtlNoShrHld)
        Me.GradientPanel2.Controls.Add(Me.GroupBox1)
        Me.GradientPanel2.Controls.Add(Me.Label1)
        Me.GradientPanel2.Controls.Add(Me.btn_save)
        Me.GradientPanel2.Controls.Add(Me.btn_Close)
        Me.GradientPanel2.CornerType = UIComponents.CornerType.Medium
        Me.GradientPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel2.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel2.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel2.Name = "GradientPanel2"
        Me.GradientPanel2.Size = New System.Drawing.Size(310, 340)
        Me.GradientPanel2.TabIndex = 905
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Red
        Me.Label29.Location = New System.Drawing.Point(167, -1)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(97, 16)
        Me.Label29.TabIndex = 953
        Me.Label29.Text = "Current Year"
        '
        'lbl_frmTtlNoShrHld
        '
        Me.lbl_frmTtlNoShrHld.AutoSize = True
        Me.lbl_frmTtlNoShrHld.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_frmTtlNoShrHld.Location = New System.Drawing.Point(18, 367)
        Me.lbl_frmTtlNoShrHld.Name = "lbl_frmTtlNoShrHld"
        Me.lbl_frmTtlNoShrHld.Size = New System.Drawing.Size(185, 16)
        Me.lbl_frmTtlNoShrHld.TabIndex = 948
        Me.lbl_frmTtlNoShrHld.Tag = "EQ_NoOfShareholders"
        Me.lbl_frmTtlNoShrHld.Text = "Number of Shareholder Equity"
        '
        'txt_frmTtlNoShrHld
        '
        Me.txt_frmTtlNoShrHld.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_frmTtlNoShrHld.BackColor = System.Drawing.Color.White
        Me.txt_frmTtlNoShrHld.Backcolor1 = System.Drawing.Color.White
        Me.txt_frmTtlNoShrHld.ConnectToListView = False
        Me.txt_frmTtlNoShrHld.CustomInputTypeString = Nothing
        Me.txt_frmTtlNoShrHld.EnterColor = System.Drawing.Color.White
        Me.txt_frmTtlNoShrHld.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_frmTtlNoShrHld.EnterForeColor = System.Drawing.Color.Black
        Me.txt_frmTtlNoShrHld.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_frmTtlNoShrHld.ForeColor = System.Drawing.Color.Black
        Me.txt_frmTtlNoShrHld.HelpString = ""
        Me.txt_frmTtlNoShrHld.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TEXTUAL
        Me.txt_frmTtlNoShrHld.IsValidated = True
        Me.txt_frmTtlNoShrHld.LeaveColor = System.Drawing.Color.White
        Me.txt_frmTtlNoShrHld.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_frmTtlNoShrHld.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_frmTtlNoShrHld.ListView = Nothing
        Me.txt_frmTtlNoShrHld.Location = New System.Drawing.Point(205, 364)
        Me.txt_frmTtlNoShrHld.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_frmTtlNoShrHld.MandatoryField = False
        Me.txt_frmTtlNoShrHld.Max = CType(1.7976931348623157E+308, Double)
        Me.txt_frmTtlNoShrHld.Min = CType(-1.7976931348623157E+308, Double)
        Me.txt_frmTtlNoShrHld.Name = "txt_frmTtlNoShrHld"
        Me.txt_frmTtlNoShrHld.OnEnterBackMoveFocus = False
        Me.txt_frmTtlNoShrHld.OnLeftRightMoveFocus = False
        Me.txt_frmTtlNoShrHld.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Numeric_None
        Me.txt_frmTtlNoShrHld.RegularExpression = Nothing
        Me.txt_frmTtlNoShrHld.RegularExpressionErrorMessage = Nothing
        Me.txt_frmTtlNoShrHld.SearchColumnIndex = 0
        Me.txt_frmTtlNoShrHld.ShowHelp = False
        Me.txt_frmTtlNoShrHld.ShowMessage = False
        Me.txt_frmTtlNoShrHld.Size = New System.Drawing.Size(85, 24)
        Me.txt_frmTtlNoShrHld.TabIndex = 1
        Me.txt_frmTtlNoShrHld.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.lbl_frmCntrlStGovt)
        Me.GroupBox1.Controls.Add(Me.lbl_frmTotal)
        Me.GroupBox1.Controls.Add(Me.lbl_frmOthers)
        Me.GroupBox1.Controls.Add(Me.lbl_frmOth50ShHld)
        Me.GroupBox1.Controls.Add(Me.lbl_frmDirRelDir)
        Me.GroupBox1.Controls.Add(Me.lbl_frmBodCorp)
        Me.GroupBox1.Controls.Add(Me.lbl_frmFrgnHld)
        Me.GroupBox1.Controls.Add(Me.lbl_frmVenCap)
        Me.GroupBox1.Controls.Add(Me.lbl_frmMutFunds)
        Me.GroupBox1.Controls.Add(Me.lbl_frmNtnOthBnk)
        Me.GroupBox1.Controls.Add(Me.lbl_frmPubFinCmp)
        Me.GroupBox1.Controls.Add(Me.lbl_frmGovtCmp)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txt_frmGovtCmp)
        Me.GroupBox1.Controls.Add(Me.txt_frmPubFinCmp)
        Me.GroupBox1.Controls.Add(Me.txt_frmNtnOthBnk)
        Me.GroupBox1.Controls.Add(Me.txt_frmMutFunds)
        Me.GroupBox1.Controls.Add(Me.txt_frmVenCap)
        Me.GroupBox1.Controls.Add(Me.txt_frmFrgnHld)
        Me.GroupBox1.Controls.Add(Me.txt_frmBodCorp)
        Me.GroupBox1.Controls.Add(Me.txt_frmDirRelDir)
        Me.GroupBox1.Controls.Add(Me.txt_frmOth50ShHld)
        Me.GroupBox1.Controls.Add(Me.txt_frmOthers)
        Me.GroupBox1.Controls.Add(Me.txt_frmTotal)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_frmCntrlStGovt)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 65)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(298, 295)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(20, 48)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(108, 13)
        Me.Label18.TabIndex = 884
        Me.Label18.Text = "Govt. Companies (%)"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(20, 70)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(111, 13)
        Me.Label17.TabIndex = 885
        Me.Label17.Text = "Pub. Fin. Institute (%)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(20, 92)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(118, 13)
        Me.Label16.TabIndex = 886
        Me.Label16.Text = "Bank etc. (Indian/Foreign)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(20, 114)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(82, 13)
        Me.Label15.TabIndex = 887
        Me.Label15.Text = "Mutual Funds (%)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(20, 136)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 13)
        Me.Label14.TabIndex = 888
        Me.Label14.Text = "Venture Cap. (%)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(20, 158)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 13)
        Me.Label13.TabIndex = 889
        Me.Label13.Text = "Foreign Holding"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(20, 180)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(132, 13)
        Me.Label12.TabIndex = 890
        Me.Label12.Text = "Bodies Corporate & Trust(%)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(20, 206)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 13)
        Me.Label11.TabIndex = 891
        Me.Label11.Text = "Directors/Relatives (%)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(169, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 13)
        Me.Label10.TabIndex = 892
        Me.Label10.Text = "Total No. of Equity Shares"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(20, 231)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(116, 13)
        Me.Label9.TabIndex = 893
        Me.Label9.Text = "Others (50% or > holde) "
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(20, 256)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 13)
        Me.Label8.TabIndex = 894
        Me.Label8.Text = "Other"
        '
        'lbl_frmCntrlStGovt
        '
        Me.lbl_frmCntrlStGovt.AutoSize = True
        Me.lbl_frmCntrlStGovt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_frmCntrlStGovt.Location = New System.Drawing.Point(223, 24)
        Me.lbl_frmCntrlStGovt.Name = "lbl_frmCntrlStGovt"
        Me.lbl_frmCntrlStGovt.Size = New System.Drawing.Size(13, 13)
        Me.lbl_frmCntrlStGovt.TabIndex = 777
        Me.lbl_frmCntrlStGovt.Tag = "EQ_StateGovt"
        Me.lbl_frmCntrlStGovt.Text = "0"
        '
        'lbl_frmTotal
        '
        Me.lbl_frmTotal.AutoSize = True
        Me.lbl_frmTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_frmTotal.Location = New System.Drawing.Point(2, 270)
        Me.lbl_frmTotal.Name = "lbl_frmTotal"
        Me.lbl_frmTotal.Size = New System.Drawing.Size(13, 13)
        Me.lbl_frmTotal.TabIndex = 779
        Me.lbl_frmTotal.Tag = "EQ_Total"
        Me.lbl_frmTotal.Text = "44"
        '
        'lbl_frmOthers
        '
        Me.lbl_frmOthers.AutoSize = True
        Me.lbl_frmOthers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_frmOthers.Location = New System.Drawing.Point(223, 249)
        Me.lbl_frmOthers.Name = "lbl_frmOthers"
        Me.lbl_frmOthers.Size = New System.Drawing.Size(13, 13)
        Me.lbl_frmOthers.TabIndex = 780
        Me.lbl_frmOthers.Tag = "EQ_Others"
        Me.lbl_frmOthers.Text = "5"
        '
        'lbl_frmOth50ShHld
        '
        Me.lbl_frmOth50ShHld.AutoSize = True
        Me.lbl_frmOth50ShHld.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_frmOth50ShHld.Location = New System.Drawing.Point(223, 226)
        Me.lbl_frmOth50ShHld.Name = "lbl_frmOth50ShHld"
        Me.lbl_frmOth50ShHld.Size = New System.Drawing.Size(13, 13)
        Me.lbl_frmOth50ShHld.TabIndex = 781
        Me.lbl_frmOth50ShHld.Tag = "AUDIT_NONEFOR_BCR"
        Me.lbl_frmOth50ShHld.Text = "3b"
        '
        'lbl_frmDirRelDir
        '
        Me.lbl_frmDirRelDir.AutoSize = True
        Me.lbl_frmDirRelDir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_frmDirRelDir.Location = New System.Drawing.Point(223, 203)
        Me.lbl_frmDirRelDir.Name = "lbl_frmDirRelDir"
        Me.lbl_frmDirRelDir.Size = New System.Drawing.Size(13, 13)
        Me.lbl_frmDirRelDir.TabIndex = 782
        Me.lbl_frmDirRelDir.Tag = "EQ_DirectorsRelatives"
        Me.lbl_frmDirRelDir.Text = "4"
        '
        'lbl_frmBodCorp
        '
        Me.lbl_frmBodCorp.AutoSize = True
        Me.lbl_frmBodCorp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_frmBodCorp.Location = New System.Drawing.Point(223, 181)
        Me.lbl_frmBodCorp.Name = "lbl_frmBodCorp"
        Me.lbl_frmBodCorp.Size = New System.Drawing.Size(13, 13)
        Me.lbl_frmBodCorp.TabIndex = 783
        Me.lbl_frmBodCorp.Tag = "EQ_BodiesCorpTrust"
        Me.lbl_frmBodCorp.Text = "EQ"
        '
        'lbl_frmFrgnHld
        '
        Me.lbl_frmFrgnHld.AutoSize = True
        Me.lbl_frmFrgnHld.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_frmFrgnHld.Location = New System.Drawing.Point(223, 158)
        Me.lbl_frmFrgnHld.Name = "lbl_frmFrgnHld"
        Me.lbl_frmFrgnHld.Size = New System.Drawing.Size(13, 13)
        Me.lbl_frmFrgnHld.TabIndex = 784
        Me.lbl_frmFrgnHld.Tag = "EQ_ForeignHolding"
        Me.lbl_frmFrgnHld.Text = "3a"
        '
        'lbl_frmVenCap
        '
        Me.lbl_frmVenCap.AutoSize = True
        Me.lbl_frmVenCap.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_frmVenCap.Location = New System.Drawing.Point(223, 136)
        Me.lbl_frmVenCap.Name = "lbl_frmVenCap"
        Me.lbl_frmVenCap.Size = New System.Drawing.Size(13, 13)
        Me.lbl_frmVenCap.TabIndex = 785
        Me.lbl_frmVenCap.Tag = "EQ_VentureCap"
        Me.lbl_frmVenCap.Text = "EQ"
        '
        'lbl_frmMutFunds
        '
        Me.lbl_frmMutFunds.AutoSize = True
        Me.lbl_frmMutFunds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_frmMutFunds.Location = New System.Drawing.Point(223, 114)
        Me.lbl_frmMutFunds.Name = "lbl_frmMutFunds"
        Me.lbl_frmMutFunds.Size = New System.Drawing.Size(13, 13)
        Me.lbl_frmMutFunds.TabIndex = 786
        Me.lbl_frmMutFunds.Tag = "EQ_MutualFunds"
        Me.lbl_frmMutFunds.Text = "EQ"
        '
        'lbl_frmNtnOthBnk
        '
        Me.lbl_frmNtnOthBnk.AutoSize = True
        Me.lbl_frmNtnOthBnk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_frmNtnOthBnk.Location = New System.Drawing.Point(223, 92)
        Me.lbl_frmNtnOthBnk.Name = "lbl_frmNtnOthBnk"
        Me.lbl_frmNtnOthBnk.Size = New System.Drawing.Size(13, 13)
        Me.lbl_frmNtnOthBnk.TabIndex = 787
        Me.lbl_frmNtnOthBnk.Tag = "EQ_BanksEtcInrdFrgn"
        Me.lbl_frmNtnOthBnk.Text = "EQ"
        '
        'lbl_frmPubFinCmp
        '
        Me.lbl_frmPubFinCmp.AutoSize = True
        Me.lbl_frmPubFinCmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_frmPubFinCmp.Location = New System.Drawing.Point(223, 70)
        Me.lbl_frmPubFinCmp.Name = "lbl_frmPubFinCmp"
        Me.lbl_frmPubFinCmp.Size = New System.Drawing.Size(13, 13)
        Me.lbl_frmPubFinCmp.TabIndex = 788
        Me.lbl_frmPubFinCmp.Tag = "EQ_PublicFinIns"
        Me.lbl_frmPubFinCmp.Text = "EQ"
        '
        'lbl_frmGovtCmp
        '
        Me.lbl_frmGovtCmp.AutoSize = True
        Me.lbl_frmGovtCmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_frmGovtCmp.Location = New System.Drawing.Point(223, 47)
        Me.lbl_frmGovtCmp.Name = "lbl_frmGovtCmp"
        Me.lbl_frmGovtCmp.Size = New System.Drawing.Size(13, 13)
        Me.lbl_frmGovtCmp.TabIndex = 778
        Me.lbl_frmGovtCmp.Tag = "EQ_CentralStateGovt"
        Me.lbl_frmGovtCmp.Text = "EQ"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(242, 180)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 899
        Me.Label5.Text = "(F7)"
        '
        'txt_frmGovtCmp
        '
        Me.txt_frmGovtCmp.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_frmGovtCmp.BackColor = System.Drawing.Color.White
        Me.txt_frmGovtCmp.Backcolor1 = System.Drawing.Color.White
        Me.txt_frmGovtCmp.ConnectToListView = False
        Me.txt_frmGovtCmp.CustomInputTypeString = Nothing
        Me.txt_frmGovtCmp.EnterColor = System.Drawing.Color.White
        Me.txt_frmGovtCmp.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_frmGovtCmp.EnterForeColor = System.Drawing.Color.Black
        Me.txt_frmGovtCmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_frmGovtCmp.ForeColor = System.Drawing.Color.Black
        Me.txt_frmGovtCmp.HelpString = ""
        Me.txt_frmGovtCmp.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TEXTUAL
        Me.txt_frmGovtCmp.IsValidated = True
        Me.txt_frmGovtCmp.LeaveColor = System.Drawing.Color.White
        Me.txt_frmGovtCmp.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_frmGovtCmp.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_frmGovtCmp.ListView = Nothing
        Me.txt_frmGovtCmp.Location = New System.Drawing.Point(141, 22)
        Me.txt_frmGovtCmp.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_frmGovtCmp.MandatoryField = False
        Me.txt_frmGovtCmp.Max = CType(1.7976931348623157E+308, Double)
        Me.txt_frmGovtCmp.Min = CType(-1.7976931348623157E+308, Double)
        Me.txt_frmGovtCmp.Name = "txt_frmGovtCmp"
        Me.txt_frmGovtCmp.OnEnterBackMoveFocus = False
        Me.txt_frmGovtCmp.OnLeftRightMoveFocus = False
        Me.txt_frmGovtCmp.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Numeric_None
        Me.txt_frmGovtCmp.RegularExpression = Nothing
        Me.txt_frmGovtCmp.RegularExpressionErrorMessage = Nothing
        Me.txt_frmGovtCmp.SearchColumnIndex = 0
        Me.txt_frmGovtCmp.ShowHelp = False
        Me.txt_frmGovtCmp.ShowMessage = False
        Me.txt_frmGovtCmp.Size = New System.Drawing.Size(80, 20)
        Me.txt_frmGovtCmp.TabIndex = 0
        Me.txt_frmGovtCmp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_frmPubFinCmp
        '
        Me.txt_frmPubFinCmp.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_frmPubFinCmp.BackColor = System.Drawing.Color.White
        Me.txt_frmPubFinCmp.Backcolor1 = System.Drawing.Color.White
        Me.txt_frmPubFinCmp.ConnectToListView = False
        Me.txt_frmPubFinCmp.CustomInputTypeString = Nothing
        Me.txt_frmPubFinCmp.EnterColor = System.Drawing.Color.White
        Me.txt_frmPubFinCmp.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_frmPubFinCmp.EnterForeColor = System.Drawing.Color.Black
        Me.txt_frmPubFinCmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_frmPubFinCmp.ForeColor = System.Drawing.Color.Black
        Me.txt_frmPubFinCmp.HelpString = ""
        Me.txt_frmPubFinCmp.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TEXTUAL
        Me.txt_frmPubFinCmp.IsValidated = True
        Me.txt_frmPubFinCmp.LeaveColor = System.Drawing.Color.White
        Me.txt_frmPubFinCmp.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_frmPubFinCmp.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_frmPubFinCmp.ListView = Nothing
        Me.txt_frmPubFinCmp.Location = New System.Drawing.Point(141, 67)
        Me.txt_frmPubFinCmp.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_frmPubFinCmp.MandatoryField = False
        Me.txt_frmPubFinCmp.Max = CType(1.7976931348623157E+308, Double)
        Me.txt_frmPubFinCmp.Min = CType(-1.7976931348623157E+308, Double)
        Me.txt_frmPubFinCmp.Name = "txt_frmPubFinCmp"
        Me.txt_frmPubFinCmp.OnEnterBackMoveFocus = False
        Me.txt_frmPubFinCmp.OnLeftRightMoveFocus = False
        Me.txt_frmPubFinCmp.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Numeric_None
        Me.txt_frmPubFinCmp.RegularExpression = Nothing
        Me.txt_frmPubFinCmp.RegularExpressionErrorMessage = Nothing
        Me.txt_frmPubFinCmp.SearchColumnIndex = 0
        Me.txt_frmPubFinCmp.ShowHelp = False
        Me.txt_frmPubFinCmp.ShowMessage = False
        Me.txt_frmPubFinCmp.Size = New System.Drawing.Size(80, 20)
        Me.txt_frmPubFinCmp.TabIndex = 0
        Me.txt_frmPubFinCmp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_frmNtnOthBnk
        '
        Me.txt_frmNtnOthBnk.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_frmNtnOthBnk.BackColor = System.Drawing.Color.White
        Me.txt_frmNtnOthBnk.Backcolor1 = System.Drawing.Color.White
        Me.txt_frmNtnOthBnk.ConnectToListView = False
        Me.txt_frmNtnOthBnk.CustomInputTypeString = Nothing
        Me.txt_frmNtnOthBnk.EnterColor = System.Drawing.Color.White
        Me.txt_frmNtnOthBnk.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_frmNtnOthBnk.EnterForeColor = System.Drawing.Color.Black
        Me.txt_frmNtnOthBnk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_frmNtnOthBnk.ForeColor = System.Drawing.Color.Black
        Me.txt_frmNtnOthBnk.HelpString = ""
        Me.txt_frmNtnOthBnk.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TEXTUAL
        Me.txt_frmNtnOthBnk.IsValidated = True
        Me.txt_frmNtnOthBnk.LeaveColor = System.Drawing.Color.White
        Me.txt_frmNtnOthBnk.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_frmNtnOthBnk.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_frmNtnOthBnk.ListView = Nothing
        Me.txt_frmNtnOthBnk.Location = New System.Drawing.Point(141, 89)
        Me.txt_frmNtnOthBnk.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_frmNtnOthBnk.MandatoryField = False
        Me.txt_frmNtnOthBnk.Max = CType(1.7976931348623157E+308, Double)
        Me.txt_frmNtnOthBnk.Min = CType(-1.7976931348623157E+308, Double)
        Me.txt_frmNtnOthBnk.Name = "txt_frmNtnOthBnk"
        Me.txt_frmNtnOthBnk.OnEnterBackMoveFocus = False
        Me.txt_frmNtnOthBnk.OnLeftRightMoveFocus = False
        Me.txt_frmNtnOthBnk.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Numeric_None
        Me.txt_frmNtnOthBnk.RegularExpression = Nothing
        Me.txt_frmNtnOthBnk.RegularExpressionErrorMessage = Nothing
        Me.txt_frmNtnOthBnk.SearchColumnIndex = 0
        Me.txt_frmNtnOthBnk.ShowHelp = False
        Me.txt_frmNtnOthBnk.ShowMessage = False
        Me.txt_frmNtnOthBnk.Size = New System.Drawing.Size(80, 20)
        Me.txt_frmNtnOthBnk.TabIndex = 0
        Me.txt_frmNtnOthBnk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_frmMutFunds
        '
        Me.txt_frmMutFunds.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_frmMutFunds.BackColor = System.Drawing.Color.White
        Me.txt_frmMutFunds.Backcolor1 = System.Drawing.Color.White
        Me.txt_frmMutFunds.ConnectToListView = False
        Me.txt_frmMutFunds.CustomInputTypeString = Nothing
        Me.txt_frmMutFunds.EnterColor = System.Drawing.Color.White
        Me.txt_frmMutFunds.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_frmMutFunds.EnterForeColor = System.Drawing.Color.Black
        Me.txt_frmMutFunds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_frmMutFunds.ForeColor = System.Drawing.Color.Black
        Me.txt_frmMutFunds.HelpString = ""
        Me.txt_frmMutFunds.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TEXTUAL
        Me.txt_frmMutFunds.IsValidated = True
        Me.txt_frmMutFunds.LeaveColor = System.Drawing.Color.White
        Me.txt_frmMutFunds.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_frmMutFunds.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_frmMutFunds.ListView = Nothing
        Me.txt_frmMutFunds.Location = New System.Drawing.Point(141, 111)
        Me.txt_frmMutFunds.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_frmMutFunds.MandatoryField = False
        Me.txt_frmMutFunds.Max = CType(1.7976931348623157E+308, Double)
        Me.txt_frmMutFunds.Min = CType(-1.7976931348623157E+308, Double)
        Me.txt_frmMutFunds.Name = "txt_frmMutFunds"
        Me.txt_frmMutFunds.OnEnterBackMoveFocus = False
        Me.txt_frmMutFunds.OnLeftRightMoveFocus = False
        Me.txt_frmMutFunds.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Numeric_None
        Me.txt_frmMutFunds.RegularExpression = Nothing
        Me.txt_frmMutFunds.RegularExpressionErrorMessage = Nothing
        Me.txt_frmMutFunds.SearchColumnIndex = 0
        Me.txt_frmMutFunds.ShowHelp = False
        Me.txt_frmMutFunds.ShowMessage = False
        Me.txt_frmMutFunds.Size = New System.Drawing.Size(80, 20)
        Me.txt_frmMutFunds.TabIndex = 0
        Me.txt_frmMutFunds.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_frmVenCap
        '
        Me.txt_frmVenCap.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_frmVenCap.BackColor = System.Drawing.Color.White
        Me.txt_frmVenCap.Backcolor1 = System.Drawing.Color.White
        Me.txt_frmVenCap.ConnectToListView = False
        Me.txt_frmVenCap.CustomInputTypeString = Nothing
        Me.txt_frmVenCap.EnterColor = System.Drawing.Color.White
        Me.txt_frmVenCap.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_frmVenCap.EnterForeColor = System.Drawing.Color.Black
        Me.txt_frmVenCap.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_frmVenCap.ForeColor = System.Drawing.Color.Black
        Me.txt_frmVenCap.HelpString = ""
        Me.txt_frmVenCap.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TEXTUAL
        Me.txt_frmVenCap.IsValidated = True
        Me.txt_frmVenCap.LeaveColor = System.Drawing.Color.White
        Me.txt_frmVenCap.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_frmVenCap.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_frmVenCap.ListView = Nothing
        Me.txt_frmVenCap.Location = New System.Drawing.Point(141, 133)
        Me.txt_frmVenCap.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_frmVenCap.MandatoryField = False
        Me.txt_frmVenCap.Max = CType(1.7976931348623157E+308, Double)
        Me.txt_frmVenCap.Min = CType(-1.7976931348623157E+308, Double)
        Me.txt_frmVenCap.Name = "txt_frmVenCap"
        Me.txt_frmVenCap.OnEnterBackMoveFocus = False
        Me.txt_frmVenCap.OnLeftRightMoveFocus = False
        Me.txt_frmVenCap.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Numeric_None
        Me.txt_frmVenCap.RegularExpression = Nothing
        Me.txt_frmVenCap.RegularExpressionErrorMessage = Nothing
        Me.txt_frmVenCap.SearchColumnIndex = 0
        Me.txt_frmVenCap.ShowHelp = False
        Me.txt_frmVenCap.ShowMessage = False
        Me.txt_frmVenCap.Size = New System.Drawing.Size(80, 20)
        Me.txt_frmVenCap.TabIndex = 0
        Me.txt_frmVenCap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_frmFrgnHld
        '
        Me.txt_frmFrgnHld.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_frmFrgnHld.BackColor = System.Drawing.Color.White
        Me.txt_frmFrgnHld.Backcolor1 = System.Drawing.Color.White
        Me.txt_frmFrgnHld.ConnectToListView = False
        Me.txt_frmFrgnHld.CustomInputTypeString = Nothing
        Me.txt_frmFrgnHld.EnterColor = System.Drawing.Color.White
        Me.txt_frmFrgnHld.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_frmFrgnHld.EnterForeColor = System.Drawing.Color.Black
        Me.txt_frmFrgnHld.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_frmFrgnHld.ForeColor = System.Drawing.Color.Black
        Me.txt_frmFrgnHld.HelpString = ""
        Me.txt_frmFrgnHld.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TEXTUAL
        Me.txt_frmFrgnHld.IsValidated = True
        Me.txt_frmFrgnHld.LeaveColor = System.Drawing.Color.White
        Me.txt_frmFrgnHld.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_frmFrgnHld.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_frmFrgnHld.ListView = Nothing
        Me.txt_frmFrgnHld.Location = New System.Drawing.Point(141, 155)
        Me.txt_frmFrgnHld.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_frmFrgnHld.MandatoryField = False
        Me.txt_frmFrgnHld.Max = CType(1.7976931348623157E+308, Double)
        Me.txt_frmFrgnHld.Min = CType(-1.7976931348623157E+308, Double)
        Me.txt_frmFrgnHld.Name = "txt_frmFrgnHld"
        Me.txt_frmFrgnHld.OnEnterBackMoveFocus = False
        Me.txt_frmFrgnHld.OnLeftRightMoveFocus = False
        Me.txt_frmFrgnHld.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Numeric_None
        Me.txt_frmFrgnHld.RegularExpression = Nothing
        Me.txt_frmFrgnHld.RegularExpressionErrorMessage = Nothing
        Me.txt_frmFrgnHld.SearchColumnIndex = 0
        Me.txt_frmFrgnHld.ShowHelp = False
        Me.txt_frmFrgnHld.ShowMessage = False
        Me.txt_frmFrgnHld.Size = New System.Drawing.Size(80, 20)
        Me.txt_frmFrgnHld.TabIndex = 0
        Me.txt_frmFrgnHld.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_frmBodCorp
        '
        Me.txt_frmBodCorp.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_frmBodCorp.BackColor = System.Drawing.Color.White
        Me.txt_frmBodCorp.Backcolor1 = System.Drawing.Color.White
        Me.txt_frmBodCorp.ConnectToListView = False
        Me.txt_frmBodCorp.CustomInputTypeString = Nothing
        Me.txt_frmBodCorp.EnterColor = System.Drawing.Color.White
        Me.txt_frmBodCorp.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_frmBodCorp.EnterForeColor = System.Drawing.Color.Black
        Me.txt_frmBodCorp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_frmBodCorp.ForeColor = System.Drawing.Color.Black
        Me.txt_frmBodCorp.HelpString = ""
        Me.txt_frmBodCorp.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TEXTUAL
        Me.txt_frmBodCorp.IsValidated = True
        Me.txt_frmBodCorp.LeaveColor = System.Drawing.Color.White
        Me.txt_frmBodCorp.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_frmBodCorp.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_frmBodCorp.ListView = Nothing
        Me.txt_frmBodCorp.Location = New System.Drawing.Point(141, 177)
        Me.txt_frmBodCorp.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_frmBodCorp.MandatoryField = False
        Me.txt_frmBodCorp.Max = CType(1.7976931348623157E+308, Double)
        Me.txt_frmBodCorp.Min = CType(-1.7976931348623157E+308, Double)
        Me.txt_frmBodCorp.Name = "txt_frmBodCorp"
        Me.txt_frmBodCorp.OnEnterBackMoveFocus = False
        Me.txt_frmBodCorp.OnLeftRightMoveFocus = False
        Me.txt_frmBodCorp.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Numeric_None
        Me.txt_frmBodCorp.RegularExpression = Nothing
        Me.txt_frmBodCorp.RegularExpressionErrorMessage = Nothing
        Me.txt_frmBodCorp.SearchColumnIndex = 0
        Me.txt_frmBodCorp.ShowHelp = False
        Me.txt_frmBodCorp.ShowMessage = False
        Me.txt_frmBodCorp.Size = New System.Drawing.Size(80, 20)
        Me.txt_frmBodCorp.TabIndex = 0
        Me.txt_frmBodCorp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_frmDirRelDir
        '
        Me.txt_frmDirRelDir.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_frmDirRelDir.BackColor = System.Drawing.Color.White
        Me.txt_frmDirRelDir.Backcolor1 = System.Drawing.Color.White
        Me.txt_frmDirRelDir.ConnectToListView = False
        Me.txt_frmDirRelDir.CustomInputTypeString = Nothing
        Me.txt_frmDirRelDir.EnterColor = System.Drawing.Color.White
        Me.txt_frmDirRelDir.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_frmDirRelDir.EnterForeColor = System.Drawing.Color.Black
        Me.txt_frmDirRelDir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_frmDirRelDir.ForeColor = System.Drawing.Color.Black
        Me.txt_frmDirRelDir.HelpString = ""
        Me.txt_frmDirRelDir.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TEXTUAL
        Me.txt_frmDirRelDir.IsValidated = True
        Me.txt_frmDirRelDir.LeaveColor = System.Drawing.Color.White
        Me.txt_frmDirRelDir.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_frmDirRelDir.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_frmDirRelDir.ListView = Nothing
        Me.txt_frmDirRelDir.Location = New System.Drawing.Point(141, 200)
        Me.txt_frmDirRelDir.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_frmDirRelDir.MandatoryField = False
        Me.txt_frmDirRelDir.Max = CType(1.7976931348623157E+308, Double)
        Me.txt_frmDirRelDir.Min = CType(-1.7976931348623157E+308, Double)
        Me.txt_frmDirRelDir.Name = "txt_frmDirRelDir"
        Me.txt_frmDirRelDir.OnEnterBackMoveFocus = False
        Me.txt_frmDirRelDir.OnLeftRightMoveFocus = False
        Me.txt_frmDirRelDir.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Numeric_None
        Me.txt_frmDirRelDir.RegularExpression = Nothing
        Me.txt_frmDirRelDir.RegularExpressionErrorMessage = Nothing
        Me.txt_frmDirRelDir.SearchColumnIndex = 0
        Me.txt_frmDirRelDir.ShowHelp = False
        Me.txt_frmDirRelDir.ShowMessage = False
        Me.txt_frmDirRelDir.Size = New System.Drawing.Size(80, 20)
        Me.txt_frmDirRelDir.TabIndex = 0
        Me.txt_frmDirRelDir.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_frmOth50ShHld
        '
        Me.txt_frmOth50ShHld.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_frmOth50ShHld.BackColor = System.Drawing.Color.White
        Me.txt_frmOth50ShHld.Backcolor1 = System.Drawing.Color.White
        Me.txt_frmOth50ShHld.ConnectToListView = False
        Me.txt_frmOth50ShHld.CustomInputTypeString = Nothing
        Me.txt_frmOth50ShHld.EnterColor = System.Drawing.Color.White
        Me.txt_frmOth50ShHld.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_frmOth50ShHld.EnterForeColor = System.Drawing.Color.Black
        Me.txt_frmOth50ShHld.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_frmOth50ShHld.ForeColor = System.Drawing.Color.Black
        Me.txt_frmOth50ShHld.HelpString = ""
        Me.txt_frmOth50ShHld.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TEXTUAL
        Me.txt_frmOth50ShHld.IsValidated = True
        Me.txt_frmOth50ShHld.LeaveColor = System.Drawing.Color.White
        Me.txt_frmOth50ShHld.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_frmOth50ShHld.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_frmOth50ShHld.ListView = Nothing
        Me.txt_frmOth50ShHld.Location = New System.Drawing.Point(141, 222)
        Me.txt_frmOth50ShHld.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_frmOth50ShHld.MandatoryField = False
        Me.txt_frmOth50ShHld.Max = CType(1.7976931348623157E+308, Double)
        Me.txt_frmOth50ShHld.Min = CType(-1.7976931348623157E+308, Double)
        Me.txt_frmOth50ShHld.Name = "txt_frmOth50ShHld"
        Me.txt_frmOth50ShHld.OnEnterBackMoveFocus = False
        Me.txt_frmOth50ShHld.OnLeftRightMoveFocus = False
        Me.txt_frmOth50ShHld.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Numeric_None
        Me.txt_frmOth50ShHld.RegularExpression = Nothing
        Me.txt_frmOth50ShHld.RegularExpressionErrorMessage = Nothing
        Me.txt_frmOth50ShHld.SearchColumnIndex = 0
        Me.txt_frmOth50ShHld.ShowHelp = False
        Me.txt_frmOth50ShHld.ShowMessage = False
        Me.txt_frmOth50ShHld.Size = New System.Drawing.Size(80, 20)
        Me.txt_frmOth50ShHld.TabIndex = 0
        Me.txt_frmOth50ShHld.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_frmOthers
        '
        Me.txt_frmOthers.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_frmOthers.BackColor = System.Drawing.Color.White
        Me.txt_frmOthers.Backcolor1 = System.Drawing.Color.White
        Me.txt_frmOthers.ConnectToListView = False
        Me.txt_frmOthers.CustomInputTypeString = Nothing
        Me.txt_frmOthers.EnterColor = System.Drawing.Color.White
        Me.txt_frmOthers.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_frmOthers.EnterForeColor = System.Drawing.Color.Black
        Me.txt_frmOthers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_frmOthers.ForeColor = System.Drawing.Color.Black
        Me.txt_frmOthers.HelpString = ""
        Me.txt_frmOthers.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TEXTUAL
        Me.txt_frmOthers.IsValidated = True
        Me.txt_frmOthers.LeaveColor = System.Drawing.Color.White
        Me.txt_frmOthers.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_frmOthers.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_frmOthers.ListView = Nothing
        Me.txt_frmOthers.Location = New System.Drawing.Point(141, 245)
        Me.txt_frmOthers.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_frmOthers.MandatoryField = False
        Me.txt_frmOthers.Max = CType(1.7976931348623157E+308, Double)
        Me.txt_frmOthers.Min = CType(-1.7976931348623157E+308, Double)
        Me.txt_frmOthers.Name = "txt_frmOthers"
        Me.txt_frmOthers.OnEnterBackMoveFocus = False
        Me.txt_frmOthers.OnLeftRightMoveFocus = False
        Me.txt_frmOthers.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Numeric_None
        Me.txt_frmOthers.RegularExpression = Nothing
        Me.txt_frmOthers.RegularExpressionErrorMessage = Nothing
        Me.txt_frmOthers.SearchColumnIndex = 0
        Me.txt_frmOthers.ShowHelp = False
        Me.txt_frmOthers.ShowMessage = False
        Me.txt_frmOthers.Size = New System.Drawing.Size(80, 20)
        Me.txt_frmOthers.TabIndex = 0
        Me.txt_frmOthers.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_frmTotal
        '
        Me.txt_frmTotal.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_frmTotal.BackColor = System.Drawing.Color.LightGray
        Me.txt_frmTotal.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_frmTotal.ConnectToListView = False
        Me.txt_frmTotal.CustomInputTypeString = Nothing
        Me.txt_frmTotal.EnterColor = System.Drawing.Color.White
        Me.txt_frmTotal.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_frmTotal.EnterForeColor = System.Drawing.Color.Black
        Me.txt_frmTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_frmTotal.ForeColor = System.Drawing.Color.Black
        Me.txt_frmTotal.HelpString = ""
        Me.txt_frmTotal.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TEXTUAL
        Me.txt_frmTotal.IsValidated = True
        Me.txt_frmTotal.LeaveColor = System.Drawing.Color.White
        Me.txt_frmTotal.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_frmTotal.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_frmTotal.ListView = Nothing
        Me.txt_frmTotal.Location = New System.Drawing.Point(141, 267)
        Me.txt_frmTotal.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_frmTotal.MandatoryField = False
        Me.txt_frmTotal.Max = CType(1.7976931348623157E+308, Double)
        Me.txt_frmTotal.MaxLength = 19
        Me.txt_frmTotal.Min = CType(-1.7976931348623157E+308, Double)
        Me.txt_frmTotal.Name = "txt_frmTotal"
        Me.txt_frmTotal.OnEnterBackMoveFocus = False
        Me.txt_frmTotal.OnLeftRightMoveFocus = False
        Me.txt_frmTotal.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Numeric_None
        Me.txt_frmTotal.ReadOnly = True
        Me.txt_frmTotal.RegularExpression = Nothing
        Me.txt_frmTotal.RegularExpressionErrorMessage = Nothing
        Me.txt_frmTotal.SearchColumnIndex = 0
        Me.txt_frmTotal.ShowHelp = False
        Me.txt_frmTotal.ShowMessage = False
        Me.txt_frmTotal.Size = New System.Drawing.Size(80, 20)
        Me.txt_frmTotal.TabIndex = 16
        Me.txt_frmTotal.TabStop = False
        Me.txt_frmTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(242, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 897
        Me.Label4.Text = "(F5)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(242, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 13)
        Me.Label3.TabIndex = 898
        Me.Label3.Text = "(F6)"
        '
        'txt_frmCntrlStGovt
        '
        Me.txt_frmCntrlStGovt.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_frmCntrlStGovt.BackColor = System.Drawing.Color.White
        Me.txt_frmCntrlStGovt.Backcolor1 = System.Drawing.Color.White
        Me.txt_frmCntrlStGovt.ConnectToListView = False
        Me.txt_frmCntrlStGovt.CustomInputTypeString = Nothing
        Me.txt_frmCntrlStGovt.EnterColor = System.Drawing.Color.White
        Me.txt_frmCntrlStGovt.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_frmCntrlStGovt.EnterForeColor = System.Drawing.Color.Black
        Me.txt_frmCntrlStGovt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_frmCntrlStGovt.ForeColor = System.Drawing.Color.Black
        Me.txt_frmCntrlStGovt.HelpString = ""
        Me.txt_frmCntrlStGovt.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.TEXTUAL
        Me.txt_frmCntrlStGovt.IsValidated = True
        Me.txt_frmCntrlStGovt.LeaveColor = System.Drawing.Color.White
        Me.txt_frmCntrlStGovt.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_frmCntrlStGovt.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_frmCntrlStGovt.ListView = Nothing
        Me.txt_frmCntrlStGovt.Location = New System.Drawing.Point(141, 44)
        Me.txt_frmCntrlStGovt.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_frmCntrlStGovt.MandatoryField = False
        Me.txt_frmCntrlStGovt.Max = CType(1.7976931348623157E+308, Double)
        Me.txt_frmCntrlStGovt.Min = CType(-1.7976931348623157E+308, Double)
        Me.txt_frmCntrlStGovt.Name = "txt_frmCntrlStGovt"
        Me.txt_frmCntrlStGovt.OnEnterBackMoveFocus = False
        Me.txt_frmCntrlStGovt.OnLeftRightMoveFocus = False
        Me.txt_frmCntrlStGovt.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Numeric_None
        Me.txt_frmCntrlStGovt.RegularExpression = Nothing
        Me.txt_frmCntrlStGovt.RegularExpressionErrorMessage = Nothing
        Me.txt_frmCntrlStGovt.SearchColumnIndex = 0
        Me.txt_frmCntrlStGovt.ShowHelp = False
        Me.txt_frmCntrlStGovt.ShowMessage = False
        Me.txt_frmCntrlStGovt.Size = New System.Drawing.Size(80, 20)
        Me.txt_frmCntrlStGovt.TabIndex = 0
        Me.txt_frmCntrlStGovt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(12, 44)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 950
        Me.Label1.Text = "*"
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(120, 394)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(89, 32)
        Me.btn_save.TabIndex = 2
        Me.btn_save.Text = "Sa&ve"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(213, 394)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(89, 32)
        Me.btn_Close.TabIndex = 3
        Me.btn_Close.Text = "C&lose"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'bkw_filldata
        '
        Me.bkw_filldata.WorkerSupportsCancellation = True
        '
        'frm_EquityShareBreakup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(310, 430)
        Me.Controls.Add(Me.GradientPanel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_EquityShareBreakup"
        Me.Text = "Equity Share Breakup"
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl_frmCntrlStGovt As System.Windows.Forms.Label
    Friend WithEvents lbl_frmGovtCmp As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_frmGovtCmp As WebControl.WebTextBox
    Friend WithEvents txt_frmPubFinCmp As WebControl.WebTextBox
    Friend WithEvents txt_frmNtnOthBnk As WebControl.WebTextBox
    Friend WithEvents txt_frmMutFunds As WebControl.WebTextBox
    Friend WithEvents txt_frmVenCap As WebControl.WebTextBox
    Friend WithEvents txt_frmFrgnHld As WebControl.WebTextBox
    Friend WithEvents txt_frmBodCorp As WebControl.WebTextBox
    Friend WithEvents txt_frmDirRelDir As WebControl.WebTextBox
    Friend WithEvents txt_frmOth50ShHld As WebControl.WebTextBox
    Friend WithEvents txt_frmOthers As WebControl.WebTextBox
    Friend WithEvents txt_frmTotal As WebControl.WebTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_frmCntrlStGovt As WebControl.WebTextBox
    Friend WithEvents lbl_frmTotal As System.Windows.Forms.Label
    Friend WithEvents lbl_frmOthers As System.Windows.Forms.Label
    Friend WithEvents lbl_frmOth50ShHld As System.Windows.Forms.Label
    Friend WithEvents lbl_frmDirRelDir As System.Windows.Forms.Label
    Friend WithEvents lbl_frmBodCorp As System.Windows.Forms.Label
    Friend WithEvents lbl_frmFrgnHld As System.Windows.Forms.Label
    Friend WithEvents lbl_frmVenCap As System.Windows.Forms.Label
    Friend WithEvents lbl_frmMutFunds As System.Windows.Forms.Label
    Friend WithEvents lbl_frmNtnOthBnk As System.Windows.Forms.Label
    Friend WithEvents lbl_frmPubFinCmp As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lbl_frmTtlNoShrHld As System.Windows.Forms.Label
    Friend WithEvents txt_frmTtlNoShrHld As WebControl.WebTextBox
    Friend WithEvents bkw_filldata As System.ComponentModel.BackgroundWorker
End Class
