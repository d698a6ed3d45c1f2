<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SelectResolution
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim CBalloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.lvw_ResMaster = New WebControl.WebListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TypeId = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvw_ResTypeM = New WebControl.WebListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btn_add = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.txt_NameM = New WebControl.WebTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_Restypem = New WebControl.WebTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GradientPanel1.Controls.Add(Me.lvw_ResMaster)
        Me.GradientPanel1.Controls.Add(Me.lvw_ResTypeM)
        Me.GradientPanel1.Controls.Add(Me.btn_add)
        Me.GradientPanel1.Controls.Add(Me.btn_Close)
        Me.GradientPanel1.Controls.Add(Me.txt_NameM)
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.Label1)
        Me.GradientPanel1.Controls.Add(Me.txt_Restypem)
        Me.GradientPanel1.Controls.Add(Me.Label4)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Normal
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(633, 362)
        Me.GradientPanel1.TabIndex = 30
        '
        'lvw_ResMaster
        '
        CBalloonToolTip1.BackColor = 12632256
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 100
        CBalloonToolTip1.ForeColor = 0
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttStandardNoStem
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 5000
        Me.lvw_ResMaster.BaloonToolTip = CBalloonToolTip1
        Me.lvw_ResMaster.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.TypeId})
        Me.lvw_ResMaster.EditableColumn = 0
        Me.lvw_ResMaster.FullRowSelect = True
        Me.lvw_ResMaster.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvw_ResMaster.HideSelection = False
        Me.lvw_ResMaster.Location = New System.Drawing.Point(29, 82)
        Me.lvw_ResMaster.MultiSelect = False
        Me.lvw_ResMaster.Name = "lvw_ResMaster"
        Me.lvw_ResMaster.Size = New System.Drawing.Size(397, 228)
        Me.lvw_ResMaster.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvw_ResMaster.TabIndex = 266
        Me.lvw_ResMaster.TextBox = Nothing
        Me.lvw_ResMaster.UseCompatibleStateImageBehavior = False
        Me.lvw_ResMaster.View = System.Windows.Forms.View.Details
        Me.lvw_ResMaster.Visible = False
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Code"
        Me.ColumnHeader5.Width = 0
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Name"
        Me.ColumnHeader6.Width = 300
        '
        'TypeId
        '
        Me.TypeId.Width = 83
        '
        'lvw_ResTypeM
        '
        CBalloonToolTip2.BackColor = 12632256
        CBalloonToolTip2.Centered = False
        CBalloonToolTip2.DelayTime = 100
        CBalloonToolTip2.ForeColor = 0
        CBalloonToolTip2.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip2.PopupOnDemand = False
        CBalloonToolTip2.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttStandardNoStem
        CBalloonToolTip2.TipFont = Nothing
        CBalloonToolTip2.TipText = Nothing
        CBalloonToolTip2.Title = Nothing
        CBalloonToolTip2.VisibleTime = 5000
        Me.lvw_ResTypeM.BaloonToolTip = CBalloonToolTip2
        Me.lvw_ResTypeM.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lvw_ResTypeM.EditableColumn = 0
        Me.lvw_ResTypeM.FullRowSelect = True
        Me.lvw_ResTypeM.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvw_ResTypeM.HideSelection = False
        Me.lvw_ResTypeM.Location = New System.Drawing.Point(461, 82)
        Me.lvw_ResTypeM.MultiSelect = False
        Me.lvw_ResTypeM.Name = "lvw_ResTypeM"
        Me.lvw_ResTypeM.Size = New System.Drawing.Size(119, 228)
        Me.lvw_ResTypeM.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvw_ResTypeM.TabIndex = 291
        Me.lvw_ResTypeM.TextBox = Nothing
        Me.lvw_ResTypeM.UseCompatibleStateImageBehavior = False
        Me.lvw_ResTypeM.View = System.Windows.Forms.View.Details
        Me.lvw_ResTypeM.Visible = False
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Code"
        Me.ColumnHeader3.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Name"
        Me.ColumnHeader4.Width = 116
        '
        'btn_add
        '
        Me.btn_add.Image = Global.NORROTIA.My.Resources.Resources.add_file
        Me.btn_add.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_add.Location = New System.Drawing.Point(432, 82)
        Me.btn_add.Name = "btn_add"
        Me.btn_add.Size = New System.Drawing.Size(23, 23)
        Me.btn_add.TabIndex = 294
        Me.btn_add.Text = "..."
        Me.btn_add.UseVisualStyleBackColor = True
        Me.btn_add.Visible = False
        '
        'btn_Close
        '
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Close.Location = New System.Drawing.Point(432, 29)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(148, 29)
        Me.btn_Close.TabIndex = 269
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'txt_NameM
        '
        Me.txt_NameM.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.AllLettersAndDigits
        Me.txt_NameM.BackColor = System.Drawing.Color.White
        Me.txt_NameM.Backcolor1 = System.Drawing.Color.White
        Me.txt_NameM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_NameM.ConnectToListView = False
        Me.txt_NameM.CustomInputTypeString = Nothing
        Me.txt_NameM.EnterColor = System.Drawing.Color.White
        Me.txt_NameM.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_NameM.EnterForeColor = System.Drawing.Color.Black
        Me.txt_NameM.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.txt_NameM.ForeColor = System.Drawing.Color.Black
        Me.txt_NameM.HelpString = ""
        Me.txt_NameM.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Text
        Me.txt_NameM.IsValidated = False
        Me.txt_NameM.LeaveColor = System.Drawing.Color.White
        Me.txt_NameM.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_NameM.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_NameM.ListView = Me.lvw_ResMaster
        Me.txt_NameM.Location = New System.Drawing.Point(29, 29)
        Me.txt_NameM.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_NameM.MandatoryField = False
        Me.txt_NameM.Max = CType(127, Byte)
        Me.txt_NameM.MaxLength = 0
        Me.txt_NameM.Min = CType(0, Byte)
        Me.txt_NameM.Name = "txt_NameM"
        Me.txt_NameM.OnEnterBackMoveFocus = True
        Me.txt_NameM.OnLeftRightMoveFocus = True
        Me.txt_NameM.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NotApplicable
        Me.txt_NameM.RegularExpression = Nothing
        Me.txt_NameM.RegularExpressionErrorMessage = Nothing
        Me.txt_NameM.SearchColumnIndex = 1
        Me.txt_NameM.ShowHelp = False
        Me.txt_NameM.ShowMessage = False
        Me.txt_NameM.Size = New System.Drawing.Size(397, 29)
        Me.txt_NameM.TabIndex = 288
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(29, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 14)
        Me.Label2.TabIndex = 289
        Me.Label2.Tag = "-1"
        Me.Label2.Text = "Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(27, 64)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 14)
        Me.Label1.TabIndex = 293
        '
        'txt_Restypem
        '
        Me.txt_Restypem.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.AllLettersAndDigits
        Me.txt_Restypem.BackColor = System.Drawing.Color.White
        Me.txt_Restypem.Backcolor1 = System.Drawing.Color.White
        Me.txt_Restypem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_Restypem.ConnectToListView = False
        Me.txt_Restypem.CustomInputTypeString = Nothing
        Me.txt_Restypem.EnterColor = System.Drawing.Color.White
        Me.txt_Restypem.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Restypem.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Restypem.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.txt_Restypem.ForeColor = System.Drawing.Color.Black
        Me.txt_Restypem.HelpString = ""
        Me.txt_Restypem.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Text
        Me.txt_Restypem.IsValidated = False
        Me.txt_Restypem.LeaveColor = System.Drawing.Color.White
        Me.txt_Restypem.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Restypem.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Restypem.ListView = Me.lvw_ResTypeM
        Me.txt_Restypem.Location = New System.Drawing.Point(461, 29)
        Me.txt_Restypem.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Restypem.MandatoryField = False
        Me.txt_Restypem.Max = CType(127, Byte)
        Me.txt_Restypem.MaxLength = 0
        Me.txt_Restypem.Min = CType(0, Byte)
        Me.txt_Restypem.Name = "txt_Restypem"
        Me.txt_Restypem.OnEnterBackMoveFocus = True
        Me.txt_Restypem.OnLeftRightMoveFocus = True
        Me.txt_Restypem.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NotApplicable
        Me.txt_Restypem.RegularExpression = Nothing
        Me.txt_Restypem.RegularExpressionErrorMessage = Nothing
        Me.txt_Restypem.SearchColumnIndex = 1
        Me.txt_Restypem.ShowHelp = False
        Me.txt_Restypem.ShowMessage = False
        Me.txt_Restypem.Size = New System.Drawing.Size(119, 29)
        Me.txt_Restypem.TabIndex = 290
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(459, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 14)
        Me.Label4.TabIndex = 292
        Me.Label4.Tag = "-1"
        Me.Label4.Text = "Resolution Type"
        '
        'frm_SelectResolution
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(633, 362)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_SelectResolution"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_SelectResolution"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.TypeId = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents txt_NameM As WebControl.WebTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_Restypem As WebControl.WebTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lvw_ResMaster As WebControl.WebListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TypeId As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvw_ResTypeM As WebControl.WebListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_add As System.Windows.Forms.Button
End Class
