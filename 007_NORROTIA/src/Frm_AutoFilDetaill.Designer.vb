<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_AutoFilDetaill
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
        Me.components = New System.ComponentModel.Container
        Dim CBalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_Col = New WebControl.WebTextBox
        Me.btn_Save = New System.Windows.Forms.Button
        Me.txt_LblCol = New WebControl.WebTextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_Row = New WebControl.WebTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmb_Round = New WebControl.WebCombo
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.btn_Close = New System.Windows.Forms.Button
        Me.bkw_filldata = New System.ComponentModel.BackgroundWorker
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.Label8 = New System.Windows.Forms.Label
        Me.FormCaption1 = New UIComponents.FormCaption
        Me.FormRegionExtenderProvider1 = New UIComponents.FormRegionExtenderProvider(Me.components)
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(118, 140)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(363, 14)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "*Row Of AfterColumn Is From Which Row It Fill the Color On Label Column"
        '
        'txt_Col
        '
        Me.txt_Col.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.No
        Me.txt_Col.BackColor = System.Drawing.Color.White
        Me.txt_Col.Backcolor1 = System.Drawing.Color.White
        Me.txt_Col.ConnectToListView = False
        Me.txt_Col.CustomInputTypeString = Nothing
        Me.txt_Col.EnterColor = System.Drawing.Color.White
        Me.txt_Col.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Col.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Col.ForeColor = System.Drawing.Color.Black
        Me.txt_Col.HelpString = ""
        Me.txt_Col.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.[Integer]
        Me.txt_Col.IsValidated = False
        Me.txt_Col.LeaveColor = System.Drawing.Color.White
        Me.txt_Col.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Col.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Col.ListView = Nothing
        Me.txt_Col.Location = New System.Drawing.Point(121, 109)
        Me.txt_Col.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Col.MandatoryField = False
        Me.txt_Col.Max = -1
        Me.txt_Col.Min = -1
        Me.txt_Col.Name = "txt_Col"
        Me.txt_Col.OnEnterBackMoveFocus = False
        Me.txt_Col.OnLeftRightMoveFocus = False
        Me.txt_Col.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Numeric
        Me.txt_Col.RegularExpression = Nothing
        Me.txt_Col.RegularExpressionErrorMessage = Nothing
        Me.txt_Col.SearchColumnIndex = 0
        Me.txt_Col.ShowHelp = False
        Me.txt_Col.ShowMessage = False
        Me.txt_Col.Size = New System.Drawing.Size(90, 20)
        Me.txt_Col.TabIndex = 33
        Me.txt_Col.Text = "a"
        Me.txt_Col.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_Save
        '
        Me.btn_Save.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Save.Image = My.Resources.Resources.save
        Me.btn_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Save.Location = New System.Drawing.Point(113, 194)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(96, 30)
        Me.btn_Save.TabIndex = 36
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'txt_LblCol
        '
        Me.txt_LblCol.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.No
        Me.txt_LblCol.BackColor = System.Drawing.Color.White
        Me.txt_LblCol.Backcolor1 = System.Drawing.Color.White
        Me.txt_LblCol.ConnectToListView = False
        Me.txt_LblCol.CustomInputTypeString = Nothing
        Me.txt_LblCol.EnterColor = System.Drawing.Color.White
        Me.txt_LblCol.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_LblCol.EnterForeColor = System.Drawing.Color.Black
        Me.txt_LblCol.ForeColor = System.Drawing.Color.Black
        Me.txt_LblCol.HelpString = ""
        Me.txt_LblCol.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.[Integer]
        Me.txt_LblCol.IsValidated = False
        Me.txt_LblCol.LeaveColor = System.Drawing.Color.White
        Me.txt_LblCol.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_LblCol.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_LblCol.ListView = Nothing
        Me.txt_LblCol.Location = New System.Drawing.Point(121, 77)
        Me.txt_LblCol.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_LblCol.MandatoryField = False
        Me.txt_LblCol.Max = -1
        Me.txt_LblCol.Min = -1
        Me.txt_LblCol.Name = "txt_LblCol"
        Me.txt_LblCol.OnEnterBackMoveFocus = False
        Me.txt_LblCol.OnLeftRightMoveFocus = False
        Me.txt_LblCol.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Numeric
        Me.txt_LblCol.RegularExpression = Nothing
        Me.txt_LblCol.RegularExpressionErrorMessage = Nothing
        Me.txt_LblCol.SearchColumnIndex = 0
        Me.txt_LblCol.ShowHelp = False
        Me.txt_LblCol.ShowMessage = False
        Me.txt_LblCol.Size = New System.Drawing.Size(90, 20)
        Me.txt_LblCol.TabIndex = 35
        Me.txt_LblCol.Text = "a"
        Me.txt_LblCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(26, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 14)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Label Column :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(48, 168)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 14)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "AfterRow :"
        Me.Label1.Visible = False
        '
        'txt_Row
        '
        Me.txt_Row.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.No
        Me.txt_Row.BackColor = System.Drawing.Color.White
        Me.txt_Row.Backcolor1 = System.Drawing.Color.White
        Me.txt_Row.ConnectToListView = False
        Me.txt_Row.CustomInputTypeString = Nothing
        Me.txt_Row.EnterColor = System.Drawing.Color.White
        Me.txt_Row.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Row.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Row.ForeColor = System.Drawing.Color.Black
        Me.txt_Row.HelpString = ""
        Me.txt_Row.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.[Integer]
        Me.txt_Row.IsValidated = False
        Me.txt_Row.LeaveColor = System.Drawing.Color.White
        Me.txt_Row.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Row.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Row.ListView = Nothing
        Me.txt_Row.Location = New System.Drawing.Point(121, 163)
        Me.txt_Row.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Row.MandatoryField = False
        Me.txt_Row.Max = -1
        Me.txt_Row.Min = -1
        Me.txt_Row.Name = "txt_Row"
        Me.txt_Row.OnEnterBackMoveFocus = False
        Me.txt_Row.OnLeftRightMoveFocus = False
        Me.txt_Row.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Numeric
        Me.txt_Row.RegularExpression = Nothing
        Me.txt_Row.RegularExpressionErrorMessage = Nothing
        Me.txt_Row.SearchColumnIndex = 0
        Me.txt_Row.ShowHelp = False
        Me.txt_Row.ShowMessage = False
        Me.txt_Row.Size = New System.Drawing.Size(90, 20)
        Me.txt_Row.TabIndex = 31
        Me.txt_Row.Text = "a"
        Me.txt_Row.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_Row.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(49, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 14)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "AfterCol :"
        '
        'cmb_Round
        '
        Me.cmb_Round.BackColor = System.Drawing.Color.White
        CBalloonToolTip1.BackColor = CType(0, Long)
        CBalloonToolTip1.Centered = False
        CBalloonToolTip1.DelayTime = 200
        CBalloonToolTip1.ForeColor = CType(0, Long)
        CBalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.ttNoIcon
        CBalloonToolTip1.PopupOnDemand = False
        CBalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttBalloon
        CBalloonToolTip1.TipFont = Nothing
        CBalloonToolTip1.TipText = Nothing
        CBalloonToolTip1.Title = Nothing
        CBalloonToolTip1.VisibleTime = 30000
        Me.cmb_Round.BaloonToolTip = CBalloonToolTip1
        Me.cmb_Round.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Round.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_Round.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_Round.ForeColor = System.Drawing.Color.Black
        Me.cmb_Round.FormattingEnabled = True
        Me.cmb_Round.Items.AddRange(New Object() {"Done", "Match", "Unmatch", "Added", "Deleted", "Renamed"})
        Me.cmb_Round.LeaveColor = System.Drawing.Color.White
        Me.cmb_Round.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_Round.Location = New System.Drawing.Point(121, 48)
        Me.cmb_Round.Name = "cmb_Round"
        Me.cmb_Round.Size = New System.Drawing.Size(170, 21)
        Me.cmb_Round.TabIndex = 37
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(26, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 14)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "AutoFill Flag :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(512, 83)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 14)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(-8, -116)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(0, 14)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = ""
        '
        'btn_Close
        '
        Me.btn_Close.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(215, 194)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(96, 30)
        Me.btn_Close.TabIndex = 41
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'bkw_filldata
        '
        Me.bkw_filldata.WorkerSupportsCancellation = False
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GradientPanel1.Controls.Add(Me.Label8)
        Me.GradientPanel1.Controls.Add(Me.Label5)
        Me.GradientPanel1.Controls.Add(Me.btn_Close)
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.Label7)
        Me.GradientPanel1.Controls.Add(Me.txt_Col)
        Me.GradientPanel1.Controls.Add(Me.Label6)
        Me.GradientPanel1.Controls.Add(Me.Label1)
        Me.GradientPanel1.Controls.Add(Me.txt_Row)
        Me.GradientPanel1.Controls.Add(Me.cmb_Round)
        Me.GradientPanel1.Controls.Add(Me.Label3)
        Me.GradientPanel1.Controls.Add(Me.Label4)
        Me.GradientPanel1.Controls.Add(Me.txt_LblCol)
        Me.GradientPanel1.Controls.Add(Me.btn_Save)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Square
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 43)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(378, 231)
        Me.GradientPanel1.TabIndex = 44
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Location = New System.Drawing.Point(-4, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(383, 14)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "Each Time You Select (Match , Unmatch , Added , Deleted) Fromcmb_Round And PRess " & _
            "Save ,How To Fill The Color "
        '
        'FormCaption1
        '
        Me.FormCaption1.BackColor = System.Drawing.SystemColors.Control
        Me.FormCaption1.ControlBox = False
        Me.FormCaption1.Location = New System.Drawing.Point(0, 0)
        Me.FormCaption1.MaximizeBox = False
        Me.FormCaption1.MinimizeBox = False
        Me.FormCaption1.Name = "FormCaption1"
        Me.FormCaption1.Size = New System.Drawing.Size(378, 33)
        Me.FormCaption1.TabIndex = 43
        '
        'FormRegionExtenderProvider1
        '
        Me.FormRegionExtenderProvider1.Form = Me
        Me.FormRegionExtenderProvider1.ShowFormAsRegion = True
        '
        'Frm_AutoFilDetaill
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(375, 273)
        Me.Controls.Add(Me.FormCaption1)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "Frm_AutoFilDetaill"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AutoFill Detaill"
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_Col As WebControl.WebTextBox
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents txt_LblCol As WebControl.WebTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_Row As WebControl.WebTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmb_Round As WebControl.WebCombo
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents bkw_filldata As System.ComponentModel.BackgroundWorker
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents FormCaption1 As UIComponents.FormCaption
    Friend WithEvents FormRegionExtenderProvider1 As UIComponents.FormRegionExtenderProvider
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
