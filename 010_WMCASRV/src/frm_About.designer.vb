Imports App.Buffers

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_About
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_About))
        Me.BackgroundPanel = New UIComponents.GradientPanel()
        Me.ProductLabel = New System.Windows.Forms.Label()
        Me.CompanyLabel = New System.Windows.Forms.Label()
        Me.CopyrightLabel = New System.Windows.Forms.Label()
        Me.WebsiteButton = New System.Windows.Forms.Button()
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.EmailLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LicenseTextLabel = New System.Windows.Forms.Label()
        Me.SupportButton = New System.Windows.Forms.Button()
        Me.DocumentationButton = New System.Windows.Forms.Button()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.OwnerLabel = New System.Windows.Forms.Label()
        Me.BuiltLabel = New System.Windows.Forms.Label()
        Me.OsLabel = New System.Windows.Forms.Label()
        Me.SizeLabel = New System.Windows.Forms.Label()
        Me.ModelLabel = New System.Windows.Forms.Label()
        Me.RegionLabel = New System.Windows.Forms.Label()
        Me.HomepageLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.EditionLabel = New System.Windows.Forms.Label()
        Me.LicenseeLabel = New System.Windows.Forms.Label()
        Me.ContactLabel = New System.Windows.Forms.Label()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.ActivationLabel = New System.Windows.Forms.Label()
        Me.ActivationDateLabel = New System.Windows.Forms.Label()
        Me.lbl_Ver = New System.Windows.Forms.Label()
        Me.BackgroundPanel.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BackgroundPanel
        '
        Me.BackgroundPanel.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundPanel.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.BackgroundPanel.BorderStyle = CType(ResourceLoader.dx(44), System.Windows.Forms.BorderStyle)
        Me.BackgroundPanel.Controls.Add(Me.ProductLabel)
        Me.BackgroundPanel.Controls.Add(Me.CompanyLabel)
        Me.BackgroundPanel.Controls.Add(Me.CopyrightLabel)
        Me.BackgroundPanel.Controls.Add(Me.WebsiteButton)
        Me.BackgroundPanel.Controls.Add(Me.HeaderPanel)
        Me.BackgroundPanel.Controls.Add(Me.FooterPanel)
        Me.BackgroundPanel.Controls.Add(Me.Panel1)
        Me.BackgroundPanel.Controls.Add(Me.CloseButton)
        Me.BackgroundPanel.Controls.Add(Me.EmailLinkLabel)
        Me.BackgroundPanel.Controls.Add(Me.Label12)
        Me.BackgroundPanel.Controls.Add(Me.LicenseTextLabel)
        Me.BackgroundPanel.Controls.Add(Me.SupportButton)
        Me.BackgroundPanel.Controls.Add(Me.DocumentationButton)
        Me.BackgroundPanel.Controls.Add(Me.DateLabel)
        Me.BackgroundPanel.Controls.Add(Me.NameLabel)
        Me.BackgroundPanel.Controls.Add(Me.OwnerLabel)
        Me.BackgroundPanel.Controls.Add(Me.BuiltLabel)
        Me.BackgroundPanel.Controls.Add(Me.OsLabel)
        Me.BackgroundPanel.Controls.Add(Me.SizeLabel)
        Me.BackgroundPanel.Controls.Add(Me.ModelLabel)
        Me.BackgroundPanel.Controls.Add(Me.RegionLabel)
        Me.BackgroundPanel.Controls.Add(Me.HomepageLinkLabel)
        Me.BackgroundPanel.Controls.Add(Me.Label24)
        Me.BackgroundPanel.Controls.Add(Me.EditionLabel)
        Me.BackgroundPanel.Controls.Add(Me.LicenseeLabel)
        Me.BackgroundPanel.Controls.Add(Me.ContactLabel)
        Me.BackgroundPanel.Controls.Add(Me.LogoPictureBox)
        Me.BackgroundPanel.Controls.Add(Me.ActivationLabel)
        Me.BackgroundPanel.Controls.Add(Me.ActivationDateLabel)
        Me.BackgroundPanel.Controls.Add(Me.lbl_Ver)
        Me.BackgroundPanel.CornerType = CType(ResourceLoader.dx(48), UIComponents.CornerType)
        Me.BackgroundPanel.Dock = CType(ResourceLoader.dx(52), System.Windows.Forms.DockStyle)
        Me.BackgroundPanel.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(56), CType(ResourceLoader.dx(60), System.Drawing.FontStyle), CType(ResourceLoader.dx(64), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(68)))
        Me.BackgroundPanel.Gradient.End = System.Drawing.Color.White
        Me.BackgroundPanel.Gradient.Start = System.Drawing.Color.White
        Me.BackgroundPanel.GradientMode = CType(ResourceLoader.dx(72), System.Drawing.Drawing2D.LinearGradientMode)
        Me.BackgroundPanel.Location = New System.Drawing.Point(ResourceLoader.dx(76), ResourceLoader.dx(80))
        Me.BackgroundPanel.Name = ResourceHolder.gj(197)
        Me.BackgroundPanel.Size = New System.Drawing.Size(ResourceLoader.dx(84), ResourceLoader.dx(88))
        Me.BackgroundPanel.TabIndex = ResourceLoader.dx(92)
        '
        'ProductLabel
        '
        Me.ProductLabel.AutoSize = ResourceLoader.dx(96) <> 0
        Me.ProductLabel.BackColor = System.Drawing.Color.Transparent
        Me.ProductLabel.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(100), CType(ResourceLoader.dx(104), System.Drawing.FontStyle), CType(ResourceLoader.dx(108), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(112)))
        Me.ProductLabel.ForeColor = System.Drawing.Color.Black
        Me.ProductLabel.Location = New System.Drawing.Point(ResourceLoader.dx(116), ResourceLoader.dx(120))
        Me.ProductLabel.Name = ResourceHolder.gj(226)
        Me.ProductLabel.Size = New System.Drawing.Size(ResourceLoader.dx(124), ResourceLoader.dx(128))
        Me.ProductLabel.TabIndex = ResourceLoader.dx(132)
        Me.ProductLabel.Text = ResourceHolder.gj(241)
        '
        'CompanyLabel
        '
        Me.CompanyLabel.AutoSize = ResourceLoader.dx(136) <> 0
        Me.CompanyLabel.BackColor = System.Drawing.Color.Transparent
        Me.CompanyLabel.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(140), CType(ResourceLoader.dx(144), System.Drawing.FontStyle), CType(ResourceLoader.dx(148), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(152)))
        Me.CompanyLabel.ForeColor = System.Drawing.Color.Black
        Me.CompanyLabel.Location = New System.Drawing.Point(ResourceLoader.dx(156), ResourceLoader.dx(160))
        Me.CompanyLabel.Name = ResourceHolder.gj(244)
        Me.CompanyLabel.Size = New System.Drawing.Size(ResourceLoader.dx(164), ResourceLoader.dx(168))
        Me.CompanyLabel.TabIndex = ResourceLoader.dx(172)
        Me.CompanyLabel.Text = ResourceHolder.gj(241)
        '
        'CopyrightLabel
        '
        Me.CopyrightLabel.AutoSize = ResourceLoader.dx(176) <> 0
        Me.CopyrightLabel.BackColor = System.Drawing.Color.Transparent
        Me.CopyrightLabel.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(180), CType(ResourceLoader.dx(184), System.Drawing.FontStyle), CType(ResourceLoader.dx(188), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(192)))
        Me.CopyrightLabel.ForeColor = System.Drawing.Color.Black
        Me.CopyrightLabel.Location = New System.Drawing.Point(ResourceLoader.dx(196), ResourceLoader.dx(200))
        Me.CopyrightLabel.Name = ResourceHolder.gj(259)
        Me.CopyrightLabel.Size = New System.Drawing.Size(ResourceLoader.dx(204), ResourceLoader.dx(208))
        Me.CopyrightLabel.TabIndex = ResourceLoader.dx(212)
        Me.CopyrightLabel.Text = ResourceHolder.gj(241)
        '
        'WebsiteButton
        '
        Me.WebsiteButton.BackColor = System.Drawing.Color.Transparent
        Me.WebsiteButton.Font = HiddenFont(ResourceHolder.gj(274), ResourceLoader.aau(216), CType(ResourceLoader.dx(220), System.Drawing.FontStyle), CType(ResourceLoader.dx(224), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(228)))
        Me.WebsiteButton.Image = Resources2.Import
        Me.WebsiteButton.ImageAlign = HiddenAlignment(ResourceLoader.dx(232), System.Drawing.ContentAlignment.MiddleCenter)
        Me.WebsiteButton.Location = New System.Drawing.Point(ResourceLoader.dx(236), ResourceLoader.dx(240))
        Me.WebsiteButton.Name = ResourceHolder.gj(315)
        Me.WebsiteButton.Size = New System.Drawing.Size(ResourceLoader.dx(244), ResourceLoader.dx(248))
        Me.WebsiteButton.TabIndex = ResourceLoader.dx(252)
        Me.WebsiteButton.Text = ResourceHolder.gj(330)
        Me.WebsiteButton.UseVisualStyleBackColor = ResourceLoader.dx(256) <> 0
        '
        'HeaderPanel
        '
        Me.HeaderPanel.BackColor = System.Drawing.Color.Gray
        Me.HeaderPanel.Location = New System.Drawing.Point(ResourceLoader.dx(260), ResourceLoader.dx(264))
        Me.HeaderPanel.Name = ResourceHolder.gj(359)
        Me.HeaderPanel.Size = New System.Drawing.Size(ResourceLoader.dx(268), ResourceLoader.dx(272))
        Me.HeaderPanel.TabIndex = ResourceLoader.dx(276)
        '
        'FooterPanel
        '
        Me.FooterPanel.BackColor = System.Drawing.Color.Gray
        Me.FooterPanel.Location = New System.Drawing.Point(ResourceLoader.dx(280), ResourceLoader.dx(284))
        Me.FooterPanel.Name = ResourceHolder.gj(372)
        Me.FooterPanel.Size = New System.Drawing.Size(ResourceLoader.dx(288), ResourceLoader.dx(292))
        Me.FooterPanel.TabIndex = ResourceLoader.dx(296)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gray
        Me.Panel1.Location = New System.Drawing.Point(ResourceLoader.dx(300), ResourceLoader.dx(304))
        Me.Panel1.Name = ResourceHolder.gj(385)
        Me.Panel1.Size = New System.Drawing.Size(ResourceLoader.dx(308), ResourceLoader.dx(312))
        Me.Panel1.TabIndex = ResourceLoader.dx(316)
        '
        'CloseButton
        '
        Me.CloseButton.Image = Resources2.close
        Me.CloseButton.ImageAlign = HiddenAlignment(ResourceLoader.dx(320), System.Drawing.ContentAlignment.MiddleCenter)
        Me.CloseButton.Location = New System.Drawing.Point(ResourceLoader.dx(324), ResourceLoader.dx(328))
        Me.CloseButton.Name = ResourceHolder.gj(398)
        Me.CloseButton.Size = New System.Drawing.Size(ResourceLoader.dx(332), ResourceLoader.dx(336))
        Me.CloseButton.TabIndex = ResourceLoader.dx(340)
        Me.CloseButton.Text = ResourceHolder.gj(413)
        Me.CloseButton.UseVisualStyleBackColor = ResourceLoader.dx(344) <> 0
        '
        'EmailLinkLabel
        '
        Me.EmailLinkLabel.BackColor = System.Drawing.Color.Transparent
        Me.EmailLinkLabel.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(348), CType(ResourceLoader.dx(352), System.Drawing.FontStyle), CType(ResourceLoader.dx(356), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(360)))
        Me.EmailLinkLabel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.EmailLinkLabel.LinkColor = System.Drawing.Color.Blue
        Me.EmailLinkLabel.LinkVisited = ResourceLoader.dx(364) <> 0
        Me.EmailLinkLabel.Location = New System.Drawing.Point(ResourceLoader.dx(368), ResourceLoader.dx(372))
        Me.EmailLinkLabel.Name = ResourceHolder.gj(430)
        Me.EmailLinkLabel.Size = New System.Drawing.Size(ResourceLoader.dx(376), ResourceLoader.dx(380))
        Me.EmailLinkLabel.TabIndex = ResourceLoader.dx(384)
        Me.EmailLinkLabel.TabStop = ResourceLoader.dx(388) <> 0
        Me.EmailLinkLabel.Text = resources.GetString(ResourceHolder.gj(451))
        Me.EmailLinkLabel.TextAlign = HiddenAlignment(ResourceLoader.dx(392), System.Drawing.ContentAlignment.TopLeft)
        Me.EmailLinkLabel.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'Label12
        '
        Me.Label12.AutoSize = ResourceLoader.dx(396) <> 0
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(400), CType(ResourceLoader.dx(404), System.Drawing.FontStyle), CType(ResourceLoader.dx(408), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(412)))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(ResourceLoader.dx(416), ResourceLoader.dx(420))
        Me.Label12.Name = ResourceHolder.gj(482)
        Me.Label12.Size = New System.Drawing.Size(ResourceLoader.dx(424), ResourceLoader.dx(428))
        Me.Label12.TabIndex = ResourceLoader.dx(432)
        Me.Label12.Text = ResourceHolder.gj(497)
        '
        'LicenseTextLabel
        '
        Me.LicenseTextLabel.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(436), CType(ResourceLoader.dx(440), System.Drawing.FontStyle), CType(ResourceLoader.dx(444), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(448)))
        Me.LicenseTextLabel.Location = New System.Drawing.Point(ResourceLoader.dx(452), ResourceLoader.dx(456))
        Me.LicenseTextLabel.Name = ResourceHolder.gj(530)
        Me.LicenseTextLabel.Size = New System.Drawing.Size(ResourceLoader.dx(460), ResourceLoader.dx(464))
        Me.LicenseTextLabel.TabIndex = ResourceLoader.dx(468)
        Me.LicenseTextLabel.Text = resources.GetString(ResourceHolder.gj(545))
        '
        'SupportButton
        '
        Me.SupportButton.BackColor = System.Drawing.Color.FromArgb(ResourceLoader.dx(472), ResourceLoader.dx(476), ResourceLoader.dx(480))
        Me.SupportButton.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(484), CType(ResourceLoader.dx(488), System.Drawing.FontStyle), CType(ResourceLoader.dx(492), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(496)))
        Me.SupportButton.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.SupportButton.Location = New System.Drawing.Point(ResourceLoader.dx(500), ResourceLoader.dx(504))
        Me.SupportButton.Name = ResourceHolder.gj(570)
        Me.SupportButton.Size = New System.Drawing.Size(ResourceLoader.dx(508), ResourceLoader.dx(512))
        Me.SupportButton.TabIndex = ResourceLoader.dx(516)
        Me.SupportButton.Text = ResourceHolder.gj(585)
        Me.SupportButton.UseVisualStyleBackColor = ResourceLoader.dx(520) <> 0
        '
        'DocumentationButton
        '
        Me.DocumentationButton.BackColor = System.Drawing.Color.FromArgb(ResourceLoader.dx(524), ResourceLoader.dx(528), ResourceLoader.dx(532))
        Me.DocumentationButton.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(536), CType(ResourceLoader.dx(540), System.Drawing.FontStyle), CType(ResourceLoader.dx(544), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(548)))
        Me.DocumentationButton.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.DocumentationButton.Location = New System.Drawing.Point(ResourceLoader.dx(552), ResourceLoader.dx(556))
        Me.DocumentationButton.Name = ResourceHolder.gj(652)
        Me.DocumentationButton.Size = New System.Drawing.Size(ResourceLoader.dx(560), ResourceLoader.dx(564))
        Me.DocumentationButton.TabIndex = ResourceLoader.dx(568)
        Me.DocumentationButton.Text = ResourceHolder.gj(667)
        Me.DocumentationButton.UseVisualStyleBackColor = ResourceLoader.dx(572) <> 0
        '
        'DateLabel
        '
        Me.DateLabel.AutoSize = ResourceLoader.dx(576) <> 0
        Me.DateLabel.BackColor = System.Drawing.Color.Transparent
        Me.DateLabel.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(580), CType(ResourceLoader.dx(584), System.Drawing.FontStyle), CType(ResourceLoader.dx(588), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(592)))
        Me.DateLabel.ForeColor = System.Drawing.Color.Black
        Me.DateLabel.Location = New System.Drawing.Point(ResourceLoader.dx(596), ResourceLoader.dx(600))
        Me.DateLabel.Name = ResourceHolder.gj(736)
        Me.DateLabel.Size = New System.Drawing.Size(ResourceLoader.dx(604), ResourceLoader.dx(608))
        Me.DateLabel.TabIndex = ResourceLoader.dx(612)
        Me.DateLabel.Text = ResourceHolder.gj(751)
        '
        'NameLabel
        '
        Me.NameLabel.AutoSize = ResourceLoader.dx(616) <> 0
        Me.NameLabel.BackColor = System.Drawing.Color.Transparent
        Me.NameLabel.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(620), CType(ResourceLoader.dx(624), System.Drawing.FontStyle), CType(ResourceLoader.dx(628), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(632)))
        Me.NameLabel.ForeColor = System.Drawing.Color.Black
        Me.NameLabel.Location = New System.Drawing.Point(ResourceLoader.dx(636), ResourceLoader.dx(640))
        Me.NameLabel.Name = ResourceHolder.gj(784)
        Me.NameLabel.Size = New System.Drawing.Size(ResourceLoader.dx(644), ResourceLoader.dx(648))
        Me.NameLabel.TabIndex = ResourceLoader.dx(652)
        Me.NameLabel.Text = ResourceHolder.gj(799)
        '
        'OwnerLabel
        '
        Me.OwnerLabel.AutoSize = ResourceLoader.dx(656) <> 0
        Me.OwnerLabel.BackColor = System.Drawing.Color.Transparent
        Me.OwnerLabel.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(660), CType(ResourceLoader.dx(664), System.Drawing.FontStyle), CType(ResourceLoader.dx(668), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(672)))
        Me.OwnerLabel.ForeColor = System.Drawing.Color.Black
        Me.OwnerLabel.Location = New System.Drawing.Point(ResourceLoader.dx(676), ResourceLoader.dx(680))
        Me.OwnerLabel.Name = ResourceHolder.gj(826)
        Me.OwnerLabel.Size = New System.Drawing.Size(ResourceLoader.dx(684), ResourceLoader.dx(688))
        Me.OwnerLabel.TabIndex = ResourceLoader.dx(692)
        Me.OwnerLabel.Text = ResourceHolder.gj(841)
        '
        'BuiltLabel
        '
        Me.BuiltLabel.AutoSize = ResourceLoader.dx(696) <> 0
        Me.BuiltLabel.BackColor = System.Drawing.Color.Transparent
        Me.BuiltLabel.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(700), CType(ResourceLoader.dx(704), System.Drawing.FontStyle), CType(ResourceLoader.dx(708), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(712)))
        Me.BuiltLabel.ForeColor = System.Drawing.Color.Black
        Me.BuiltLabel.Location = New System.Drawing.Point(ResourceLoader.dx(716), ResourceLoader.dx(720))
        Me.BuiltLabel.Name = ResourceHolder.gj(872)
        Me.BuiltLabel.Size = New System.Drawing.Size(ResourceLoader.dx(724), ResourceLoader.dx(728))
        Me.BuiltLabel.TabIndex = ResourceLoader.dx(732)
        Me.BuiltLabel.Text = ResourceHolder.gj(887)
        '
        'OsLabel
        '
        Me.OsLabel.AutoSize = ResourceLoader.dx(736) <> 0
        Me.OsLabel.BackColor = System.Drawing.Color.Transparent
        Me.OsLabel.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(740), CType(ResourceLoader.dx(744), System.Drawing.FontStyle), CType(ResourceLoader.dx(748), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(752)))
        Me.OsLabel.ForeColor = System.Drawing.Color.Black
        Me.OsLabel.Location = New System.Drawing.Point(ResourceLoader.dx(756), ResourceLoader.dx(760))
        Me.OsLabel.Name = ResourceHolder.gj(992)
        Me.OsLabel.Size = New System.Drawing.Size(ResourceLoader.dx(764), ResourceLoader.dx(768))
        Me.OsLabel.TabIndex = ResourceLoader.dx(772)
        Me.OsLabel.Text = ResourceHolder.gj(1007)
        '
        'SizeLabel
        '
        Me.SizeLabel.AutoSize = ResourceLoader.dx(776) <> 0
        Me.SizeLabel.BackColor = System.Drawing.Color.Transparent
        Me.SizeLabel.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(780), CType(ResourceLoader.dx(784), System.Drawing.FontStyle), CType(ResourceLoader.dx(788), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(792)))
        Me.SizeLabel.ForeColor = System.Drawing.Color.Black
        Me.SizeLabel.Location = New System.Drawing.Point(ResourceLoader.dx(796), ResourceLoader.dx(800))
        Me.SizeLabel.Name = ResourceHolder.gj(1064)
        Me.SizeLabel.Size = New System.Drawing.Size(ResourceLoader.dx(804), ResourceLoader.dx(808))
        Me.SizeLabel.TabIndex = ResourceLoader.dx(812)
        Me.SizeLabel.Text = ResourceHolder.gj(1079)
        '
        'ModelLabel
        '
        Me.ModelLabel.AutoSize = ResourceLoader.dx(816) <> 0
        Me.ModelLabel.BackColor = System.Drawing.Color.Transparent
        Me.ModelLabel.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(820), CType(ResourceLoader.dx(824), System.Drawing.FontStyle), CType(ResourceLoader.dx(828), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(832)))
        Me.ModelLabel.ForeColor = System.Drawing.Color.Black
        Me.ModelLabel.Location = New System.Drawing.Point(ResourceLoader.dx(836), ResourceLoader.dx(840))
        Me.ModelLabel.Name = ResourceHolder.gj(1235)
        Me.ModelLabel.Size = New System.Drawing.Size(ResourceLoader.dx(844), ResourceLoader.dx(848))
        Me.ModelLabel.TabIndex = ResourceLoader.dx(852)
        Me.ModelLabel.Text = ResourceHolder.gj(1250)
        '
        'RegionLabel
        '
        Me.RegionLabel.AutoSize = ResourceLoader.dx(856) <> 0
        Me.RegionLabel.BackColor = System.Drawing.Color.Transparent
        Me.RegionLabel.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(860), CType(ResourceLoader.dx(864), System.Drawing.FontStyle), CType(ResourceLoader.dx(868), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(872)))
        Me.RegionLabel.ForeColor = System.Drawing.Color.Black
        Me.RegionLabel.Location = New System.Drawing.Point(ResourceLoader.dx(876), ResourceLoader.dx(880))
        Me.RegionLabel.Name = ResourceHolder.gj(1297)
        Me.RegionLabel.Size = New System.Drawing.Size(ResourceLoader.dx(884), ResourceLoader.dx(888))
        Me.RegionLabel.TabIndex = ResourceLoader.dx(892)
        Me.RegionLabel.Text = ResourceHolder.gj(1312)
        '
        'HomepageLinkLabel
        '
        Me.HomepageLinkLabel.AutoSize = ResourceLoader.dx(896) <> 0
        Me.HomepageLinkLabel.BackColor = System.Drawing.Color.Transparent
        Me.HomepageLinkLabel.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(900), CType(ResourceLoader.dx(904), System.Drawing.FontStyle), CType(ResourceLoader.dx(908), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(912)))
        Me.HomepageLinkLabel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.HomepageLinkLabel.LinkColor = System.Drawing.Color.Blue
        Me.HomepageLinkLabel.LinkVisited = ResourceLoader.dx(916) <> 0
        Me.HomepageLinkLabel.Location = New System.Drawing.Point(ResourceLoader.dx(920), ResourceLoader.dx(924))
        Me.HomepageLinkLabel.Name = ResourceHolder.gj(1448)
        Me.HomepageLinkLabel.Size = New System.Drawing.Size(ResourceLoader.dx(928), ResourceLoader.dx(932))
        Me.HomepageLinkLabel.TabIndex = ResourceLoader.dx(936)
        Me.HomepageLinkLabel.TabStop = ResourceLoader.dx(940) <> 0
        Me.HomepageLinkLabel.Text = ResourceHolder.gj(1469)
        Me.HomepageLinkLabel.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'Label24
        '
        Me.Label24.AutoSize = ResourceLoader.dx(944) <> 0
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(948), CType(ResourceLoader.dx(952), System.Drawing.FontStyle), CType(ResourceLoader.dx(956), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(960)))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(ResourceLoader.dx(964), ResourceLoader.dx(968))
        Me.Label24.Name = ResourceHolder.gj(1500)
        Me.Label24.Size = New System.Drawing.Size(ResourceLoader.dx(972), ResourceLoader.dx(976))
        Me.Label24.TabIndex = ResourceLoader.dx(980)
        Me.Label24.Text = ResourceHolder.gj(1515)
        '
        'EditionLabel
        '
        Me.EditionLabel.AutoSize = ResourceLoader.dx(984) <> 0
        Me.EditionLabel.BackColor = System.Drawing.Color.Transparent
        Me.EditionLabel.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(988), CType(ResourceLoader.dx(992), System.Drawing.FontStyle), CType(ResourceLoader.dx(996), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(1000)))
        Me.EditionLabel.ForeColor = System.Drawing.Color.Black
        Me.EditionLabel.Location = New System.Drawing.Point(ResourceLoader.dx(1004), ResourceLoader.dx(1008))
        Me.EditionLabel.Name = ResourceHolder.gj(1600)
        Me.EditionLabel.Size = New System.Drawing.Size(ResourceLoader.dx(1012), ResourceLoader.dx(1016))
        Me.EditionLabel.TabIndex = ResourceLoader.dx(1020)
        Me.EditionLabel.Text = ResourceHolder.gj(1615)
        '
        'LicenseeLabel
        '
        Me.LicenseeLabel.AutoSize = ResourceLoader.dx(1024) <> 0
        Me.LicenseeLabel.BackColor = System.Drawing.Color.Transparent
        Me.LicenseeLabel.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(1028), CType(ResourceLoader.dx(1032), System.Drawing.FontStyle), CType(ResourceLoader.dx(1036), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(1040)))
        Me.LicenseeLabel.ForeColor = System.Drawing.Color.Black
        Me.LicenseeLabel.Location = New System.Drawing.Point(ResourceLoader.dx(1044), ResourceLoader.dx(1048))
        Me.LicenseeLabel.Name = ResourceHolder.gj(1656)
        Me.LicenseeLabel.Size = New System.Drawing.Size(ResourceLoader.dx(1052), ResourceLoader.dx(1056))
        Me.LicenseeLabel.TabIndex = ResourceLoader.dx(1060)
        Me.LicenseeLabel.Text = ResourceHolder.gj(1671)
        '
        'ContactLabel
        '
        Me.ContactLabel.AutoSize = ResourceLoader.dx(1064) <> 0
        Me.ContactLabel.BackColor = System.Drawing.Color.Transparent
        Me.ContactLabel.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(1068), CType(ResourceLoader.dx(1072), System.Drawing.FontStyle), CType(ResourceLoader.dx(1076), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(1080)))
        Me.ContactLabel.ForeColor = System.Drawing.Color.Black
        Me.ContactLabel.Location = New System.Drawing.Point(ResourceLoader.dx(1084), ResourceLoader.dx(1088))
        Me.ContactLabel.Name = ResourceHolder.gj(1690)
        Me.ContactLabel.Size = New System.Drawing.Size(ResourceLoader.dx(1092), ResourceLoader.dx(1096))
        Me.ContactLabel.TabIndex = ResourceLoader.dx(1100)
        Me.ContactLabel.Text = ResourceHolder.gj(1705)
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = CType(resources.GetObject(ResourceHolder.gj(1722)), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(ResourceLoader.dx(1104), ResourceLoader.dx(1108))
        Me.LogoPictureBox.Name = ResourceHolder.gj(1757)
        Me.LogoPictureBox.Size = New System.Drawing.Size(ResourceLoader.dx(1112), ResourceLoader.dx(1116))
        Me.LogoPictureBox.TabIndex = ResourceLoader.dx(1120)
        Me.LogoPictureBox.TabStop = ResourceLoader.dx(1124) <> 0
        '
        'ActivationLabel
        '
        Me.ActivationLabel.AutoSize = ResourceLoader.dx(1128) <> 0
        Me.ActivationLabel.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(1132), CType(ResourceLoader.dx(1136), System.Drawing.FontStyle), CType(ResourceLoader.dx(1140), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(1144)))
        Me.ActivationLabel.ForeColor = System.Drawing.Color.Black
        Me.ActivationLabel.Location = New System.Drawing.Point(ResourceLoader.dx(1148), ResourceLoader.dx(1152))
        Me.ActivationLabel.Name = ResourceHolder.gj(1780)
        Me.ActivationLabel.Size = New System.Drawing.Size(ResourceLoader.dx(1156), ResourceLoader.dx(1160))
        Me.ActivationLabel.TabIndex = ResourceLoader.dx(1164)
        Me.ActivationLabel.Text = ResourceHolder.gj(1795)
        Me.ActivationLabel.TextAlign = HiddenAlignment(ResourceLoader.dx(1168), System.Drawing.ContentAlignment.TopLeft)
        '
        'ActivationDateLabel
        '
        Me.ActivationDateLabel.AutoSize = ResourceLoader.dx(1172) <> 0
        Me.ActivationDateLabel.Font = HiddenFont(ResourceHolder.gj(182), ResourceLoader.aau(1176), CType(ResourceLoader.dx(1180), System.Drawing.FontStyle), CType(ResourceLoader.dx(1184), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(1188)))
        Me.ActivationDateLabel.ForeColor = System.Drawing.Color.Black
        Me.ActivationDateLabel.Location = New System.Drawing.Point(ResourceLoader.dx(1192), ResourceLoader.dx(1196))
        Me.ActivationDateLabel.Name = ResourceHolder.gj(1832)
        Me.ActivationDateLabel.Size = New System.Drawing.Size(ResourceLoader.dx(1200), ResourceLoader.dx(1204))
        Me.ActivationDateLabel.TabIndex = ResourceLoader.dx(1208)
        Me.ActivationDateLabel.Text = ResourceHolder.gj(1869)
        Me.ActivationDateLabel.TextAlign = HiddenAlignment(ResourceLoader.dx(1212), System.Drawing.ContentAlignment.TopLeft)
        '
        'lbl_Ver
        '
        Me.lbl_Ver.AutoSize = ResourceLoader.dx(1216) <> 0
        Me.lbl_Ver.Font = HiddenFont(ResourceHolder.gj(1882), ResourceLoader.aau(1220), CType(ResourceLoader.dx(1224), System.Drawing.FontStyle), CType(ResourceLoader.dx(1228), System.Drawing.GraphicsUnit), CByte(ResourceLoader.dx(1232)))
        Me.lbl_Ver.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_Ver.Location = New System.Drawing.Point(ResourceLoader.dx(1236), ResourceLoader.dx(1240))
        Me.lbl_Ver.Name = ResourceHolder.gj(1905)
        Me.lbl_Ver.Size = New System.Drawing.Size(ResourceLoader.dx(1244), ResourceLoader.dx(1248))
        Me.lbl_Ver.TabIndex = ResourceLoader.dx(1252)
        Me.lbl_Ver.Text = ResourceHolder.gj(1869)
        Me.lbl_Ver.TextAlign = HiddenAlignment(ResourceLoader.dx(1256), System.Drawing.ContentAlignment.TopLeft)
        '
        'frm_About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(ResourceLoader.aau(1260), ResourceLoader.aau(1264))
        Me.AutoScaleMode = CType(ResourceLoader.dx(1268), System.Windows.Forms.AutoScaleMode)
        Me.ClientSize = New System.Drawing.Size(ResourceLoader.dx(1272), ResourceLoader.dx(1276))
        Me.Controls.Add(Me.BackgroundPanel)
        Me.FormBorderStyle = CType(ResourceLoader.dx(1280), System.Windows.Forms.FormBorderStyle)
        Me.Icon = CType(resources.GetObject(ResourceHolder.gj(1920)), System.Drawing.Icon)
        Me.KeyPreview = ResourceLoader.dx(1284) <> 0
        Me.MaximizeBox = ResourceLoader.dx(1288) <> 0
        Me.MinimizeBox = ResourceLoader.dx(1292) <> 0
        Me.Name = ResourceHolder.gj(1941)
        Me.ShowInTaskbar = ResourceLoader.dx(1296) <> 0
        Me.StartPosition = CType(ResourceLoader.dx(1300), System.Windows.Forms.FormStartPosition)
        Me.Text = ResourceHolder.gj(1960)
        Me.BackgroundPanel.ResumeLayout(ResourceLoader.dx(1304) <> 0)
        Me.BackgroundPanel.PerformLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(ResourceLoader.dx(1308) <> 0)

    End Sub

    Friend WithEvents BackgroundPanel As UIComponents.GradientPanel
    Friend WithEvents ProductLabel As System.Windows.Forms.Label
    Friend WithEvents CompanyLabel As System.Windows.Forms.Label
    Friend WithEvents CopyrightLabel As System.Windows.Forms.Label
    Friend WithEvents WebsiteButton As System.Windows.Forms.Button
    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents EmailLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LicenseTextLabel As System.Windows.Forms.Label
    Friend WithEvents SupportButton As System.Windows.Forms.Button
    Friend WithEvents DocumentationButton As System.Windows.Forms.Button
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents OwnerLabel As System.Windows.Forms.Label
    Friend WithEvents BuiltLabel As System.Windows.Forms.Label
    Friend WithEvents OsLabel As System.Windows.Forms.Label
    Friend WithEvents SizeLabel As System.Windows.Forms.Label
    Friend WithEvents ModelLabel As System.Windows.Forms.Label
    Friend WithEvents RegionLabel As System.Windows.Forms.Label
    Friend WithEvents HomepageLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents EditionLabel As System.Windows.Forms.Label
    Friend WithEvents LicenseeLabel As System.Windows.Forms.Label
    Friend WithEvents ContactLabel As System.Windows.Forms.Label
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ActivationLabel As System.Windows.Forms.Label
    Friend WithEvents ActivationDateLabel As System.Windows.Forms.Label
    Friend WithEvents lbl_Ver As System.Windows.Forms.Label
End Class
