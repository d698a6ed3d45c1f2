<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DetlSpecBnkNotes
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
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.btn_Previous = New System.Windows.Forms.Button()
        Me.btn_next = New System.Windows.Forms.Button()
        Me.lbl_PageCaption = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt_Tot_ClosCash_New = New WebControl.WebTextBox()
        Me.txt_Tot_AmtDeposInBnk = New WebControl.WebTextBox()
        Me.txt_Tot_PermtdPayments = New WebControl.WebTextBox()
        Me.txt_Tot_PermtdReceipt = New WebControl.WebTextBox()
        Me.txt_Tot_ClosCash_Old = New WebControl.WebTextBox()
        Me.txt_OtherDn_ClosCash_New = New WebControl.WebTextBox()
        Me.txt_OtherDn_AmtDeposInBnk = New WebControl.WebTextBox()
        Me.txt_OtherDn_PermtdPayments = New WebControl.WebTextBox()
        Me.txt_OtherDn_PermtdReceipt = New WebControl.WebTextBox()
        Me.txt_OtherDn_ClosCash_Old = New WebControl.WebTextBox()
        Me.txt_SBN_ClosCash_New = New WebControl.WebTextBox()
        Me.txt_SBN_AmtDeposInBnk = New WebControl.WebTextBox()
        Me.txt_SBN_PermtdPayments = New WebControl.WebTextBox()
        Me.txt_SBN_PermtdReceipt = New WebControl.WebTextBox()
        Me.txt_SBN_ClosCash_Old = New WebControl.WebTextBox()
        Me.lbl_ClosCash_New = New System.Windows.Forms.Label()
        Me.lbl_AmtDeposInBnk = New System.Windows.Forms.Label()
        Me.lbl_PermtdPayments = New System.Windows.Forms.Label()
        Me.lbl_PermtdReceipt = New System.Windows.Forms.Label()
        Me.txt_total_public_Issue = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lbl_ClosCash_Old = New System.Windows.Forms.Label()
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
        Me.GradientPanel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GradientPanel2.Controls.Add(Me.btn_Previous)
        Me.GradientPanel2.Controls.Add(Me.btn_next)
        Me.GradientPanel2.Controls.Add(Me.lbl_PageCaption)
        Me.GradientPanel2.Controls.Add(Me.GroupBox1)
        Me.GradientPanel2.Controls.Add(Me.btn_save)
        Me.GradientPanel2.Controls.Add(Me.btn_Close)
        Me.GradientPanel2.CornerType = UIComponents.CornerType.None
        Me.GradientPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel2.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel2.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel2.Name = "GradientPanel2"
        Me.GradientPanel2.Size = New System.Drawing.Size(369, 188)
        Me.GradientPanel2.TabIndex = 3
        '
        'btn_Previous
        '
        Me.btn_Previous.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_Previous.Image = Global.NORROTIA.My.Resources.Resources.left
        Me.btn_Previous.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Previous.Location = New System.Drawing.Point(17, 17)
        Me.btn_Previous.Name = "btn_Previous"
        Me.btn_Previous.Size = New System.Drawing.Size(113, 25)
        Me.btn_Previous.TabIndex = 51
        Me.btn_Previous.Text = "صفحة السابق"
        Me.btn_Previous.UseVisualStyleBackColor = True
        '
        'btn_next
        '
        Me.btn_next.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_next.Image = Global.NORROTIA.My.Resources.Resources.right
        Me.btn_next.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_next.Location = New System.Drawing.Point(237, 17)
        Me.btn_next.Name = "btn_next"
        Me.btn_next.Size = New System.Drawing.Size(113, 25)
        Me.btn_next.TabIndex = 50
        Me.btn_next.Text = "الصفحة التالية"
        Me.btn_next.UseVisualStyleBackColor = True
        '
        'lbl_PageCaption
        '
        Me.lbl_PageCaption.Font = New System.Drawing.Font("Arial", 11.1!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte), True)
        Me.lbl_PageCaption.ForeColor = System.Drawing.Color.Green
        Me.lbl_PageCaption.Location = New System.Drawing.Point(10, -3)
        Me.lbl_PageCaption.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lbl_PageCaption.Name = "lbl_PageCaption"
        Me.lbl_PageCaption.Size = New System.Drawing.Size(345, 17)
        Me.lbl_PageCaption.TabIndex = 20
        Me.lbl_PageCaption.Text = "GradientPanel2"
        Me.lbl_PageCaption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_Tot_ClosCash_New)
        Me.GroupBox1.Controls.Add(Me.txt_Tot_AmtDeposInBnk)
        Me.GroupBox1.Controls.Add(Me.txt_Tot_PermtdPayments)
        Me.GroupBox1.Controls.Add(Me.txt_Tot_PermtdReceipt)
        Me.GroupBox1.Controls.Add(Me.txt_Tot_ClosCash_Old)
        Me.GroupBox1.Controls.Add(Me.txt_OtherDn_ClosCash_New)
        Me.GroupBox1.Controls.Add(Me.txt_OtherDn_AmtDeposInBnk)
        Me.GroupBox1.Controls.Add(Me.txt_OtherDn_PermtdPayments)
        Me.GroupBox1.Controls.Add(Me.txt_OtherDn_PermtdReceipt)
        Me.GroupBox1.Controls.Add(Me.txt_OtherDn_ClosCash_Old)
        Me.GroupBox1.Controls.Add(Me.txt_SBN_ClosCash_New)
        Me.GroupBox1.Controls.Add(Me.txt_SBN_AmtDeposInBnk)
        Me.GroupBox1.Controls.Add(Me.txt_SBN_PermtdPayments)
        Me.GroupBox1.Controls.Add(Me.txt_SBN_PermtdReceipt)
        Me.GroupBox1.Controls.Add(Me.txt_SBN_ClosCash_Old)
        Me.GroupBox1.Controls.Add(Me.lbl_ClosCash_New)
        Me.GroupBox1.Controls.Add(Me.lbl_AmtDeposInBnk)
        Me.GroupBox1.Controls.Add(Me.lbl_PermtdPayments)
        Me.GroupBox1.Controls.Add(Me.lbl_PermtdReceipt)
        Me.GroupBox1.Controls.Add(Me.txt_total_public_Issue)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.lbl_ClosCash_Old)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(7, 57)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(352, 120)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'txt_Tot_ClosCash_New
        '
        Me.txt_Tot_ClosCash_New.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_Tot_ClosCash_New.BackColor = System.Drawing.Color.LightGray
        Me.txt_Tot_ClosCash_New.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_Tot_ClosCash_New.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_Tot_ClosCash_New.ConnectToListView = False
        Me.txt_Tot_ClosCash_New.CustomInputTypeString = Nothing
        Me.txt_Tot_ClosCash_New.EnterColor = System.Drawing.Color.White
        Me.txt_Tot_ClosCash_New.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Tot_ClosCash_New.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Tot_ClosCash_New.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_Tot_ClosCash_New.ForeColor = System.Drawing.Color.Black
        Me.txt_Tot_ClosCash_New.HelpString = ""
        Me.txt_Tot_ClosCash_New.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NOFILTER
        Me.txt_Tot_ClosCash_New.IsValidated = False
        Me.txt_Tot_ClosCash_New.LeaveColor = System.Drawing.Color.White
        Me.txt_Tot_ClosCash_New.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Tot_ClosCash_New.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Tot_ClosCash_New.ListView = Nothing
        Me.txt_Tot_ClosCash_New.Location = New System.Drawing.Point(243, 13)
        Me.txt_Tot_ClosCash_New.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Tot_ClosCash_New.MandatoryField = False
        Me.txt_Tot_ClosCash_New.Max = CType(0, Long)
        Me.txt_Tot_ClosCash_New.Min = CType(0, Long)
        Me.txt_Tot_ClosCash_New.Name = "txt_Tot_ClosCash_New"
        Me.txt_Tot_ClosCash_New.OnEnterBackMoveFocus = False
        Me.txt_Tot_ClosCash_New.OnLeftRightMoveFocus = False
        Me.txt_Tot_ClosCash_New.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_Tot_ClosCash_New.ReadOnly = False
        Me.txt_Tot_ClosCash_New.RegularExpression = Nothing
        Me.txt_Tot_ClosCash_New.RegularExpressionErrorMessage = Nothing
        Me.txt_Tot_ClosCash_New.SearchColumnIndex = 0
        Me.txt_Tot_ClosCash_New.ShowHelp = False
        Me.txt_Tot_ClosCash_New.ShowMessage = False
        Me.txt_Tot_ClosCash_New.Size = New System.Drawing.Size(79, 20)
        Me.txt_Tot_ClosCash_New.TabIndex = 3
        Me.txt_Tot_ClosCash_New.TabStop = False
        Me.txt_Tot_ClosCash_New.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Tot_AmtDeposInBnk
        '
        Me.txt_Tot_AmtDeposInBnk.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_Tot_AmtDeposInBnk.BackColor = System.Drawing.Color.LightGray
        Me.txt_Tot_AmtDeposInBnk.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_Tot_AmtDeposInBnk.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_Tot_AmtDeposInBnk.ConnectToListView = False
        Me.txt_Tot_AmtDeposInBnk.CustomInputTypeString = Nothing
        Me.txt_Tot_AmtDeposInBnk.EnterColor = System.Drawing.Color.White
        Me.txt_Tot_AmtDeposInBnk.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Tot_AmtDeposInBnk.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Tot_AmtDeposInBnk.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_Tot_AmtDeposInBnk.ForeColor = System.Drawing.Color.Black
        Me.txt_Tot_AmtDeposInBnk.HelpString = ""
        Me.txt_Tot_AmtDeposInBnk.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NOFILTER
        Me.txt_Tot_AmtDeposInBnk.IsValidated = False
        Me.txt_Tot_AmtDeposInBnk.LeaveColor = System.Drawing.Color.White
        Me.txt_Tot_AmtDeposInBnk.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Tot_AmtDeposInBnk.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Tot_AmtDeposInBnk.ListView = Nothing
        Me.txt_Tot_AmtDeposInBnk.Location = New System.Drawing.Point(243, 44)
        Me.txt_Tot_AmtDeposInBnk.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Tot_AmtDeposInBnk.MandatoryField = False
        Me.txt_Tot_AmtDeposInBnk.Max = CType(0, Long)
        Me.txt_Tot_AmtDeposInBnk.Min = CType(0, Long)
        Me.txt_Tot_AmtDeposInBnk.Name = "txt_Tot_AmtDeposInBnk"
        Me.txt_Tot_AmtDeposInBnk.OnEnterBackMoveFocus = False
        Me.txt_Tot_AmtDeposInBnk.OnLeftRightMoveFocus = False
        Me.txt_Tot_AmtDeposInBnk.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_Tot_AmtDeposInBnk.ReadOnly = False
        Me.txt_Tot_AmtDeposInBnk.RegularExpression = Nothing
        Me.txt_Tot_AmtDeposInBnk.RegularExpressionErrorMessage = Nothing
        Me.txt_Tot_AmtDeposInBnk.SearchColumnIndex = 0
        Me.txt_Tot_AmtDeposInBnk.ShowHelp = False
        Me.txt_Tot_AmtDeposInBnk.ShowMessage = False
        Me.txt_Tot_AmtDeposInBnk.Size = New System.Drawing.Size(79, 20)
        Me.txt_Tot_AmtDeposInBnk.TabIndex = 2
        Me.txt_Tot_AmtDeposInBnk.TabStop = False
        Me.txt_Tot_AmtDeposInBnk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Tot_PermtdPayments
        '
        Me.txt_Tot_PermtdPayments.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_Tot_PermtdPayments.BackColor = System.Drawing.Color.LightGray
        Me.txt_Tot_PermtdPayments.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_Tot_PermtdPayments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_Tot_PermtdPayments.ConnectToListView = False
        Me.txt_Tot_PermtdPayments.CustomInputTypeString = Nothing
        Me.txt_Tot_PermtdPayments.EnterColor = System.Drawing.Color.White
        Me.txt_Tot_PermtdPayments.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Tot_PermtdPayments.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Tot_PermtdPayments.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_Tot_PermtdPayments.ForeColor = System.Drawing.Color.Black
        Me.txt_Tot_PermtdPayments.HelpString = ""
        Me.txt_Tot_PermtdPayments.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NOFILTER
        Me.txt_Tot_PermtdPayments.IsValidated = False
        Me.txt_Tot_PermtdPayments.LeaveColor = System.Drawing.Color.White
        Me.txt_Tot_PermtdPayments.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Tot_PermtdPayments.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Tot_PermtdPayments.ListView = Nothing
        Me.txt_Tot_PermtdPayments.Location = New System.Drawing.Point(243, 75)
        Me.txt_Tot_PermtdPayments.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Tot_PermtdPayments.MandatoryField = False
        Me.txt_Tot_PermtdPayments.Max = CType(0, Long)
        Me.txt_Tot_PermtdPayments.Min = CType(0, Long)
        Me.txt_Tot_PermtdPayments.Name = "txt_Tot_PermtdPayments"
        Me.txt_Tot_PermtdPayments.OnEnterBackMoveFocus = False
        Me.txt_Tot_PermtdPayments.OnLeftRightMoveFocus = False
        Me.txt_Tot_PermtdPayments.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_Tot_PermtdPayments.ReadOnly = False
        Me.txt_Tot_PermtdPayments.RegularExpression = Nothing
        Me.txt_Tot_PermtdPayments.RegularExpressionErrorMessage = Nothing
        Me.txt_Tot_PermtdPayments.SearchColumnIndex = 0
        Me.txt_Tot_PermtdPayments.ShowHelp = False
        Me.txt_Tot_PermtdPayments.ShowMessage = False
        Me.txt_Tot_PermtdPayments.Size = New System.Drawing.Size(79, 20)
        Me.txt_Tot_PermtdPayments.TabIndex = 3
        Me.txt_Tot_PermtdPayments.TabStop = False
        Me.txt_Tot_PermtdPayments.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Tot_PermtdReceipt
        '
        Me.txt_Tot_PermtdReceipt.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_Tot_PermtdReceipt.BackColor = System.Drawing.Color.LightGray
        Me.txt_Tot_PermtdReceipt.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_Tot_PermtdReceipt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_Tot_PermtdReceipt.ConnectToListView = False
        Me.txt_Tot_PermtdReceipt.CustomInputTypeString = Nothing
        Me.txt_Tot_PermtdReceipt.EnterColor = System.Drawing.Color.White
        Me.txt_Tot_PermtdReceipt.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Tot_PermtdReceipt.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Tot_PermtdReceipt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_Tot_PermtdReceipt.ForeColor = System.Drawing.Color.Black
        Me.txt_Tot_PermtdReceipt.HelpString = ""
        Me.txt_Tot_PermtdReceipt.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NOFILTER
        Me.txt_Tot_PermtdReceipt.IsValidated = False
        Me.txt_Tot_PermtdReceipt.LeaveColor = System.Drawing.Color.White
        Me.txt_Tot_PermtdReceipt.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Tot_PermtdReceipt.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Tot_PermtdReceipt.ListView = Nothing
        Me.txt_Tot_PermtdReceipt.Location = New System.Drawing.Point(243, 106)
        Me.txt_Tot_PermtdReceipt.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Tot_PermtdReceipt.MandatoryField = False
        Me.txt_Tot_PermtdReceipt.Max = CType(0, Long)
        Me.txt_Tot_PermtdReceipt.Min = CType(0, Long)
        Me.txt_Tot_PermtdReceipt.Name = "txt_Tot_PermtdReceipt"
        Me.txt_Tot_PermtdReceipt.OnEnterBackMoveFocus = False
        Me.txt_Tot_PermtdReceipt.OnLeftRightMoveFocus = False
        Me.txt_Tot_PermtdReceipt.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_Tot_PermtdReceipt.ReadOnly = False
        Me.txt_Tot_PermtdReceipt.RegularExpression = Nothing
        Me.txt_Tot_PermtdReceipt.RegularExpressionErrorMessage = Nothing
        Me.txt_Tot_PermtdReceipt.SearchColumnIndex = 0
        Me.txt_Tot_PermtdReceipt.ShowHelp = False
        Me.txt_Tot_PermtdReceipt.ShowMessage = False
        Me.txt_Tot_PermtdReceipt.Size = New System.Drawing.Size(79, 20)
        Me.txt_Tot_PermtdReceipt.TabIndex = 2
        Me.txt_Tot_PermtdReceipt.TabStop = False
        Me.txt_Tot_PermtdReceipt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Tot_ClosCash_Old
        '
        Me.txt_Tot_ClosCash_Old.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_Tot_ClosCash_Old.BackColor = System.Drawing.Color.LightGray
        Me.txt_Tot_ClosCash_Old.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_Tot_ClosCash_Old.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_Tot_ClosCash_Old.ConnectToListView = False
        Me.txt_Tot_ClosCash_Old.CustomInputTypeString = Nothing
        Me.txt_Tot_ClosCash_Old.EnterColor = System.Drawing.Color.White
        Me.txt_Tot_ClosCash_Old.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Tot_ClosCash_Old.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Tot_ClosCash_Old.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_Tot_ClosCash_Old.ForeColor = System.Drawing.Color.Black
        Me.txt_Tot_ClosCash_Old.HelpString = ""
        Me.txt_Tot_ClosCash_Old.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NOFILTER
        Me.txt_Tot_ClosCash_Old.IsValidated = False
        Me.txt_Tot_ClosCash_Old.LeaveColor = System.Drawing.Color.White
        Me.txt_Tot_ClosCash_Old.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Tot_ClosCash_Old.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Tot_ClosCash_Old.ListView = Nothing
        Me.txt_Tot_ClosCash_Old.Location = New System.Drawing.Point(17, 13)
        Me.txt_Tot_ClosCash_Old.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Tot_ClosCash_Old.MandatoryField = False
        Me.txt_Tot_ClosCash_Old.Max = CType(0, Long)
        Me.txt_Tot_ClosCash_Old.Min = CType(0, Long)
        Me.txt_Tot_ClosCash_Old.Name = "txt_Tot_ClosCash_Old"
        Me.txt_Tot_ClosCash_Old.OnEnterBackMoveFocus = False
        Me.txt_Tot_ClosCash_Old.OnLeftRightMoveFocus = False
        Me.txt_Tot_ClosCash_Old.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_Tot_ClosCash_Old.ReadOnly = False
        Me.txt_Tot_ClosCash_Old.RegularExpression = Nothing
        Me.txt_Tot_ClosCash_Old.RegularExpressionErrorMessage = Nothing
        Me.txt_Tot_ClosCash_Old.SearchColumnIndex = 0
        Me.txt_Tot_ClosCash_Old.ShowHelp = False
        Me.txt_Tot_ClosCash_Old.ShowMessage = False
        Me.txt_Tot_ClosCash_Old.Size = New System.Drawing.Size(79, 20)
        Me.txt_Tot_ClosCash_Old.TabIndex = 3
        Me.txt_Tot_ClosCash_Old.TabStop = False
        Me.txt_Tot_ClosCash_Old.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_OtherDn_ClosCash_New
        '
        Me.txt_OtherDn_ClosCash_New.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_OtherDn_ClosCash_New.BackColor = System.Drawing.Color.LightGray
        Me.txt_OtherDn_ClosCash_New.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_OtherDn_ClosCash_New.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_OtherDn_ClosCash_New.ConnectToListView = False
        Me.txt_OtherDn_ClosCash_New.CustomInputTypeString = Nothing
        Me.txt_OtherDn_ClosCash_New.EnterColor = System.Drawing.Color.White
        Me.txt_OtherDn_ClosCash_New.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_OtherDn_ClosCash_New.EnterForeColor = System.Drawing.Color.Black
        Me.txt_OtherDn_ClosCash_New.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_OtherDn_ClosCash_New.ForeColor = System.Drawing.Color.Black
        Me.txt_OtherDn_ClosCash_New.HelpString = ""
        Me.txt_OtherDn_ClosCash_New.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NOFILTER
        Me.txt_OtherDn_ClosCash_New.IsValidated = False
        Me.txt_OtherDn_ClosCash_New.LeaveColor = System.Drawing.Color.White
        Me.txt_OtherDn_ClosCash_New.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_OtherDn_ClosCash_New.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_OtherDn_ClosCash_New.ListView = Nothing
        Me.txt_OtherDn_ClosCash_New.Location = New System.Drawing.Point(243, 13)
        Me.txt_OtherDn_ClosCash_New.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_OtherDn_ClosCash_New.MandatoryField = False
        Me.txt_OtherDn_ClosCash_New.Max = CType(0, Long)
        Me.txt_OtherDn_ClosCash_New.Min = CType(0, Long)
        Me.txt_OtherDn_ClosCash_New.Name = "txt_OtherDn_ClosCash_New"
        Me.txt_OtherDn_ClosCash_New.OnEnterBackMoveFocus = False
        Me.txt_OtherDn_ClosCash_New.OnLeftRightMoveFocus = False
        Me.txt_OtherDn_ClosCash_New.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_OtherDn_ClosCash_New.ReadOnly = False
        Me.txt_OtherDn_ClosCash_New.RegularExpression = Nothing
        Me.txt_OtherDn_ClosCash_New.RegularExpressionErrorMessage = Nothing
        Me.txt_OtherDn_ClosCash_New.SearchColumnIndex = 0
        Me.txt_OtherDn_ClosCash_New.ShowHelp = False
        Me.txt_OtherDn_ClosCash_New.ShowMessage = False
        Me.txt_OtherDn_ClosCash_New.Size = New System.Drawing.Size(79, 20)
        Me.txt_OtherDn_ClosCash_New.TabIndex = 1
        Me.txt_OtherDn_ClosCash_New.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_OtherDn_AmtDeposInBnk
        '
        Me.txt_OtherDn_AmtDeposInBnk.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_OtherDn_AmtDeposInBnk.BackColor = System.Drawing.Color.White
        Me.txt_OtherDn_AmtDeposInBnk.Backcolor1 = System.Drawing.Color.White
        Me.txt_OtherDn_AmtDeposInBnk.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_OtherDn_AmtDeposInBnk.ConnectToListView = False
        Me.txt_OtherDn_AmtDeposInBnk.CustomInputTypeString = Nothing
        Me.txt_OtherDn_AmtDeposInBnk.EnterColor = System.Drawing.Color.White
        Me.txt_OtherDn_AmtDeposInBnk.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_OtherDn_AmtDeposInBnk.EnterForeColor = System.Drawing.Color.Black
        Me.txt_OtherDn_AmtDeposInBnk.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_OtherDn_AmtDeposInBnk.ForeColor = System.Drawing.Color.Black
        Me.txt_OtherDn_AmtDeposInBnk.HelpString = ""
        Me.txt_OtherDn_AmtDeposInBnk.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NOFILTER
        Me.txt_OtherDn_AmtDeposInBnk.IsValidated = False
        Me.txt_OtherDn_AmtDeposInBnk.LeaveColor = System.Drawing.Color.White
        Me.txt_OtherDn_AmtDeposInBnk.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_OtherDn_AmtDeposInBnk.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_OtherDn_AmtDeposInBnk.ListView = Nothing
        Me.txt_OtherDn_AmtDeposInBnk.Location = New System.Drawing.Point(243, 44)
        Me.txt_OtherDn_AmtDeposInBnk.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_OtherDn_AmtDeposInBnk.MandatoryField = False
        Me.txt_OtherDn_AmtDeposInBnk.Max = CType(0, Long)
        Me.txt_OtherDn_AmtDeposInBnk.Min = CType(0, Long)
        Me.txt_OtherDn_AmtDeposInBnk.Name = "txt_OtherDn_AmtDeposInBnk"
        Me.txt_OtherDn_AmtDeposInBnk.OnEnterBackMoveFocus = False
        Me.txt_OtherDn_AmtDeposInBnk.OnLeftRightMoveFocus = False
        Me.txt_OtherDn_AmtDeposInBnk.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_OtherDn_AmtDeposInBnk.RegularExpression = Nothing
        Me.txt_OtherDn_AmtDeposInBnk.RegularExpressionErrorMessage = Nothing
        Me.txt_OtherDn_AmtDeposInBnk.SearchColumnIndex = 0
        Me.txt_OtherDn_AmtDeposInBnk.ShowHelp = False
        Me.txt_OtherDn_AmtDeposInBnk.ShowMessage = False
        Me.txt_OtherDn_AmtDeposInBnk.Size = New System.Drawing.Size(79, 20)
        Me.txt_OtherDn_AmtDeposInBnk.TabIndex = 8
        Me.txt_OtherDn_AmtDeposInBnk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_OtherDn_PermtdPayments
        '
        Me.txt_OtherDn_PermtdPayments.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_OtherDn_PermtdPayments.BackColor = System.Drawing.Color.White
        Me.txt_OtherDn_PermtdPayments.Backcolor1 = System.Drawing.Color.White
        Me.txt_OtherDn_PermtdPayments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_OtherDn_PermtdPayments.ConnectToListView = False
        Me.txt_OtherDn_PermtdPayments.CustomInputTypeString = Nothing
        Me.txt_OtherDn_PermtdPayments.EnterColor = System.Drawing.Color.White
        Me.txt_OtherDn_PermtdPayments.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_OtherDn_PermtdPayments.EnterForeColor = System.Drawing.Color.Black
        Me.txt_OtherDn_PermtdPayments.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_OtherDn_PermtdPayments.ForeColor = System.Drawing.Color.Black
        Me.txt_OtherDn_PermtdPayments.HelpString = ""
        Me.txt_OtherDn_PermtdPayments.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NOFILTER
        Me.txt_OtherDn_PermtdPayments.IsValidated = False
        Me.txt_OtherDn_PermtdPayments.LeaveColor = System.Drawing.Color.White
        Me.txt_OtherDn_PermtdPayments.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_OtherDn_PermtdPayments.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_OtherDn_PermtdPayments.ListView = Nothing
        Me.txt_OtherDn_PermtdPayments.Location = New System.Drawing.Point(243, 75)
        Me.txt_OtherDn_PermtdPayments.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_OtherDn_PermtdPayments.MandatoryField = False
        Me.txt_OtherDn_PermtdPayments.Max = CType(0, Long)
        Me.txt_OtherDn_PermtdPayments.Min = CType(0, Long)
        Me.txt_OtherDn_PermtdPayments.Name = "txt_OtherDn_PermtdPayments"
        Me.txt_OtherDn_PermtdPayments.OnEnterBackMoveFocus = False
        Me.txt_OtherDn_PermtdPayments.OnLeftRightMoveFocus = False
        Me.txt_OtherDn_PermtdPayments.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_OtherDn_PermtdPayments.RegularExpression = Nothing
        Me.txt_OtherDn_PermtdPayments.RegularExpressionErrorMessage = Nothing
        Me.txt_OtherDn_PermtdPayments.SearchColumnIndex = 0
        Me.txt_OtherDn_PermtdPayments.ShowHelp = False
        Me.txt_OtherDn_PermtdPayments.ShowMessage = False
        Me.txt_OtherDn_PermtdPayments.Size = New System.Drawing.Size(79, 20)
        Me.txt_OtherDn_PermtdPayments.TabIndex = 9
        Me.txt_OtherDn_PermtdPayments.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_OtherDn_PermtdReceipt
        '
        Me.txt_OtherDn_PermtdReceipt.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_OtherDn_PermtdReceipt.BackColor = System.Drawing.Color.White
        Me.txt_OtherDn_PermtdReceipt.Backcolor1 = System.Drawing.Color.White
        Me.txt_OtherDn_PermtdReceipt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_OtherDn_PermtdReceipt.ConnectToListView = False
        Me.txt_OtherDn_PermtdReceipt.CustomInputTypeString = Nothing
        Me.txt_OtherDn_PermtdReceipt.EnterColor = System.Drawing.Color.White
        Me.txt_OtherDn_PermtdReceipt.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_OtherDn_PermtdReceipt.EnterForeColor = System.Drawing.Color.Black
        Me.txt_OtherDn_PermtdReceipt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_OtherDn_PermtdReceipt.ForeColor = System.Drawing.Color.Black
        Me.txt_OtherDn_PermtdReceipt.HelpString = ""
        Me.txt_OtherDn_PermtdReceipt.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NOFILTER
        Me.txt_OtherDn_PermtdReceipt.IsValidated = False
        Me.txt_OtherDn_PermtdReceipt.LeaveColor = System.Drawing.Color.White
        Me.txt_OtherDn_PermtdReceipt.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_OtherDn_PermtdReceipt.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_OtherDn_PermtdReceipt.ListView = Nothing
        Me.txt_OtherDn_PermtdReceipt.Location = New System.Drawing.Point(243, 106)
        Me.txt_OtherDn_PermtdReceipt.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_OtherDn_PermtdReceipt.MandatoryField = False
        Me.txt_OtherDn_PermtdReceipt.Max = CType(0, Long)
        Me.txt_OtherDn_PermtdReceipt.Min = CType(0, Long)
        Me.txt_OtherDn_PermtdReceipt.Name = "txt_OtherDn_PermtdReceipt"
        Me.txt_OtherDn_PermtdReceipt.OnEnterBackMoveFocus = False
        Me.txt_OtherDn_PermtdReceipt.OnLeftRightMoveFocus = False
        Me.txt_OtherDn_PermtdReceipt.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_OtherDn_PermtdReceipt.RegularExpression = Nothing
        Me.txt_OtherDn_PermtdReceipt.RegularExpressionErrorMessage = Nothing
        Me.txt_OtherDn_PermtdReceipt.SearchColumnIndex = 0
        Me.txt_OtherDn_PermtdReceipt.ShowHelp = False
        Me.txt_OtherDn_PermtdReceipt.ShowMessage = False
        Me.txt_OtherDn_PermtdReceipt.Size = New System.Drawing.Size(79, 20)
        Me.txt_OtherDn_PermtdReceipt.TabIndex = 7
        Me.txt_OtherDn_PermtdReceipt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_OtherDn_ClosCash_Old
        '
        Me.txt_OtherDn_ClosCash_Old.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_OtherDn_ClosCash_Old.BackColor = System.Drawing.Color.White
        Me.txt_OtherDn_ClosCash_Old.Backcolor1 = System.Drawing.Color.White
        Me.txt_OtherDn_ClosCash_Old.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_OtherDn_ClosCash_Old.ConnectToListView = False
        Me.txt_OtherDn_ClosCash_Old.CustomInputTypeString = Nothing
        Me.txt_OtherDn_ClosCash_Old.EnterColor = System.Drawing.Color.White
        Me.txt_OtherDn_ClosCash_Old.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_OtherDn_ClosCash_Old.EnterForeColor = System.Drawing.Color.Black
        Me.txt_OtherDn_ClosCash_Old.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_OtherDn_ClosCash_Old.ForeColor = System.Drawing.Color.Black
        Me.txt_OtherDn_ClosCash_Old.HelpString = ""
        Me.txt_OtherDn_ClosCash_Old.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NOFILTER
        Me.txt_OtherDn_ClosCash_Old.IsValidated = False
        Me.txt_OtherDn_ClosCash_Old.LeaveColor = System.Drawing.Color.White
        Me.txt_OtherDn_ClosCash_Old.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_OtherDn_ClosCash_Old.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_OtherDn_ClosCash_Old.ListView = Nothing
        Me.txt_OtherDn_ClosCash_Old.Location = New System.Drawing.Point(17, 13)
        Me.txt_OtherDn_ClosCash_Old.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_OtherDn_ClosCash_Old.MandatoryField = False
        Me.txt_OtherDn_ClosCash_Old.Max = CType(0, Long)
        Me.txt_OtherDn_ClosCash_Old.Min = CType(0, Long)
        Me.txt_OtherDn_ClosCash_Old.Name = "txt_OtherDn_ClosCash_Old"
        Me.txt_OtherDn_ClosCash_Old.OnEnterBackMoveFocus = False
        Me.txt_OtherDn_ClosCash_Old.OnLeftRightMoveFocus = False
        Me.txt_OtherDn_ClosCash_Old.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_OtherDn_ClosCash_Old.RegularExpression = Nothing
        Me.txt_OtherDn_ClosCash_Old.RegularExpressionErrorMessage = Nothing
        Me.txt_OtherDn_ClosCash_Old.SearchColumnIndex = 0
        Me.txt_OtherDn_ClosCash_Old.ShowHelp = False
        Me.txt_OtherDn_ClosCash_Old.ShowMessage = False
        Me.txt_OtherDn_ClosCash_Old.Size = New System.Drawing.Size(79, 20)
        Me.txt_OtherDn_ClosCash_Old.TabIndex = 9
        Me.txt_OtherDn_ClosCash_Old.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_SBN_ClosCash_New
        '
        Me.txt_SBN_ClosCash_New.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_SBN_ClosCash_New.BackColor = System.Drawing.Color.LightGray
        Me.txt_SBN_ClosCash_New.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_SBN_ClosCash_New.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_SBN_ClosCash_New.ConnectToListView = False
        Me.txt_SBN_ClosCash_New.CustomInputTypeString = Nothing
        Me.txt_SBN_ClosCash_New.EnterColor = System.Drawing.Color.White
        Me.txt_SBN_ClosCash_New.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_SBN_ClosCash_New.EnterForeColor = System.Drawing.Color.Black
        Me.txt_SBN_ClosCash_New.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_SBN_ClosCash_New.ForeColor = System.Drawing.Color.Black
        Me.txt_SBN_ClosCash_New.HelpString = ""
        Me.txt_SBN_ClosCash_New.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NOFILTER
        Me.txt_SBN_ClosCash_New.IsValidated = False
        Me.txt_SBN_ClosCash_New.LeaveColor = System.Drawing.Color.White
        Me.txt_SBN_ClosCash_New.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_SBN_ClosCash_New.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_SBN_ClosCash_New.ListView = Nothing
        Me.txt_SBN_ClosCash_New.Location = New System.Drawing.Point(243, 13)
        Me.txt_SBN_ClosCash_New.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_SBN_ClosCash_New.MandatoryField = False
        Me.txt_SBN_ClosCash_New.Max = CType(0, Long)
        Me.txt_SBN_ClosCash_New.Min = CType(0, Long)
        Me.txt_SBN_ClosCash_New.Name = "txt_SBN_ClosCash_New"
        Me.txt_SBN_ClosCash_New.OnEnterBackMoveFocus = False
        Me.txt_SBN_ClosCash_New.OnLeftRightMoveFocus = False
        Me.txt_SBN_ClosCash_New.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_SBN_ClosCash_New.ReadOnly = False
        Me.txt_SBN_ClosCash_New.RegularExpression = Nothing
        Me.txt_SBN_ClosCash_New.RegularExpressionErrorMessage = Nothing
        Me.txt_SBN_ClosCash_New.SearchColumnIndex = 0
        Me.txt_SBN_ClosCash_New.ShowHelp = False
        Me.txt_SBN_ClosCash_New.ShowMessage = False
        Me.txt_SBN_ClosCash_New.Size = New System.Drawing.Size(79, 20)
        Me.txt_SBN_ClosCash_New.TabIndex = 3
        Me.txt_SBN_ClosCash_New.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_SBN_AmtDeposInBnk
        '
        Me.txt_SBN_AmtDeposInBnk.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_SBN_AmtDeposInBnk.BackColor = System.Drawing.Color.White
        Me.txt_SBN_AmtDeposInBnk.Backcolor1 = System.Drawing.Color.White
        Me.txt_SBN_AmtDeposInBnk.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_SBN_AmtDeposInBnk.ConnectToListView = False
        Me.txt_SBN_AmtDeposInBnk.CustomInputTypeString = Nothing
        Me.txt_SBN_AmtDeposInBnk.EnterColor = System.Drawing.Color.White
        Me.txt_SBN_AmtDeposInBnk.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_SBN_AmtDeposInBnk.EnterForeColor = System.Drawing.Color.Black
        Me.txt_SBN_AmtDeposInBnk.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_SBN_AmtDeposInBnk.ForeColor = System.Drawing.Color.Black
        Me.txt_SBN_AmtDeposInBnk.HelpString = ""
        Me.txt_SBN_AmtDeposInBnk.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NOFILTER
        Me.txt_SBN_AmtDeposInBnk.IsValidated = False
        Me.txt_SBN_AmtDeposInBnk.LeaveColor = System.Drawing.Color.White
        Me.txt_SBN_AmtDeposInBnk.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_SBN_AmtDeposInBnk.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_SBN_AmtDeposInBnk.ListView = Nothing
        Me.txt_SBN_AmtDeposInBnk.Location = New System.Drawing.Point(243, 44)
        Me.txt_SBN_AmtDeposInBnk.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_SBN_AmtDeposInBnk.MandatoryField = False
        Me.txt_SBN_AmtDeposInBnk.Max = CType(0, Long)
        Me.txt_SBN_AmtDeposInBnk.Min = CType(0, Long)
        Me.txt_SBN_AmtDeposInBnk.Name = "txt_SBN_AmtDeposInBnk"
        Me.txt_SBN_AmtDeposInBnk.OnEnterBackMoveFocus = False
        Me.txt_SBN_AmtDeposInBnk.OnLeftRightMoveFocus = False
        Me.txt_SBN_AmtDeposInBnk.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_SBN_AmtDeposInBnk.RegularExpression = Nothing
        Me.txt_SBN_AmtDeposInBnk.RegularExpressionErrorMessage = Nothing
        Me.txt_SBN_AmtDeposInBnk.SearchColumnIndex = 0
        Me.txt_SBN_AmtDeposInBnk.ShowHelp = False
        Me.txt_SBN_AmtDeposInBnk.ShowMessage = False
        Me.txt_SBN_AmtDeposInBnk.Size = New System.Drawing.Size(79, 20)
        Me.txt_SBN_AmtDeposInBnk.TabIndex = 8
        Me.txt_SBN_AmtDeposInBnk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_SBN_PermtdPayments
        '
        Me.txt_SBN_PermtdPayments.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_SBN_PermtdPayments.BackColor = System.Drawing.Color.White
        Me.txt_SBN_PermtdPayments.Backcolor1 = System.Drawing.Color.White
        Me.txt_SBN_PermtdPayments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_SBN_PermtdPayments.ConnectToListView = False
        Me.txt_SBN_PermtdPayments.CustomInputTypeString = Nothing
        Me.txt_SBN_PermtdPayments.EnterColor = System.Drawing.Color.White
        Me.txt_SBN_PermtdPayments.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_SBN_PermtdPayments.EnterForeColor = System.Drawing.Color.Black
        Me.txt_SBN_PermtdPayments.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_SBN_PermtdPayments.ForeColor = System.Drawing.Color.Black
        Me.txt_SBN_PermtdPayments.HelpString = ""
        Me.txt_SBN_PermtdPayments.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NOFILTER
        Me.txt_SBN_PermtdPayments.IsValidated = False
        Me.txt_SBN_PermtdPayments.LeaveColor = System.Drawing.Color.White
        Me.txt_SBN_PermtdPayments.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_SBN_PermtdPayments.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_SBN_PermtdPayments.ListView = Nothing
        Me.txt_SBN_PermtdPayments.Location = New System.Drawing.Point(243, 75)
        Me.txt_SBN_PermtdPayments.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_SBN_PermtdPayments.MandatoryField = False
        Me.txt_SBN_PermtdPayments.Max = CType(0, Long)
        Me.txt_SBN_PermtdPayments.Min = CType(0, Long)
        Me.txt_SBN_PermtdPayments.Name = "txt_SBN_PermtdPayments"
        Me.txt_SBN_PermtdPayments.OnEnterBackMoveFocus = False
        Me.txt_SBN_PermtdPayments.OnLeftRightMoveFocus = False
        Me.txt_SBN_PermtdPayments.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_SBN_PermtdPayments.RegularExpression = Nothing
        Me.txt_SBN_PermtdPayments.RegularExpressionErrorMessage = Nothing
        Me.txt_SBN_PermtdPayments.SearchColumnIndex = 0
        Me.txt_SBN_PermtdPayments.ShowHelp = False
        Me.txt_SBN_PermtdPayments.ShowMessage = False
        Me.txt_SBN_PermtdPayments.Size = New System.Drawing.Size(79, 20)
        Me.txt_SBN_PermtdPayments.TabIndex = 9
        Me.txt_SBN_PermtdPayments.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_SBN_PermtdReceipt
        '
        Me.txt_SBN_PermtdReceipt.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_SBN_PermtdReceipt.BackColor = System.Drawing.Color.White
        Me.txt_SBN_PermtdReceipt.Backcolor1 = System.Drawing.Color.White
        Me.txt_SBN_PermtdReceipt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_SBN_PermtdReceipt.ConnectToListView = False
        Me.txt_SBN_PermtdReceipt.CustomInputTypeString = Nothing
        Me.txt_SBN_PermtdReceipt.EnterColor = System.Drawing.Color.White
        Me.txt_SBN_PermtdReceipt.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_SBN_PermtdReceipt.EnterForeColor = System.Drawing.Color.Black
        Me.txt_SBN_PermtdReceipt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_SBN_PermtdReceipt.ForeColor = System.Drawing.Color.Black
        Me.txt_SBN_PermtdReceipt.HelpString = ""
        Me.txt_SBN_PermtdReceipt.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NOFILTER
        Me.txt_SBN_PermtdReceipt.IsValidated = False
        Me.txt_SBN_PermtdReceipt.LeaveColor = System.Drawing.Color.White
        Me.txt_SBN_PermtdReceipt.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_SBN_PermtdReceipt.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_SBN_PermtdReceipt.ListView = Nothing
        Me.txt_SBN_PermtdReceipt.Location = New System.Drawing.Point(243, 106)
        Me.txt_SBN_PermtdReceipt.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_SBN_PermtdReceipt.MandatoryField = False
        Me.txt_SBN_PermtdReceipt.Max = CType(0, Long)
        Me.txt_SBN_PermtdReceipt.Min = CType(0, Long)
        Me.txt_SBN_PermtdReceipt.Name = "txt_SBN_PermtdReceipt"
        Me.txt_SBN_PermtdReceipt.OnEnterBackMoveFocus = False
        Me.txt_SBN_PermtdReceipt.OnLeftRightMoveFocus = False
        Me.txt_SBN_PermtdReceipt.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_SBN_PermtdReceipt.RegularExpression = Nothing
        Me.txt_SBN_PermtdReceipt.RegularExpressionErrorMessage = Nothing
        Me.txt_SBN_PermtdReceipt.SearchColumnIndex = 0
        Me.txt_SBN_PermtdReceipt.ShowHelp = False
        Me.txt_SBN_PermtdReceipt.ShowMessage = False
        Me.txt_SBN_PermtdReceipt.Size = New System.Drawing.Size(79, 20)
        Me.txt_SBN_PermtdReceipt.TabIndex = 7
        Me.txt_SBN_PermtdReceipt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_SBN_ClosCash_Old
        '
        Me.txt_SBN_ClosCash_Old.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_SBN_ClosCash_Old.BackColor = System.Drawing.Color.White
        Me.txt_SBN_ClosCash_Old.Backcolor1 = System.Drawing.Color.White
        Me.txt_SBN_ClosCash_Old.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_SBN_ClosCash_Old.ConnectToListView = False
        Me.txt_SBN_ClosCash_Old.CustomInputTypeString = Nothing
        Me.txt_SBN_ClosCash_Old.EnterColor = System.Drawing.Color.White
        Me.txt_SBN_ClosCash_Old.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_SBN_ClosCash_Old.EnterForeColor = System.Drawing.Color.Black
        Me.txt_SBN_ClosCash_Old.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_SBN_ClosCash_Old.ForeColor = System.Drawing.Color.Black
        Me.txt_SBN_ClosCash_Old.HelpString = ""
        Me.txt_SBN_ClosCash_Old.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NOFILTER
        Me.txt_SBN_ClosCash_Old.IsValidated = False
        Me.txt_SBN_ClosCash_Old.LeaveColor = System.Drawing.Color.White
        Me.txt_SBN_ClosCash_Old.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_SBN_ClosCash_Old.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_SBN_ClosCash_Old.ListView = Nothing
        Me.txt_SBN_ClosCash_Old.Location = New System.Drawing.Point(17, 13)
        Me.txt_SBN_ClosCash_Old.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_SBN_ClosCash_Old.MandatoryField = False
        Me.txt_SBN_ClosCash_Old.Max = CType(0, Long)
        Me.txt_SBN_ClosCash_Old.Min = CType(0, Long)
        Me.txt_SBN_ClosCash_Old.Name = "txt_SBN_ClosCash_Old"
        Me.txt_SBN_ClosCash_Old.OnEnterBackMoveFocus = False
        Me.txt_SBN_ClosCash_Old.OnLeftRightMoveFocus = False
        Me.txt_SBN_ClosCash_Old.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_SBN_ClosCash_Old.RegularExpression = Nothing
        Me.txt_SBN_ClosCash_Old.RegularExpressionErrorMessage = Nothing
        Me.txt_SBN_ClosCash_Old.SearchColumnIndex = 0
        Me.txt_SBN_ClosCash_Old.ShowHelp = False
        Me.txt_SBN_ClosCash_Old.ShowMessage = False
        Me.txt_SBN_ClosCash_Old.Size = New System.Drawing.Size(79, 20)
        Me.txt_SBN_ClosCash_Old.TabIndex = 9
        Me.txt_SBN_ClosCash_Old.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_ClosCash_New
        '
        Me.lbl_ClosCash_New.AutoSize = True
        Me.lbl_ClosCash_New.Location = New System.Drawing.Point(245, 13)
        Me.lbl_ClosCash_New.Name = "lbl_ClosCash_New"
        Me.lbl_ClosCash_New.Size = New System.Drawing.Size(38, 14)
        Me.lbl_ClosCash_New.TabIndex = 6
        Me.lbl_ClosCash_New.Tag = "ClosCash_New"
        Me.lbl_ClosCash_New.Text = "FV&FC"
        '
        'lbl_AmtDeposInBnk
        '
        Me.lbl_AmtDeposInBnk.AutoSize = True
        Me.lbl_AmtDeposInBnk.Location = New System.Drawing.Point(199, 44)
        Me.lbl_AmtDeposInBnk.Name = "lbl_AmtDeposInBnk"
        Me.lbl_AmtDeposInBnk.Size = New System.Drawing.Size(38, 14)
        Me.lbl_AmtDeposInBnk.TabIndex = 6
        Me.lbl_AmtDeposInBnk.Tag = "AmtDeposInBnk"
        Me.lbl_AmtDeposInBnk.Text = "FV&FC"
        '
        'lbl_PermtdPayments
        '
        Me.lbl_PermtdPayments.AutoSize = True
        Me.lbl_PermtdPayments.Location = New System.Drawing.Point(201, 75)
        Me.lbl_PermtdPayments.Name = "lbl_PermtdPayments"
        Me.lbl_PermtdPayments.Size = New System.Drawing.Size(38, 14)
        Me.lbl_PermtdPayments.TabIndex = 6
        Me.lbl_PermtdPayments.Tag = "PermtdPayments"
        Me.lbl_PermtdPayments.Text = "FV&FC"
        '
        'lbl_PermtdReceipt
        '
        Me.lbl_PermtdReceipt.AutoSize = True
        Me.lbl_PermtdReceipt.Location = New System.Drawing.Point(199, 106)
        Me.lbl_PermtdReceipt.Name = "lbl_PermtdReceipt"
        Me.lbl_PermtdReceipt.Size = New System.Drawing.Size(38, 14)
        Me.lbl_PermtdReceipt.TabIndex = 6
        Me.lbl_PermtdReceipt.Tag = "PermtdReceipt"
        Me.lbl_PermtdReceipt.Text = "FV&FC"
        '
        'txt_total_public_Issue
        '
        Me.txt_total_public_Issue.AutoSize = True
        Me.txt_total_public_Issue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt_total_public_Issue.Location = New System.Drawing.Point(181, -3)
        Me.txt_total_public_Issue.Name = "txt_total_public_Issue"
        Me.txt_total_public_Issue.Size = New System.Drawing.Size(38, 14)
        Me.txt_total_public_Issue.TabIndex = 5
        Me.txt_total_public_Issue.Text = "الاجمالــــى"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label13.Location = New System.Drawing.Point(41, 75)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 14)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "الدخابات"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label12.Location = New System.Drawing.Point(39, 106)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 14)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "المقبوضات"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(61, -3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(117, 14)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "خصم على اصدار اسهم الــخزينــة"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(33, 44)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 14)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "مبالغ مودعه فى البنوك ودر الصنـــدوق"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(99, -3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(79, 14)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "اخرى تحدد"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(79, -3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(98, 14)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "صافى حساب الارباح"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(62, -3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(117, 14)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "صافى التغيير فى الاسهم الخزينة"
        '
        'lbl_ClosCash_Old
        '
        Me.lbl_ClosCash_Old.AutoSize = True
        Me.lbl_ClosCash_Old.Location = New System.Drawing.Point(19, 13)
        Me.lbl_ClosCash_Old.Name = "lbl_ClosCash_Old"
        Me.lbl_ClosCash_Old.Size = New System.Drawing.Size(38, 14)
        Me.lbl_ClosCash_Old.TabIndex = 6
        Me.lbl_ClosCash_Old.Tag = "ClosCash_Old"
        Me.lbl_ClosCash_Old.Text = "FV&FC"
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(249, 183)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(110, 26)
        Me.btn_save.TabIndex = 22
        Me.btn_save.Text = "حفـــــظ"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(17, 183)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(110, 26)
        Me.btn_Close.TabIndex = 21
        Me.btn_Close.Text = "اغلاق"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'bkw_filldata
        '
        Me.bkw_filldata.WorkerSupportsCancellation = True
        '
        'frm_DetlSpecBnkNotes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(369, 216)
        Me.Controls.Add(Me.GradientPanel2)
        Me.KeyPreview = True
        Me.Name = "frm_DetlSpecBnkNotes"
        Me.Text = "تفاصيل الحسابات الخاصة بالبنوك"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GradientPanel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResDialog = New System.Windows.Forms.DialogResult()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_ClosCash_New As System.Windows.Forms.Label
    Friend WithEvents lbl_AmtDeposInBnk As System.Windows.Forms.Label
    Friend WithEvents lbl_PermtdPayments As System.Windows.Forms.Label
    Friend WithEvents lbl_PermtdReceipt As System.Windows.Forms.Label
    Friend WithEvents txt_total_public_Issue As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbl_ClosCash_Old As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents txt_Tot_ClosCash_New As WebControl.WebTextBox
    Friend WithEvents txt_Tot_AmtDeposInBnk As WebControl.WebTextBox
    Friend WithEvents txt_Tot_PermtdPayments As WebControl.WebTextBox
    Friend WithEvents txt_Tot_PermtdReceipt As WebControl.WebTextBox
    Friend WithEvents txt_Tot_ClosCash_Old As WebControl.WebTextBox
    Friend WithEvents txt_OtherDn_ClosCash_New As WebControl.WebTextBox
    Friend WithEvents txt_OtherDn_AmtDeposInBnk As WebControl.WebTextBox
    Friend WithEvents txt_OtherDn_PermtdPayments As WebControl.WebTextBox
    Friend WithEvents txt_OtherDn_PermtdReceipt As WebControl.WebTextBox
    Friend WithEvents txt_OtherDn_ClosCash_Old As WebControl.WebTextBox
    Friend WithEvents txt_SBN_ClosCash_New As WebControl.WebTextBox
    Friend WithEvents txt_SBN_AmtDeposInBnk As WebControl.WebTextBox
    Friend WithEvents txt_SBN_PermtdPayments As WebControl.WebTextBox
    Friend WithEvents txt_SBN_PermtdReceipt As WebControl.WebTextBox
    Friend WithEvents txt_SBN_ClosCash_Old As WebControl.WebTextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lbl_PageCaption As System.Windows.Forms.Label
    Friend WithEvents bkw_filldata As System.ComponentModel.BackgroundWorker
    Friend WithEvents btn_next As System.Windows.Forms.Button
    Friend WithEvents btn_Previous As System.Windows.Forms.Button
End Class
