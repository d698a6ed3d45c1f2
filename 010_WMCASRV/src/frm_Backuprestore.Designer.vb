<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Backuprestore
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.CaptionBar = New UIComponents.FormCaption
        Me.RegionExtender = New UIComponents.FormRegionExtenderProvider(Me.components)
        Me.MainPanel = New UIComponents.GradientPanel
        Me.NameLabel = New System.Windows.Forms.Label
        Me.NameTextBox = New System.Windows.Forms.TextBox
        Me.PathLabel = New System.Windows.Forms.Label
        Me.PathTextBox = New System.Windows.Forms.TextBox
        Me.BackupListView = New System.Windows.Forms.ListView
        Me.FirstColumn = New System.Windows.Forms.ColumnHeader
        Me.SecondColumn = New System.Windows.Forms.ColumnHeader
        Me.ThirdColumn = New System.Windows.Forms.ColumnHeader
        Me.TitleLabel = New WebControl.WebLabel3D
        Me.FolderDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.LoadWorker = New System.ComponentModel.BackgroundWorker
        Me.CloseButton = New System.Windows.Forms.Button
        Me.BackupButton = New System.Windows.Forms.Button
        Me.BrowseButton = New System.Windows.Forms.Button
        Me.MainPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'CaptionBar
        '
        Me.CaptionBar.BackColor = System.Drawing.SystemColors.Control
        Me.CaptionBar.ControlBox = False
        Me.CaptionBar.Location = New System.Drawing.Point(0, 0)
        Me.CaptionBar.MaximizeBox = False
        Me.CaptionBar.MinimizeBox = False
        Me.CaptionBar.Name = "CaptionBar"
        Me.CaptionBar.Size = New System.Drawing.Size(651, 26)
        Me.CaptionBar.TabIndex = 0
        '
        'RegionExtender
        '
        Me.RegionExtender.Form = Me
        Me.RegionExtender.ShowFormAsRegion = False
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.Color.Transparent
        Me.MainPanel.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainPanel.Controls.Add(Me.CloseButton)
        Me.MainPanel.Controls.Add(Me.BackupButton)
        Me.MainPanel.Controls.Add(Me.NameLabel)
        Me.MainPanel.Controls.Add(Me.NameTextBox)
        Me.MainPanel.Controls.Add(Me.PathLabel)
        Me.MainPanel.Controls.Add(Me.BrowseButton)
        Me.MainPanel.Controls.Add(Me.PathTextBox)
        Me.MainPanel.Controls.Add(Me.BackupListView)
        Me.MainPanel.Controls.Add(Me.TitleLabel)
        Me.MainPanel.CornerType = UIComponents.CornerType.Rectangle
        Me.MainPanel.Gradient.End = System.Drawing.Color.White
        Me.MainPanel.Gradient.Start = System.Drawing.Color.Silver
        Me.MainPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.MainPanel.Location = New System.Drawing.Point(4, 28)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(639, 512)
        Me.MainPanel.TabIndex = 1
        '
        'NameLabel
        '
        Me.NameLabel.AutoSize = True
        Me.NameLabel.Font = New System.Drawing.Font("Monotype Corsiva", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameLabel.Location = New System.Drawing.Point(40, 408)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(163, 22)
        Me.NameLabel.TabIndex = 8
        Me.NameLabel.Text = "৴ De ben"
        Me.NameLabel.Visible = False
        '
        'NameTextBox
        '
        Me.NameTextBox.Font = New System.Drawing.Font("Monotype Corsiva", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameTextBox.Location = New System.Drawing.Point(216, 408)
        Me.NameTextBox.Name = "NameTextBox"
        Me.NameTextBox.Size = New System.Drawing.Size(163, 29)
        Me.NameTextBox.TabIndex = 7
        Me.NameTextBox.Visible = False
        '
        'PathLabel
        '
        Me.PathLabel.AutoSize = True
        Me.PathLabel.Font = New System.Drawing.Font("Monotype Corsiva", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PathLabel.Location = New System.Drawing.Point(40, 376)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Size = New System.Drawing.Size(133, 22)
        Me.PathLabel.TabIndex = 6
        Me.PathLabel.Text = "d›U - cwi`k"
        Me.PathLabel.Visible = False
        '
        'PathTextBox
        '
        Me.PathTextBox.Font = New System.Drawing.Font("Monotype Corsiva", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PathTextBox.Location = New System.Drawing.Point(216, 376)
        Me.PathTextBox.Name = "PathTextBox"
        Me.PathTextBox.Size = New System.Drawing.Size(163, 29)
        Me.PathTextBox.TabIndex = 5
        Me.PathTextBox.Visible = False
        '
        'BackupListView
        '
        Me.BackupListView.CheckBoxes = True
        Me.BackupListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.FirstColumn, Me.SecondColumn, Me.ThirdColumn})
        Me.BackupListView.GridLines = True
        Me.BackupListView.Location = New System.Drawing.Point(16, 64)
        Me.BackupListView.Name = "BackupListView"
        Me.BackupListView.Size = New System.Drawing.Size(608, 280)
        Me.BackupListView.TabIndex = 4
        Me.BackupListView.UseCompatibleStateImageBehavior = False
        Me.BackupListView.View = System.Windows.Forms.View.Details
        '
        'FirstColumn
        '
        Me.FirstColumn.Text = "XvKv bs"
        Me.FirstColumn.Width = 406
        '
        'SecondColumn
        '
        Me.SecondColumn.Text = "‰bwZ‡Ki bs"
        Me.SecondColumn.Width = 95
        '
        'ThirdColumn
        '
        Me.ThirdColumn.Text = "user_no"
        Me.ThirdColumn.Width = 95
        '
        'TitleLabel
        '
        Me.TitleLabel.Depth_3D = 4
        Me.TitleLabel.Fill3D = True
        Me.TitleLabel.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.ForestGreen
        Me.TitleLabel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.TitleLabel.Label3DColor = System.Drawing.Color.DimGray
        Me.TitleLabel.LabelBackColor = System.Drawing.SystemColors.Control
        Me.TitleLabel.LabelForeColor1 = System.Drawing.Color.White
        Me.TitleLabel.LabelForeColor2 = System.Drawing.Color.Black
        Me.TitleLabel.Location = New System.Drawing.Point(16, 16)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Shadow_Alignment = WebControl.WebLabel3D.ShadowAlign.TopLeft
        Me.TitleLabel.Size = New System.Drawing.Size(608, 24)
        Me.TitleLabel.TabIndex = 1
        Me.TitleLabel.Text = "awd`m..../.I.../...wcÖj..."
        '
        'CloseButton
        '
        Me.CloseButton.Font = New System.Drawing.Font("Monotype Corsiva", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.Image = Global.App.Buffers.Resources2.close
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.Location = New System.Drawing.Point(464, 376)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(160, 64)
        Me.CloseButton.TabIndex = 3
        Me.CloseButton.Text = "evwo"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'BackupButton
        '
        Me.BackupButton.Font = New System.Drawing.Font("Monotype Corsiva", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackupButton.Image = Global.App.Buffers.Resources2.Database
        Me.BackupButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BackupButton.Location = New System.Drawing.Point(296, 376)
        Me.BackupButton.Name = "BackupButton"
        Me.BackupButton.Size = New System.Drawing.Size(160, 64)
        Me.BackupButton.TabIndex = 2
        Me.BackupButton.Text = "‡dv_g b`x c‡iv¤§b Ki"
        Me.BackupButton.UseVisualStyleBackColor = True
        '
        'BrowseButton
        '
        Me.BrowseButton.Font = New System.Drawing.Font("Monotype Corsiva", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseButton.Image = Global.App.Buffers.Resources2.Import
        Me.BrowseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BrowseButton.Location = New System.Drawing.Point(128, 376)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(160, 64)
        Me.BrowseButton.TabIndex = 1
        Me.BrowseButton.Text = "R‡o¬ Ki ‰Zix Ki"
        Me.BrowseButton.UseVisualStyleBackColor = True
        Me.BrowseButton.Visible = False
        '
        'frm_Backuprestore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(646, 544)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.CaptionBar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_Backuprestore"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Backuprestore"
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CaptionBar As UIComponents.FormCaption
    Friend WithEvents RegionExtender As UIComponents.FormRegionExtenderProvider
    Friend WithEvents MainPanel As UIComponents.GradientPanel
    Friend WithEvents TitleLabel As WebControl.WebLabel3D
    Friend WithEvents BackupListView As System.Windows.Forms.ListView
    Friend WithEvents FolderDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents FirstColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents SecondColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents PathTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ThirdColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents LoadWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents PathLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BackupButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
End Class
