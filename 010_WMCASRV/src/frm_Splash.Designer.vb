<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Splash
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not components Is Nothing Then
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Splash))
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.StatusLabel = New System.Windows.Forms.Label
        Me.StartTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ExitTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TrayIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.TrayMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ClientListMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BackupDataMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RestoreDataMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.CertificateBackupRestoreMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BackupCertificateMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RestoreCertificateMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ThirdSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.AboutUsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoteSupportMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RegisterMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FourthSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HideTimer = New System.Windows.Forms.Timer(Me.components)
        Me.UpdateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.LiveUpdateWorker = New System.ComponentModel.BackgroundWorker
        Me.RegistrationTimer = New System.Windows.Forms.Timer(Me.components)
        Me.RegistrationWorker = New System.ComponentModel.BackgroundWorker
        Me.LoadProgressBar = New PRGB.ProgressBar
        Me.SplashPictureBox = New System.Windows.Forms.PictureBox
        Me.TrayMenu.SuspendLayout()
        CType(Me.SplashPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = False
        Me.TitleLabel.BackColor = System.Drawing.Color.Transparent
        Me.TitleLabel.Font = New System.Drawing.Font("Tahoma", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Maroon
        Me.TitleLabel.Location = New System.Drawing.Point(608, 525)
        Me.TitleLabel.Name = "lbl_Unit"
        Me.TitleLabel.Size = New System.Drawing.Size(1, 14)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "version"
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = False
        Me.StatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.StatusLabel.Font = New System.Drawing.Font("Tahoma", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.StatusLabel.Location = New System.Drawing.Point(131, 515)
        Me.StatusLabel.Name = "lbl_info"
        Me.StatusLabel.Size = New System.Drawing.Size(1, 24)
        Me.StatusLabel.TabIndex = 17
        '
        'ExitTimer
        '
        Me.ExitTimer.Interval = 10
        '
        'TrayIcon
        '
        Me.TrayIcon.ContextMenuStrip = Me.TrayMenu
        Me.TrayIcon.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.TrayIcon.Text = "printcount"
        Me.TrayIcon.Visible = True
        '
        'TrayMenu
        '
        Me.TrayMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClientListMenuItem, Me.FirstSeparator, Me.BackupDataMenuItem, Me.RestoreDataMenuItem, Me.SecondSeparator, Me.CertificateBackupRestoreMenuItem, Me.ThirdSeparator, Me.AboutUsMenuItem, Me.RemoteSupportMenuItem, Me.RegisterMenuItem, Me.FourthSeparator, Me.ExitMenuItem})
        Me.TrayMenu.Name = "ContextMenuStrip1"
        Me.TrayMenu.Size = New System.Drawing.Size(255, 242)
        '
        'ClientListMenuItem
        '
        Me.ClientListMenuItem.Image = Global.App.Buffers.Resources2.Users_Group
        Me.ClientListMenuItem.Name = "ClientListToolStripMenuItem"
        Me.ClientListMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.ClientListMenuItem.Text = "Register Configuration"
        '
        'FirstSeparator
        '
        Me.FirstSeparator.Name = "ToolStripSeparator1"
        Me.FirstSeparator.Size = New System.Drawing.Size(251, 6)
        '
        'BackupDataMenuItem
        '
        Me.BackupDataMenuItem.Image = Global.App.Buffers.Resources2.DatabaseAltIcon
        Me.BackupDataMenuItem.Name = "BackupDataToolStripMenuItem"
        Me.BackupDataMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.BackupDataMenuItem.Text = "Backup Data"
        '
        'RestoreDataMenuItem
        '
        Me.RestoreDataMenuItem.Image = Global.App.Buffers.Resources2.DatabaseAltIcon
        Me.RestoreDataMenuItem.Name = "RestoreDataToolStripMenuItem"
        Me.RestoreDataMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.RestoreDataMenuItem.Text = "Restore Data"
        '
        'SecondSeparator
        '
        Me.SecondSeparator.Name = "ToolStripSeparator2"
        Me.SecondSeparator.Size = New System.Drawing.Size(251, 6)
        '
        'CertificateBackupRestoreMenuItem
        '
        Me.CertificateBackupRestoreMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackupCertificateMenuItem, Me.RestoreCertificateMenuItem})
        Me.CertificateBackupRestoreMenuItem.Image = Global.App.Buffers.Resources2.DatabaseAltIcon
        Me.CertificateBackupRestoreMenuItem.Name = "CertificateBackupRestoreToolStripMenuItem"
        Me.CertificateBackupRestoreMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.CertificateBackupRestoreMenuItem.Text = "Certificate Backup Restore"
        '
        'BackupCertificateMenuItem
        '
        Me.BackupCertificateMenuItem.Image = Global.App.Buffers.Resources2.DatabaseAltIcon
        Me.BackupCertificateMenuItem.Name = "BackupCertificateToolStripMenuItem"
        Me.BackupCertificateMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.BackupCertificateMenuItem.Text = "Backup Certificate"
        '
        'RestoreCertificateMenuItem
        '
        Me.RestoreCertificateMenuItem.Image = Global.App.Buffers.Resources2.DatabaseAltIcon
        Me.RestoreCertificateMenuItem.Name = "RestoreCertificateToolStripMenuItem"
        Me.RestoreCertificateMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.RestoreCertificateMenuItem.Text = "Restore Certificate"
        '
        'ThirdSeparator
        '
        Me.ThirdSeparator.Name = "ToolStripSeparator3"
        Me.ThirdSeparator.Size = New System.Drawing.Size(251, 6)
        '
        'AboutUsMenuItem
        '
        Me.AboutUsMenuItem.Image = Global.App.Buffers.Resources2.brasatia_logo
        Me.AboutUsMenuItem.Name = "AboutUsToolStripMenuItem"
        Me.AboutUsMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.AboutUsMenuItem.Text = "About Us"
        '
        'RemoteSupportMenuItem
        '
        Me.RemoteSupportMenuItem.Image = Global.App.Buffers.Resources2.TeamIcon
        Me.RemoteSupportMenuItem.Name = "RemoteSupportToolStripMenuItem"
        Me.RemoteSupportMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.RemoteSupportMenuItem.Text = "Remote Support (Team Viewer)"
        '
        'RegisterMenuItem
        '
        Me.RegisterMenuItem.Image = Global.App.Buffers.Resources2._Select
        Me.RegisterMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.RegisterMenuItem.Text = "Register"
        Me.RegisterMenuItem.Visible = False
        '
        'FourthSeparator
        '
        Me.FourthSeparator.Name = "ToolStripSeparator4"
        Me.FourthSeparator.Size = New System.Drawing.Size(251, 6)
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Image = Global.App.Buffers.Resources2.ExitIcon
        Me.ExitMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.ExitMenuItem.Text = "Exit"
        '
        'LiveUpdateWorker
        '
        Me.LiveUpdateWorker.WorkerSupportsCancellation = True
        '
        'RegistrationTimer
        '
        Me.RegistrationTimer.Interval = 5000
        '
        'RegistrationWorker
        '
        Me.RegistrationWorker.WorkerSupportsCancellation = True
        '
        'LoadProgressBar
        '
        Me.LoadProgressBar.BackColor = System.Drawing.Color.Transparent
        Me.LoadProgressBar.Location = New System.Drawing.Point(134, 498)
        Me.LoadProgressBar.Name = "ProgressBar1"
        Me.LoadProgressBar.Size = New System.Drawing.Size(461, 20)
        Me.LoadProgressBar.TabIndex = 28
        '
        'SplashPictureBox
        '
        Me.SplashPictureBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplashPictureBox.Image = Global.App.Buffers.Resources2.splash
        Me.SplashPictureBox.Location = New System.Drawing.Point(0, 0)
        Me.SplashPictureBox.Name = "PictureBox2"
        Me.SplashPictureBox.Size = New System.Drawing.Size(728, 546)
        Me.SplashPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SplashPictureBox.TabIndex = 30
        Me.SplashPictureBox.TabStop = False
        '
        'frm_Splash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(728, 546)
        Me.Controls.Add(Me.LoadProgressBar)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.SplashPictureBox)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_Splash"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "printcount"
        Me.TrayMenu.ResumeLayout(False)
        CType(Me.SplashPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SplashPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents StartTimer As System.Windows.Forms.Timer
    Friend WithEvents ExitTimer As System.Windows.Forms.Timer
    Friend WithEvents TrayIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents HideTimer As System.Windows.Forms.Timer
    Friend WithEvents UpdateTimer As System.Windows.Forms.Timer
    Friend WithEvents LiveUpdateWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents TrayMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ClientListMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BackupDataMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreDataMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutUsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoteSupportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirdSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegisterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegistrationTimer As System.Windows.Forms.Timer
    Friend WithEvents RegistrationWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents LoadProgressBar As PRGB.ProgressBar
    Friend WithEvents CertificateBackupRestoreMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupCertificateMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreCertificateMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FourthSeparator As System.Windows.Forms.ToolStripSeparator

End Class
