<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Server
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Server))
        Me.BackgroundPanel = New UIComponents.GradientPanel()
        Me.GetSystemButton = New System.Windows.Forms.Button()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.btn_ApplySetting = New System.Windows.Forms.Button()
        Me.SystemNameTextBox = New WebControl.WebTextBox()
        Me.SystemListView = New System.Windows.Forms.ListView()
        Me.SystemColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.RefreshButton = New System.Windows.Forms.Button()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.BackgroundPanel.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.BackgroundPanel.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundPanel.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.BackgroundPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackgroundPanel.Controls.Add(Me.GetSystemButton)
        Me.BackgroundPanel.Controls.Add(Me.LogoPictureBox)
        Me.BackgroundPanel.Controls.Add(Me.btn_ApplySetting)
        Me.BackgroundPanel.Controls.Add(Me.SystemNameTextBox)
        Me.BackgroundPanel.Controls.Add(Me.SystemListView)
        Me.BackgroundPanel.Controls.Add(Me.CloseButton)
        Me.BackgroundPanel.Controls.Add(Me.RefreshButton)
        Me.BackgroundPanel.Controls.Add(Me.TitleLabel)
        Me.BackgroundPanel.CornerType = UIComponents.CornerType.None
        Me.BackgroundPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BackgroundPanel.Gradient.End = System.Drawing.Color.White
        Me.BackgroundPanel.Gradient.Start = System.Drawing.Color.Silver
        Me.BackgroundPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.BackgroundPanel.Location = New System.Drawing.Point(0, 0)
        Me.BackgroundPanel.Name = "GradientPanel1"
        Me.BackgroundPanel.Size = New System.Drawing.Size(544, 432)
        Me.BackgroundPanel.TabIndex = 0
        '
        'btn_getsystem
        '
        Me.GetSystemButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetSystemButton.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GetSystemButton.Image = Global.App.Buffers.Resources2.CompIcon
        Me.GetSystemButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GetSystemButton.Location = New System.Drawing.Point(5, 404)
        Me.GetSystemButton.Name = "btn_getsystem"
        Me.GetSystemButton.Size = New System.Drawing.Size(146, 23)
        Me.GetSystemButton.TabIndex = 12
        Me.GetSystemButton.Text = "Get Client System"
        Me.GetSystemButton.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.LogoPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.LogoPictureBox.Image = Global.App.Buffers.Resources2.ClientSetting
        Me.LogoPictureBox.Location = New System.Drawing.Point(5, 1)
        Me.LogoPictureBox.Name = "PictureBox1"
        Me.LogoPictureBox.Size = New System.Drawing.Size(39, 37)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
        Me.LogoPictureBox.TabIndex = 10
        Me.LogoPictureBox.TabStop = False
        '
        'btn_ApplySetting
        '
        Me.btn_ApplySetting.Image = Global.App.Buffers.Resources2._Select
        Me.btn_ApplySetting.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_ApplySetting.Location = New System.Drawing.Point(121, 365)
        Me.btn_ApplySetting.Name = "btn_ApplySetting"
        Me.btn_ApplySetting.Size = New System.Drawing.Size(120, 33)
        Me.btn_ApplySetting.TabIndex = 5
        Me.btn_ApplySetting.Text = "Apply Setting"
        Me.btn_ApplySetting.UseVisualStyleBackColor = True
        '
        'txt_systemname
        '
        Me.SystemNameTextBox.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.SystemNameTextBox.BackColor = System.Drawing.Color.White
        Me.SystemNameTextBox.Backcolor1 = System.Drawing.Color.White
        Me.SystemNameTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SystemNameTextBox.ConnectToListView = False
        Me.SystemNameTextBox.CustomInputTypeString = Nothing
        Me.SystemNameTextBox.EnterColor = System.Drawing.Color.White
        Me.SystemNameTextBox.EnterFocusColor = System.Drawing.Color.Lavender
        Me.SystemNameTextBox.EnterForeColor = System.Drawing.Color.Black
        Me.SystemNameTextBox.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SystemNameTextBox.ForeColor = System.Drawing.Color.Black
        Me.SystemNameTextBox.HelpString = ""
        Me.SystemNameTextBox.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.None
        Me.SystemNameTextBox.IsValidated = False
        Me.SystemNameTextBox.LeaveColor = System.Drawing.Color.White
        Me.SystemNameTextBox.LeaveFocusColor = System.Drawing.Color.White
        Me.SystemNameTextBox.LeaveForeColor = System.Drawing.Color.Black
        Me.SystemNameTextBox.ListView = Nothing
        Me.SystemNameTextBox.Location = New System.Drawing.Point(40, 330)
        Me.SystemNameTextBox.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.SystemNameTextBox.MandatoryField = False
        Me.SystemNameTextBox.Max = CType(9999999999.0!, Long)
        Me.SystemNameTextBox.MaxLength = 20
        Me.SystemNameTextBox.Min = CType(0, Long)
        Me.SystemNameTextBox.Name = "txt_systemname"
        Me.SystemNameTextBox.OnEnterBackMoveFocus = True
        Me.SystemNameTextBox.OnLeftRightMoveFocus = True
        Me.SystemNameTextBox.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.None
        Me.SystemNameTextBox.RegularExpression = Nothing
        Me.SystemNameTextBox.RegularExpressionErrorMessage = Nothing
        Me.SystemNameTextBox.SearchColumnIndex = 0
        Me.SystemNameTextBox.ShowHelp = True
        Me.SystemNameTextBox.ShowMessage = True
        Me.SystemNameTextBox.Size = New System.Drawing.Size(404, 22)
        Me.SystemNameTextBox.TabIndex = 4
        '
        'lvwsystem
        '
        Me.SystemListView.CheckBoxes = True
        Me.SystemListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.SystemColumnHeader})
        Me.SystemListView.FullRowSelect = True
        Me.SystemListView.HideSelection = False
        Me.SystemListView.Location = New System.Drawing.Point(9, 49)
        Me.SystemListView.Name = "lvwsystem"
        Me.SystemListView.Size = New System.Drawing.Size(536, 275)
        Me.SystemListView.TabIndex = 3
        Me.SystemListView.UseCompatibleStateImageBehavior = False
        Me.SystemListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.SystemColumnHeader.Text = "System Name"
        Me.SystemColumnHeader.Width = 150
        '
        'btn_close
        '
        Me.CloseButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.ForeColor = System.Drawing.Color.MidnightBlue
        Me.CloseButton.Image = Global.App.Buffers.Resources2.Close
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CloseButton.Location = New System.Drawing.Point(424, 404)
        Me.CloseButton.Name = "btn_close"
        Me.CloseButton.Size = New System.Drawing.Size(99, 23)
        Me.CloseButton.TabIndex = 11
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.RefreshButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshButton.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RefreshButton.Image = Global.App.Buffers.Resources2.Arrow
        Me.RefreshButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RefreshButton.Location = New System.Drawing.Point(445, 328)
        Me.RefreshButton.Name = "Button2"
        Me.RefreshButton.Size = New System.Drawing.Size(100, 23)
        Me.RefreshButton.TabIndex = 6
        Me.RefreshButton.Text = "Add"
        Me.RefreshButton.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.BackColor = System.Drawing.Color.Transparent
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.TitleLabel.Location = New System.Drawing.Point(41, 9)
        Me.TitleLabel.Name = "Label1"
        Me.TitleLabel.Size = New System.Drawing.Size(130, 19)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "Setting of Client"
        '
        'frm_Server
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(544, 432)
        Me.Controls.Add(Me.BackgroundPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_Server"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setting"
        Me.TopMost = True
        Me.BackgroundPanel.ResumeLayout(False)
        Me.BackgroundPanel.PerformLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BackgroundPanel As UIComponents.GradientPanel
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents RefreshButton As System.Windows.Forms.Button
    Friend WithEvents SystemListView As System.Windows.Forms.ListView
    Friend WithEvents SystemColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents SystemNameTextBox As WebControl.WebTextBox
    Friend WithEvents btn_ApplySetting As System.Windows.Forms.Button
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents GetSystemButton As System.Windows.Forms.Button
End Class
