<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_AddPromoter
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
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
        Dim BaloonToolTip4 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_DIN = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl_Category = New System.Windows.Forms.Label
        Me.txt_DIN = New WebControl.WebTextBox
        Me.btn_PreFill_AddPromoter = New System.Windows.Forms.Button
        Me.btn_Add = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.cmb_Category = New WebControl.WebCombo
        Me.lbl_Name = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_Name = New WebControl.WebTextBox
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.GroupBox1.SuspendLayout()
        Me.GradientPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lbl_DIN)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lbl_Category)
        Me.GroupBox1.Controls.Add(Me.txt_DIN)
        Me.GroupBox1.Controls.Add(Me.btn_PreFill_AddPromoter)
        Me.GroupBox1.Controls.Add(Me.btn_Add)
        Me.GroupBox1.Controls.Add(Me.btn_Close)
        Me.GroupBox1.Controls.Add(Me.cmb_Category)
        Me.GroupBox1.Controls.Add(Me.lbl_Name)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txt_Name)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(262, 170)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(6, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 14)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "*"
        '
        'lbl_DIN
        '
        Me.lbl_DIN.AutoSize = True
        Me.lbl_DIN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DIN.ForeColor = System.Drawing.Color.Red
        Me.lbl_DIN.Location = New System.Drawing.Point(6, 54)
        Me.lbl_DIN.Name = "lbl_DIN"
        Me.lbl_DIN.Size = New System.Drawing.Size(13, 14)
        Me.lbl_DIN.TabIndex = 26
        Me.lbl_DIN.Text = "*"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(6, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 14)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "*"
        '
        'lbl_Category
        '
        Me.lbl_Category.AutoSize = True
        Me.lbl_Category.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Category.Location = New System.Drawing.Point(24, 31)
        Me.lbl_Category.Name = "lbl_Category"
        Me.lbl_Category.Size = New System.Drawing.Size(52, 14)
        Me.lbl_Category.TabIndex = 24
        Me.lbl_Category.Text = "Category"
        '
        'txt_DIN
        '
        Me.txt_DIN.AutoFormat = CType(WebControl.WebTextBox.AUTOFORMAT_SETTINGS.ATS_NONE, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_DIN.BackColor = System.Drawing.Color.White
        Me.txt_DIN.Backcolor1 = System.Drawing.Color.White
        Me.txt_DIN.ConnectToListView = False
        Me.txt_DIN.CustomInputTypeString = Nothing
        Me.txt_DIN.EnterColor = System.Drawing.Color.White
        Me.txt_DIN.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_DIN.EnterForeColor = System.Drawing.Color.Black
        Me.txt_DIN.ForeColor = System.Drawing.Color.Black
        Me.txt_DIN.HelpString = ""
        Me.txt_DIN.InputType = CType(WebControl.WebTextBox.INPUTTYPES_SETTINGS.AN, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txt_DIN.IsValidated = False
        Me.txt_DIN.LeaveColor = System.Drawing.Color.White
        Me.txt_DIN.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_DIN.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_DIN.ListView = Nothing
        Me.txt_DIN.Location = New System.Drawing.Point(91, 51)
        Me.txt_DIN.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_DIN.MandatoryField = False
        Me.txt_DIN.Max = 16777215.0!
        Me.txt_DIN.Min = 0.0!
        Me.txt_DIN.Name = "txt_DIN"
        Me.txt_DIN.OnEnterBackMoveFocus = False
        Me.txt_DIN.OnLeftRightMoveFocus = False
        Me.txt_DIN.Precision = CType(WebControl.WebTextBox.PRECISION_SETTINGS.INTEGER_STYLE, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txt_DIN.RegularExpression = Nothing
        Me.txt_DIN.RegularExpressionErrorMessage = Nothing
        Me.txt_DIN.SearchColumnIndex = 0
        Me.txt_DIN.ShowHelp = False
        Me.txt_DIN.ShowMessage = False
        Me.txt_DIN.Size = New System.Drawing.Size(164, 20)
        Me.txt_DIN.TabIndex = 2
        '
        'btn_PreFill_AddPromoter
        '
        Me.btn_PreFill_AddPromoter.Location = New System.Drawing.Point(15, 137)
        Me.btn_PreFill_AddPromoter.Name = "btn_PreFill_AddPromoter"
        Me.btn_PreFill_AddPromoter.Size = New System.Drawing.Size(103, 25)
        Me.btn_PreFill_AddPromoter.TabIndex = 13
        Me.btn_PreFill_AddPromoter.Text = "Pre-Fill Data"
        Me.btn_PreFill_AddPromoter.UseVisualStyleBackColor = True
        '
        'btn_Add
        '
        Me.btn_Add.Image = Global.NORROTIA.My.Resources.Resources.add_file
        Me.btn_Add.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Add.Location = New System.Drawing.Point(204, 137)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(51, 26)
        Me.btn_Add.TabIndex = 14
        Me.btn_Add.Text = "Add"
        Me.btn_Add.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(126, 137)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(71, 26)
        Me.btn_Close.TabIndex = 13
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'cmb_Category
        '
        Me.cmb_Category.BackColor = System.Drawing.Color.White
        BaloonToolTip4.BackColor = 16777209
        BaloonToolTip4.Centered = False
        BaloonToolTip4.DelayTime = 100
        BaloonToolTip4.ForeColor = 0
        BaloonToolTip4.Icon = WebControl.CBalloonToolTip.ttIconType.ttIconNone
        BaloonToolTip4.PopupOnDemand = False
        BaloonToolTip4.Style = WebControl.CBalloonToolTip.ttStyleEnum.ttStyle1
        BaloonToolTip4.TipFont = Nothing
        BaloonToolTip4.TipText = Nothing
        BaloonToolTip4.Title = Nothing
        BaloonToolTip4.VisibleTime = 6000
        Me.cmb_Category.BaloonToolTip = BaloonToolTip4
        Me.cmb_Category.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Category.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_Category.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_Category.ForeColor = System.Drawing.Color.Black
        Me.cmb_Category.FormattingEnabled = False
        Me.cmb_Category.LeaveColor = System.Drawing.Color.White
        Me.cmb_Category.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_Category.Location = New System.Drawing.Point(91, 27)
        Me.cmb_Category.Name = "cmb_Category"
        Me.cmb_Category.Size = New System.Drawing.Size(165, 22)
        Me.cmb_Category.TabIndex = 1
        '
        'lbl_Name
        '
        Me.lbl_Name.AutoSize = True
        Me.lbl_Name.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Name.Location = New System.Drawing.Point(4, 0)
        Me.lbl_Name.Name = "lbl_Name"
        Me.lbl_Name.Size = New System.Drawing.Size(0, 14)
        Me.lbl_Name.TabIndex = 0
        Me.lbl_Name.Tag = "Y"
        Me.lbl_Name.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(24, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 14)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "DIN  /"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(83, 54)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(11, 14)
        Me.Label9.TabIndex = 0
        Me.Label9.Tag = "AN"
        Me.Label9.Text = ":"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(88, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 14)
        Me.Label6.TabIndex = 21
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(24, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 14)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(87, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 14)
        Me.Label2.TabIndex = 1
        '
        'txt_Name
        '
        Me.txt_Name.AutoFormat = CType(WebControl.WebTextBox.AUTOFORMAT_SETTINGS.ATS_NONE, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.txt_Name.BackColor = System.Drawing.Color.White
        Me.txt_Name.Backcolor1 = System.Drawing.Color.White
        Me.txt_Name.ConnectToListView = False
        Me.txt_Name.CustomInputTypeString = Nothing
        Me.txt_Name.EnterColor = System.Drawing.Color.White
        Me.txt_Name.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Name.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Name.ForeColor = System.Drawing.Color.Black
        Me.txt_Name.HelpString = ""
        Me.txt_Name.InputType = CType(WebControl.WebTextBox.INPUTTYPES_SETTINGS.Name, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.txt_Name.IsValidated = False
        Me.txt_Name.LeaveColor = System.Drawing.Color.White
        Me.txt_Name.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Name.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Name.ListView = Nothing
        Me.txt_Name.Location = New System.Drawing.Point(91, 5)
        Me.txt_Name.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Name.MandatoryField = False
        Me.txt_Name.Max = 16777215.0!
        Me.txt_Name.Min = 0.0!
        Me.txt_Name.Multiline = False
        Me.txt_Name.Name = "txt_Name"
        Me.txt_Name.OnEnterBackMoveFocus = False
        Me.txt_Name.OnLeftRightMoveFocus = False
        Me.txt_Name.Precision = CType(WebControl.WebTextBox.PRECISION_SETTINGS.INTEGER_STYLE, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.txt_Name.RegularExpression = Nothing
        Me.txt_Name.RegularExpressionErrorMessage = Nothing
        Me.txt_Name.SearchColumnIndex = 0
        Me.txt_Name.ShowHelp = False
        Me.txt_Name.ShowMessage = False
        Me.txt_Name.Size = New System.Drawing.Size(161, 20)
        Me.txt_Name.TabIndex = 0
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.GroupBox1)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Sharp
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.LightGray
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(288, 195)
        Me.GradientPanel1.TabIndex = 0
        '
        'frm_AddPromoter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(288, 195)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_AddPromoter"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Promoter"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GradientPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_DIN As WebControl.WebTextBox
    Friend WithEvents cmb_Category As WebControl.WebCombo
    Friend WithEvents lbl_Name As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_DIN As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Category As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents txt_Name As WebControl.WebTextBox
    Friend WithEvents btn_PreFill_AddPromoter As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
End Class
