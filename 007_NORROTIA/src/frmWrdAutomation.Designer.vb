<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWrdAutomation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWrdAutomation))
        Me.DockPanel1 = New WeifenLuo.WinFormsUI.DockPanel()
        Me.CustomMenuUtilities = New System.Windows.Forms.CustomMenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResolutionTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResolutionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TemplateMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.FormatSettingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VariableMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DraftingTemplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinuteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BoardMeetingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtractMinutesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResolutionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpecialResolutionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrdinaryResolutionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoticeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BoardMeetingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AGMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DirectorReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrivateCompanyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PublicCompanyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuditorReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuditorReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecretarialAuditReportMR3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinutesOfAGMToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AgreementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomMenuUtilities.SuspendLayout()
        Me.SuspendLayout()
        '
        'DockPanel1
        '
        Me.DockPanel1.ActiveAutoHideContent = Nothing
        Me.DockPanel1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.DockPanel1.BackgroundImage = Global.NORROTIA.My.Resources.Resources.PROCESS_FLOW
        Me.DockPanel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DockPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DockPanel1.DocumentStyle = WeifenLuo.WinFormsUI.DocumentStyles.DockingWindow
        Me.DockPanel1.Font = New System.Drawing.Font("tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.DockPanel1.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel1.Name = "DockPanel1"
        Me.DockPanel1.Size = New System.Drawing.Size(829, 374)
        Me.DockPanel1.TabIndex = 0
        '
        'CustomMenuUtilities
        '
        Me.CustomMenuUtilities.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.CustomMenuUtilities.ImageMarginGradientBegin = System.Drawing.Color.Azure
        Me.CustomMenuUtilities.ImageMarginGradientEnd = System.Drawing.Color.WhiteSmoke
        Me.CustomMenuUtilities.ImageMarginGradientMiddle = System.Drawing.Color.WhiteSmoke
        Me.CustomMenuUtilities.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.DraftingTemplateToolStripMenuItem, Me.MinuteToolStripMenuItem, Me.BoardMeetingToolStripMenuItem, Me.ExtractMinutesToolStripMenuItem, Me.FormatToolStripMenuItem, Me.VideoToolStripMenuItem})
        Me.CustomMenuUtilities.Location = New System.Drawing.Point(141, 12)
        Me.CustomMenuUtilities.MenuBorder = System.Drawing.Color.Silver
        Me.CustomMenuUtilities.MenuItemBorder = System.Drawing.Color.Silver
        Me.CustomMenuUtilities.MenuItemPressedGradientBegin = System.Drawing.Color.WhiteSmoke
        Me.CustomMenuUtilities.MenuItemPressedGradientEnd = System.Drawing.Color.WhiteSmoke
        Me.CustomMenuUtilities.MenuItemPressedGradientMiddle = System.Drawing.Color.WhiteSmoke
        Me.CustomMenuUtilities.MenuItemSelected = System.Drawing.Color.Silver
        Me.CustomMenuUtilities.MenuItemSelectedGradientBegin = System.Drawing.Color.LightGray
        Me.CustomMenuUtilities.MenuItemSelectedGradientEnd = System.Drawing.Color.WhiteSmoke
        Me.CustomMenuUtilities.MenuStripForeColor = System.Drawing.Color.WhiteSmoke
        Me.CustomMenuUtilities.MenuStripGradientBegin = System.Drawing.Color.Silver
        Me.CustomMenuUtilities.MenuStripGradientEnd = System.Drawing.Color.WhiteSmoke
        Me.CustomMenuUtilities.Name = "CustomMenuUtilities"
        Me.CustomMenuUtilities.Size = New System.Drawing.Size(673, 338)
        Me.CustomMenuUtilities.TabIndex = 1
        Me.CustomMenuUtilities.Text = "CustomMenuUtilities"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResolutionTypeToolStripMenuItem, Me.ResolutionToolStripMenuItem, Me.ToolStripSeparator1, Me.TemplateMasterToolStripMenuItem, Me.ToolStripSeparator2, Me.FormatSettingToolStripMenuItem, Me.VariableMasterToolStripMenuItem})
        Me.ToolStripMenuItem1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItem1.Text = "Setting and Maintenance"
        '
        'ResolutionTypeToolStripMenuItem
        '
        Me.ResolutionTypeToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.EditDoc
        Me.ResolutionTypeToolStripMenuItem.Name = "ResolutionTypeToolStripMenuItem"
        Me.ResolutionTypeToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ResolutionTypeToolStripMenuItem.Text = "Resolution Type Master"
        Me.ResolutionTypeToolStripMenuItem.ToolTipText = "Resolution Type"
        '
        'ResolutionToolStripMenuItem
        '
        Me.ResolutionToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.EditDoc
        Me.ResolutionToolStripMenuItem.Name = "ResolutionToolStripMenuItem"
        Me.ResolutionToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ResolutionToolStripMenuItem.Text = "Resolution"
        Me.ResolutionToolStripMenuItem.ToolTipText = "Resolution Template"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(174, 6)
        Me.ToolStripSeparator1.Visible = False
        '
        'TemplateMasterToolStripMenuItem
        '
        Me.TemplateMasterToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.EditDoc
        Me.TemplateMasterToolStripMenuItem.Name = "TemplateMasterToolStripMenuItem"
        Me.TemplateMasterToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.TemplateMasterToolStripMenuItem.Text = "Drafting Template"
        Me.TemplateMasterToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(174, 6)
        '
        'FormatSettingToolStripMenuItem
        '
        Me.FormatSettingToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.configure
        Me.FormatSettingToolStripMenuItem.Name = "FormatSettingToolStripMenuItem"
        Me.FormatSettingToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.FormatSettingToolStripMenuItem.Text = "Format Setting"
        Me.FormatSettingToolStripMenuItem.ToolTipText = "Format Setting"
        '
        'VariableMasterToolStripMenuItem
        '
        Me.VariableMasterToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.configure
        Me.VariableMasterToolStripMenuItem.Name = "VariableMasterToolStripMenuItem"
        Me.VariableMasterToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.VariableMasterToolStripMenuItem.Text = "Variable Master"
        Me.VariableMasterToolStripMenuItem.ToolTipText = resources.GetString("VariableMasterToolStripMenuItem.ToolTipText")
        '
        'DraftingTemplateToolStripMenuItem
        '
        Me.DraftingTemplateToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.DraftingTemplateToolStripMenuItem.Name = "DraftingTemplateToolStripMenuItem"
        Me.DraftingTemplateToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.DraftingTemplateToolStripMenuItem.Text = "Drafting Template"
        '
        'MinuteToolStripMenuItem
        '
        Me.MinuteToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.MinuteToolStripMenuItem.Name = "MinuteToolStripMenuItem"
        Me.MinuteToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.MinuteToolStripMenuItem.Text = "Minutes Master"
        '
        'BoardMeetingToolStripMenuItem
        '
        Me.BoardMeetingToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.BoardMeetingToolStripMenuItem.Name = "BoardMeetingToolStripMenuItem"
        Me.BoardMeetingToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.BoardMeetingToolStripMenuItem.Text = "Board Meeting"
        '
        'ExtractMinutesToolStripMenuItem
        '
        Me.ExtractMinutesToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ExtractMinutesToolStripMenuItem.Name = "ExtractMinutesToolStripMenuItem"
        Me.ExtractMinutesToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ExtractMinutesToolStripMenuItem.Text = "Extract Minutes"
        '
        'FormatToolStripMenuItem
        '
        Me.FormatToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResolutionToolStripMenuItem1, Me.NoticeToolStripMenuItem, Me.DirectorReportToolStripMenuItem, Me.AuditorReportToolStripMenuItem, Me.MinutesOfAGMToolStripMenuItem1, Me.DeedToolStripMenuItem, Me.AgreementToolStripMenuItem, Me.VideoToolStripMenuItem1})
        Me.FormatToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.FormatToolStripMenuItem.Name = "FormatToolStripMenuItem"
        Me.FormatToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.FormatToolStripMenuItem.Text = "Format"
        '
        'ResolutionToolStripMenuItem1
        '
        Me.ResolutionToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpecialResolutionToolStripMenuItem, Me.OrdinaryResolutionToolStripMenuItem})
        Me.ResolutionToolStripMenuItem1.Image = Global.NORROTIA.My.Resources.Resources.msword1
        Me.ResolutionToolStripMenuItem1.Name = "ResolutionToolStripMenuItem1"
        Me.ResolutionToolStripMenuItem1.Size = New System.Drawing.Size(216, 22)
        Me.ResolutionToolStripMenuItem1.Text = "Resolution"
        '
        'SpecialResolutionToolStripMenuItem
        '
        Me.SpecialResolutionToolStripMenuItem.Name = "SpecialResolutionToolStripMenuItem"
        Me.SpecialResolutionToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.SpecialResolutionToolStripMenuItem.Text = "Special Resolution"
        '
        'OrdinaryResolutionToolStripMenuItem
        '
        Me.OrdinaryResolutionToolStripMenuItem.Name = "OrdinaryResolutionToolStripMenuItem"
        Me.OrdinaryResolutionToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.OrdinaryResolutionToolStripMenuItem.Text = "Ordinary Resolution"
        '
        'NoticeToolStripMenuItem
        '
        Me.NoticeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BoardMeetingToolStripMenuItem1, Me.AGMToolStripMenuItem})
        Me.NoticeToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.msword1
        Me.NoticeToolStripMenuItem.Name = "NoticeToolStripMenuItem"
        Me.NoticeToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.NoticeToolStripMenuItem.Text = "Notice"
        '
        'BoardMeetingToolStripMenuItem1
        '
        Me.BoardMeetingToolStripMenuItem1.Name = "BoardMeetingToolStripMenuItem1"
        Me.BoardMeetingToolStripMenuItem1.Size = New System.Drawing.Size(177, 22)
        Me.BoardMeetingToolStripMenuItem1.Text = "Board Meeting"
        '
        'AGMToolStripMenuItem
        '
        Me.AGMToolStripMenuItem.Name = "AGMToolStripMenuItem"
        Me.AGMToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.AGMToolStripMenuItem.Text = "AGM"
        '
        'DirectorReportToolStripMenuItem
        '
        Me.DirectorReportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrivateCompanyToolStripMenuItem, Me.PublicCompanyToolStripMenuItem})
        Me.DirectorReportToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.msword1
        Me.DirectorReportToolStripMenuItem.Name = "DirectorReportToolStripMenuItem"
        Me.DirectorReportToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.DirectorReportToolStripMenuItem.Text = "Director Report"
        '
        'PrivateCompanyToolStripMenuItem
        '
        Me.PrivateCompanyToolStripMenuItem.Name = "PrivateCompanyToolStripMenuItem"
        Me.PrivateCompanyToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.PrivateCompanyToolStripMenuItem.Text = "Private Company"
        '
        'PublicCompanyToolStripMenuItem
        '
        Me.PublicCompanyToolStripMenuItem.Name = "PublicCompanyToolStripMenuItem"
        Me.PublicCompanyToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.PublicCompanyToolStripMenuItem.Text = "Public Company"
        '
        'AuditorReportToolStripMenuItem
        '
        Me.AuditorReportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AuditorReportToolStripMenuItem1, Me.SecretarialAuditReportMR3ToolStripMenuItem})
        Me.AuditorReportToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.msword1
        Me.AuditorReportToolStripMenuItem.Name = "AuditorReportToolStripMenuItem"
        Me.AuditorReportToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.AuditorReportToolStripMenuItem.Text = "Auditor Report"
        '
        'AuditorReportToolStripMenuItem1
        '
        Me.AuditorReportToolStripMenuItem1.Name = "AuditorReportToolStripMenuItem1"
        Me.AuditorReportToolStripMenuItem1.Size = New System.Drawing.Size(216, 22)
        Me.AuditorReportToolStripMenuItem1.Text = "Auditor Report"
        '
        'SecretarialAuditReportMR3ToolStripMenuItem
        '
        Me.SecretarialAuditReportMR3ToolStripMenuItem.Name = "SecretarialAuditReportMR3ToolStripMenuItem"
        Me.SecretarialAuditReportMR3ToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.SecretarialAuditReportMR3ToolStripMenuItem.Text = "Secretarial Audit Report "
        '
        'MinutesOfAGMToolStripMenuItem1
        '
        Me.MinutesOfAGMToolStripMenuItem1.Image = Global.NORROTIA.My.Resources.Resources.msword1
        Me.MinutesOfAGMToolStripMenuItem1.Name = "MinutesOfAGMToolStripMenuItem1"
        Me.MinutesOfAGMToolStripMenuItem1.Size = New System.Drawing.Size(216, 22)
        Me.MinutesOfAGMToolStripMenuItem1.Text = "Minutes Of AGM"
        '
        'DeedToolStripMenuItem
        '
        Me.DeedToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.msword1
        Me.DeedToolStripMenuItem.Name = "DeedToolStripMenuItem"
        Me.DeedToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.DeedToolStripMenuItem.Text = "Deed "
        '
        'AgreementToolStripMenuItem
        '
        Me.AgreementToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.msword1
        Me.AgreementToolStripMenuItem.Name = "AgreementToolStripMenuItem"
        Me.AgreementToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.AgreementToolStripMenuItem.Text = "Agreement"
        '
        'VideoToolStripMenuItem
        '
        Me.VideoToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.VideoToolStripMenuItem.Name = "VideoToolStripMenuItem"
        Me.VideoToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.VideoToolStripMenuItem.Text = "Video"
        '
        'VideoToolStripMenuItem1
        '
        Me.VideoToolStripMenuItem1.Image = Global.NORROTIA.My.Resources.Resources.movie_file
        Me.VideoToolStripMenuItem1.Name = "VideoToolStripMenuItem1"
        Me.VideoToolStripMenuItem1.Size = New System.Drawing.Size(177, 22)
        Me.VideoToolStripMenuItem1.Text = "Video"
        '
        'frmWrdAutomation
        '
        Me.AllowDrop = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.NORROTIA.My.Resources.Resources.PROCESS_FLOW
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(829, 374)
        Me.Controls.Add(Me.CustomMenuUtilities)
        Me.Controls.Add(Me.DockPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.Name = "frmWrdAutomation"
        Me.Text = "Home"
        Me.TransparencyKey = System.Drawing.Color.White
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.CustomMenuUtilities.ResumeLayout(False)
        Me.CustomMenuUtilities.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DockPanel1 As WeifenLuo.WinFormsUI.DockPanel
    Friend WithEvents CustomMenuUtilities As System.Windows.Forms.CustomMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TemplateMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResolutionTypeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResolutionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MinuteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormatSettingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VariableMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DraftingTemplateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BoardMeetingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtractMinutesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResolutionToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpecialResolutionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OrdinaryResolutionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoticeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BoardMeetingToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AGMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DirectorReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrivateCompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PublicCompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuditorReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuditorReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecretarialAuditReportMR3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MinutesOfAGMToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AgreementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
End Class
