<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_FinancialParameters_23ACA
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
        Me.GradientPanel1 = New UIComponents.GradientPanel
        Me.GradientPanel2 = New UIComponents.GradientPanel
        Me.bin_prev = New System.Windows.Forms.Button
        Me.btn_next = New System.Windows.Forms.Button
        Me.Label85 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl_earn_tot_earn_forgn_exchane = New System.Windows.Forms.Label
        Me.txt_band_debt_related_parties = New WebControl.WebTextBox
        Me.txt_grss_val_trans_related_parties = New WebControl.WebTextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.lbl_band_debt_related_parties = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lbl_proposed_dividen = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.lbl_proposed_dividen_percent = New System.Windows.Forms.Label
        Me.txt_proposed_dividen_percent = New WebControl.WebTextBox
        Me.txt_consumption_stores_spare_parts = New WebControl.WebTextBox
        Me.txt_rent_paid = New WebControl.WebTextBox
        Me.txt_reven_subs_grant_recvd_govt_auth = New WebControl.WebTextBox
        Me.txt_expend_forgn_curr = New WebControl.WebTextBox
        Me.txt_income_forgn_curr = New WebControl.WebTextBox
        Me.txt_earn_per_shr_diluted = New WebControl.WebTextBox
        Me.txt_earn_per_shr_basic = New WebControl.WebTextBox
        Me.txt_proposed_dividen = New WebControl.WebTextBox
        Me.lbl_grss_val_trans_related_parties = New System.Windows.Forms.Label
        Me.lbl_consumption_stores_spare_parts = New System.Windows.Forms.Label
        Me.lbl_rent_paid = New System.Windows.Forms.Label
        Me.lbl_reven_subs_grant_recvd_govt_auth = New System.Windows.Forms.Label
        Me.lbl_expend_forgn_curr = New System.Windows.Forms.Label
        Me.lbl_income_forgn_curr = New System.Windows.Forms.Label
        Me.lbl_earn_per_shr_diluted = New System.Windows.Forms.Label
        Me.lbl_earn_per_shr_basic = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btn_save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.bkw_filldata = New System.ComponentModel.BackgroundWorker
        Me.GradientPanel1.SuspendLayout()
        Me.GradientPanel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel1.Controls.Add(Me.GradientPanel2)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Rectangular
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(840, 420)
        Me.GradientPanel1.TabIndex = 5
        '
        'GradientPanel2
        '
        Me.GradientPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel2.Controls.Add(Me.bin_prev)
        Me.GradientPanel2.Controls.Add(Me.btn_next)
        Me.GradientPanel2.Controls.Add(Me.Label85)
        Me.GradientPanel2.Controls.Add(Me.GroupBox1)
        Me.GradientPanel2.Controls.Add(Me.Label2)
        Me.GradientPanel2.Controls.Add(Me.btn_save)
        Me.GradientPanel2.Controls.Add(Me.btn_Close)
        Me.GradientPanel2.CornerType = UIComponents.CornerType.Rectangular
        Me.GradientPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel2.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel2.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel2.Name = "GradientPanel2"
        Me.GradientPanel2.Size = New System.Drawing.Size(838, 418)
        Me.GradientPanel2.TabIndex = 5
        '
        'bin_prev
        '
        Me.bin_prev.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bin_prev.Image = Global.NORROTIA.My.Resources.Resources.left
        Me.bin_prev.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bin_prev.Location = New System.Drawing.Point(277, 389)
        Me.bin_prev.Name = "bin_prev"
        Me.bin_prev.Size = New System.Drawing.Size(45, 23)
        Me.bin_prev.TabIndex = 23
        Me.bin_prev.Text = "Prev"
        Me.bin_prev.UseVisualStyleBackColor = True
        '
        'btn_next
        '
        Me.btn_next.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_next.Image = Global.NORROTIA.My.Resources.Resources.right
        Me.btn_next.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_next.Location = New System.Drawing.Point(343, 389)
        Me.btn_next.Name = "btn_next"
        Me.btn_next.Size = New System.Drawing.Size(45, 23)
        Me.btn_next.TabIndex = 24
        Me.btn_next.Text = "Next"
        Me.btn_next.UseVisualStyleBackColor = True
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Green
        Me.Label85.Location = New System.Drawing.Point(160, 12)
        Me.Label85.Margin = New System.Windows.Forms.Padding(2, 4, 2, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(200, 16)
        Me.Label85.TabIndex = 2
        Me.Label85.Text = "Net earning/ losses from exchange"
        Me.Label85.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lbl_earn_tot_earn_forgn_exchane)
        Me.GroupBox1.Controls.Add(Me.txt_band_debt_related_parties)
        Me.GroupBox1.Controls.Add(Me.txt_grss_val_trans_related_parties)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.lbl_band_debt_related_parties)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.lbl_proposed_dividen)
        Me.GroupBox1.Controls.Add(Me.Label54)
        Me.GroupBox1.Controls.Add(Me.Label53)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.Label51)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label98)
        Me.GroupBox1.Controls.Add(Me.Label97)
        Me.GroupBox1.Controls.Add(Me.Label96)
        Me.GroupBox1.Controls.Add(Me.Label95)
        Me.GroupBox1.Controls.Add(Me.Label94)
        Me.GroupBox1.Controls.Add(Me.Label93)
        Me.GroupBox1.Controls.Add(Me.Label92)
        Me.GroupBox1.Controls.Add(Me.Label91)
        Me.GroupBox1.Controls.Add(Me.lbl_proposed_dividen_percent)
        Me.GroupBox1.Controls.Add(Me.txt_proposed_dividen_percent)
        Me.GroupBox1.Controls.Add(Me.txt_consumption_stores_spare_parts)
        Me.GroupBox1.Controls.Add(Me.txt_rent_paid)
        Me.GroupBox1.Controls.Add(Me.txt_reven_subs_grant_recvd_govt_auth)
        Me.GroupBox1.Controls.Add(Me.txt_expend_forgn_curr)
        Me.GroupBox1.Controls.Add(Me.txt_income_forgn_curr)
        Me.GroupBox1.Controls.Add(Me.txt_earn_per_shr_diluted)
        Me.GroupBox1.Controls.Add(Me.txt_earn_per_shr_basic)
        Me.GroupBox1.Controls.Add(Me.txt_proposed_dividen)
        Me.GroupBox1.Controls.Add(Me.lbl_grss_val_trans_related_parties)
        Me.GroupBox1.Controls.Add(Me.lbl_consumption_stores_spare_parts)
        Me.GroupBox1.Controls.Add(Me.lbl_rent_paid)
        Me.GroupBox1.Controls.Add(Me.lbl_reven_subs_grant_recvd_govt_auth)
        Me.GroupBox1.Controls.Add(Me.lbl_expend_forgn_curr)
        Me.GroupBox1.Controls.Add(Me.lbl_income_forgn_curr)
        Me.GroupBox1.Controls.Add(Me.lbl_earn_per_shr_diluted)
        Me.GroupBox1.Controls.Add(Me.lbl_earn_per_shr_basic)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 45)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(812, 330)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(543, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 16)
        Me.Label3.TabIndex = 21
        Me.Label3.Tag = "صافي مكاسب / خسارة صرف العملات الاجنبية"
        Me.Label3.Text = "Earning / losses from exchange"
        '
        'lbl_earn_tot_earn_forgn_exchane
        '
        Me.lbl_earn_tot_earn_forgn_exchane.AutoSize = True
        Me.lbl_earn_tot_earn_forgn_exchane.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_earn_tot_earn_forgn_exchane.ForeColor = System.Drawing.Color.Red
        Me.lbl_earn_tot_earn_forgn_exchane.Location = New System.Drawing.Point(543, 38)
        Me.lbl_earn_tot_earn_forgn_exchane.Name = "lbl_earn_tot_earn_forgn_exchane"
        Me.lbl_earn_tot_earn_forgn_exchane.Size = New System.Drawing.Size(15, 16)
        Me.lbl_earn_tot_earn_forgn_exchane.TabIndex = 19
        Me.lbl_earn_tot_earn_forgn_exchane.Tag = "صافي مكاسب / خسارة صرف العملات الاجنبية"
        Me.lbl_earn_tot_earn_forgn_exchane.Text = "Total net earning/ losses from exchange"
        '
        'txt_band_debt_related_parties
        '
        Me.txt_band_debt_related_parties.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_band_debt_related_parties.BackColor = System.Drawing.Color.White
        Me.txt_band_debt_related_parties.Backcolor1 = System.Drawing.Color.White
        Me.txt_band_debt_related_parties.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_band_debt_related_parties.ConnectToListView = False
        Me.txt_band_debt_related_parties.CustomInputTypeString = Nothing
        Me.txt_band_debt_related_parties.EnterColor = System.Drawing.Color.White
        Me.txt_band_debt_related_parties.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_band_debt_related_parties.EnterForeColor = System.Drawing.Color.Black
        Me.txt_band_debt_related_parties.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_band_debt_related_parties.ForeColor = System.Drawing.Color.Black
        Me.txt_band_debt_related_parties.HelpString = ""
        Me.txt_band_debt_related_parties.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Decimals
        Me.txt_band_debt_related_parties.IsValidated = False
        Me.txt_band_debt_related_parties.LeaveColor = System.Drawing.Color.White
        Me.txt_band_debt_related_parties.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_band_debt_related_parties.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_band_debt_related_parties.ListView = Nothing
        Me.txt_band_debt_related_parties.Location = New System.Drawing.Point(721, 190)
        Me.txt_band_debt_related_parties.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_band_debt_related_parties.MandatoryField = False
        Me.txt_band_debt_related_parties.Max = 0
        Me.txt_band_debt_related_parties.Min = 0
        Me.txt_band_debt_related_parties.Name = "txt_band_debt_related_parties"
        Me.txt_band_debt_related_parties.OnEnterBackMoveFocus = False
        Me.txt_band_debt_related_parties.OnLeftRightMoveFocus = False
        Me.txt_band_debt_related_parties.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Decimals
        Me.txt_band_debt_related_parties.RegularExpression = Nothing
        Me.txt_band_debt_related_parties.RegularExpressionErrorMessage = Nothing
        Me.txt_band_debt_related_parties.SearchColumnIndex = 0
        Me.txt_band_debt_related_parties.ShowHelp = False
        Me.txt_band_debt_related_parties.ShowMessage = False
        Me.txt_band_debt_related_parties.Size = New System.Drawing.Size(70, 23)
        Me.txt_band_debt_related_parties.TabIndex = 81
        Me.txt_band_debt_related_parties.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txt_grss_val_trans_related_parties
        '
        Me.txt_grss_val_trans_related_parties.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_grss_val_trans_related_parties.BackColor = System.Drawing.Color.White
        Me.txt_grss_val_trans_related_parties.Backcolor1 = System.Drawing.Color.White
        Me.txt_grss_val_trans_related_parties.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_grss_val_trans_related_parties.ConnectToListView = False
        Me.txt_grss_val_trans_related_parties.CustomInputTypeString = Nothing
        Me.txt_grss_val_trans_related_parties.EnterColor = System.Drawing.Color.White
        Me.txt_grss_val_trans_related_parties.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_grss_val_trans_related_parties.EnterForeColor = System.Drawing.Color.Black
        Me.txt_grss_val_trans_related_parties.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_grss_val_trans_related_parties.ForeColor = System.Drawing.Color.Black
        Me.txt_grss_val_trans_related_parties.HelpString = ""
        Me.txt_grss_val_trans_related_parties.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Decimals
        Me.txt_grss_val_trans_related_parties.IsValidated = False
        Me.txt_grss_val_trans_related_parties.LeaveColor = System.Drawing.Color.White
        Me.txt_grss_val_trans_related_parties.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_grss_val_trans_related_parties.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_grss_val_trans_related_parties.ListView = Nothing
        Me.txt_grss_val_trans_related_parties.Location = New System.Drawing.Point(721, 209)
        Me.txt_grss_val_trans_related_parties.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_grss_val_trans_related_parties.MandatoryField = False
        Me.txt_grss_val_trans_related_parties.Max = 0
        Me.txt_grss_val_trans_related_parties.Min = 0
        Me.txt_grss_val_trans_related_parties.Name = "txt_grss_val_trans_related_parties"
        Me.txt_grss_val_trans_related_parties.OnEnterBackMoveFocus = False
        Me.txt_grss_val_trans_related_parties.OnLeftRightMoveFocus = False
        Me.txt_grss_val_trans_related_parties.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Decimals
        Me.txt_grss_val_trans_related_parties.RegularExpression = Nothing
        Me.txt_grss_val_trans_related_parties.RegularExpressionErrorMessage = Nothing
        Me.txt_grss_val_trans_related_parties.SearchColumnIndex = 0
        Me.txt_grss_val_trans_related_parties.ShowHelp = False
        Me.txt_grss_val_trans_related_parties.ShowMessage = False
        Me.txt_grss_val_trans_related_parties.Size = New System.Drawing.Size(70, 23)
        Me.txt_grss_val_trans_related_parties.TabIndex = 84
        Me.txt_grss_val_trans_related_parties.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(543, 138)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 16)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Due to bank & related parties"
        '
        'lbl_band_debt_related_parties
        '
        Me.lbl_band_debt_related_parties.AutoSize = True
        Me.lbl_band_debt_related_parties.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_band_debt_related_parties.Location = New System.Drawing.Point(543, 197)
        Me.lbl_band_debt_related_parties.Name = "lbl_band_debt_related_parties"
        Me.lbl_band_debt_related_parties.Size = New System.Drawing.Size(15, 16)
        Me.lbl_band_debt_related_parties.TabIndex = 63
        Me.lbl_band_debt_related_parties.Tag = "الديون المعدومة من الاطراف ذات العلاقة"
        Me.lbl_band_debt_related_parties.Text = "Bad debts  from related parties"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(543, 158)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 16)
        Me.Label11.TabIndex = 46
        Me.Label11.Tag = "الايجارات المدفوعة خلال العام"
        Me.Label11.Text = "Rent Paid during the year"
        '
        'lbl_proposed_dividen
        '
        Me.lbl_proposed_dividen.AutoSize = True
        Me.lbl_proposed_dividen.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_proposed_dividen.Location = New System.Drawing.Point(543, 18)
        Me.lbl_proposed_dividen.Name = "lbl_proposed_dividen"
        Me.lbl_proposed_dividen.Size = New System.Drawing.Size(15, 16)
        Me.lbl_proposed_dividen.TabIndex = 52
        Me.lbl_proposed_dividen.Tag = "اقتراح توزيع ارباح"
        Me.lbl_proposed_dividen.Text = "Proposed dividend"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Red
        Me.Label54.Location = New System.Drawing.Point(17, 9)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(105, 16)
        Me.Label54.TabIndex = 24
        Me.Label54.Text = "Profit & Loss "
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Red
        Me.Label53.Location = New System.Drawing.Point(247, 11)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(262, 16)
        Me.Label53.TabIndex = 23
        Me.Label53.Text = "Balance Sheet (Statement of Financial Position)"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Red
        Me.Label52.Location = New System.Drawing.Point(276, 173)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(12, 16)
        Me.Label52.TabIndex = 22
        Me.Label52.Text = "Profit & Loss "
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Red
        Me.Label51.Location = New System.Drawing.Point(276, 135)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(12, 16)
        Me.Label51.TabIndex = 20
        Me.Label51.Text = "Profit & Loss "
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Red
        Me.Label50.Location = New System.Drawing.Point(276, 116)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(12, 16)
        Me.Label50.TabIndex = 26
        Me.Label50.Text = "Profit & Loss "
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Red
        Me.Label49.Location = New System.Drawing.Point(247, 11)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(262, 16)
        Me.Label49.TabIndex = 31
        Me.Label49.Text = "Balance Sheet (Statement of Financial Position)"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Red
        Me.Label48.Location = New System.Drawing.Point(276, 97)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(12, 16)
        Me.Label48.TabIndex = 32
        Me.Label48.Text = "Profit & Loss "
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Red
        Me.Label47.Location = New System.Drawing.Point(276, 211)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(0, 16)
        Me.Label47.TabIndex = 33
        Me.Label47.Text = "Profit & Loss "
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Red
        Me.Label37.Location = New System.Drawing.Point(9, 5)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(105, 16)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "Profit & Loss "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(543, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 16)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Wages , benefits to employees  and their dependents"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(276, 192)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(0, 16)
        Me.Label98.TabIndex = 7
        Me.Label98.Text = "Dividend income with related parties"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(276, 154)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(0, 16)
        Me.Label97.TabIndex = 3
        Me.Label97.Text = "Dividend Income with third parties"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(476, 154)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(0, 16)
        Me.Label96.TabIndex = 4
        Me.Label96.Text = "Insurance paid with related parties"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(276, 154)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(0, 16)
        Me.Label95.TabIndex = 12
        Me.Label95.Tag = "العمولات المدفوعة مع اطراف ذات علاقة"
        Me.Label95.Text = "Commission paid with related parties"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(276, 154)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(0, 16)
        Me.Label94.TabIndex = 13
        Me.Label94.Tag = "العمولات المدفوعة مع اطراف ثالثة "
        Me.Label94.Text = "Commission paid with third parties"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(276, 154)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(0, 16)
        Me.Label93.TabIndex = 16
        Me.Label93.Text = "Insurance paid with third parties"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(276, 154)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(0, 16)
        Me.Label92.TabIndex = 18
        Me.Label92.Text = "Capital losses & extraordinary losses"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(476, 154)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(0, 16)
        Me.Label91.TabIndex = 19
        Me.Label91.Text = "Capital gains & extraordinary gains"
        '
        'lbl_proposed_dividen_percent
        '
        Me.lbl_proposed_dividen_percent.AutoSize = True
        Me.lbl_proposed_dividen_percent.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_proposed_dividen_percent.Location = New System.Drawing.Point(543, 234)
        Me.lbl_proposed_dividen_percent.Name = "lbl_proposed_dividen_percent"
        Me.lbl_proposed_dividen_percent.Size = New System.Drawing.Size(15, 16)
        Me.lbl_proposed_dividen_percent.TabIndex = 9
        Me.lbl_proposed_dividen_percent.Tag = "نسبة الارباح الموزعة%"
        Me.lbl_proposed_dividen_percent.Text = "Proposed Dividend in (%)"
        '
        'txt_proposed_dividen_percent
        '
        Me.txt_proposed_dividen_percent.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_proposed_dividen_percent.BackColor = System.Drawing.Color.White
        Me.txt_proposed_dividen_percent.Backcolor1 = System.Drawing.Color.White
        Me.txt_proposed_dividen_percent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_proposed_dividen_percent.ConnectToListView = False
        Me.txt_proposed_dividen_percent.CustomInputTypeString = Nothing
        Me.txt_proposed_dividen_percent.EnterColor = System.Drawing.Color.White
        Me.txt_proposed_dividen_percent.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_proposed_dividen_percent.EnterForeColor = System.Drawing.Color.Black
        Me.txt_proposed_dividen_percent.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_proposed_dividen_percent.ForeColor = System.Drawing.Color.Black
        Me.txt_proposed_dividen_percent.HelpString = ""
        Me.txt_proposed_dividen_percent.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Decimals
        Me.txt_proposed_dividen_percent.IsValidated = False
        Me.txt_proposed_dividen_percent.LeaveColor = System.Drawing.Color.White
        Me.txt_proposed_dividen_percent.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_proposed_dividen_percent.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_proposed_dividen_percent.ListView = Nothing
        Me.txt_proposed_dividen_percent.Location = New System.Drawing.Point(716, 230)
        Me.txt_proposed_dividen_percent.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_proposed_dividen_percent.MandatoryField = False
        Me.txt_proposed_dividen_percent.Max = 0
        Me.txt_proposed_dividen_percent.Min = 0
        Me.txt_proposed_dividen_percent.Name = "txt_proposed_dividen_percent"
        Me.txt_proposed_dividen_percent.OnEnterBackMoveFocus = False
        Me.txt_proposed_dividen_percent.OnLeftRightMoveFocus = False
        Me.txt_proposed_dividen_percent.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Decimals
        Me.txt_proposed_dividen_percent.RegularExpression = Nothing
        Me.txt_proposed_dividen_percent.RegularExpressionErrorMessage = Nothing
        Me.txt_proposed_dividen_percent.SearchColumnIndex = 0
        Me.txt_proposed_dividen_percent.ShowHelp = False
        Me.txt_proposed_dividen_percent.ShowMessage = False
        Me.txt_proposed_dividen_percent.Size = New System.Drawing.Size(75, 23)
        Me.txt_proposed_dividen_percent.TabIndex = 83
        Me.txt_proposed_dividen_percent.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txt_consumption_stores_spare_parts
        '
        Me.txt_consumption_stores_spare_parts.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_consumption_stores_spare_parts.BackColor = System.Drawing.Color.White
        Me.txt_consumption_stores_spare_parts.Backcolor1 = System.Drawing.Color.White
        Me.txt_consumption_stores_spare_parts.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_consumption_stores_spare_parts.ConnectToListView = False
        Me.txt_consumption_stores_spare_parts.CustomInputTypeString = Nothing
        Me.txt_consumption_stores_spare_parts.EnterColor = System.Drawing.Color.White
        Me.txt_consumption_stores_spare_parts.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_consumption_stores_spare_parts.EnterForeColor = System.Drawing.Color.Black
        Me.txt_consumption_stores_spare_parts.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_consumption_stores_spare_parts.ForeColor = System.Drawing.Color.Black
        Me.txt_consumption_stores_spare_parts.HelpString = ""
        Me.txt_consumption_stores_spare_parts.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Decimals
        Me.txt_consumption_stores_spare_parts.IsValidated = False
        Me.txt_consumption_stores_spare_parts.LeaveColor = System.Drawing.Color.White
        Me.txt_consumption_stores_spare_parts.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_consumption_stores_spare_parts.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_consumption_stores_spare_parts.ListView = Nothing
        Me.txt_consumption_stores_spare_parts.Location = New System.Drawing.Point(716, 172)
        Me.txt_consumption_stores_spare_parts.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_consumption_stores_spare_parts.MandatoryField = False
        Me.txt_consumption_stores_spare_parts.Max = 0
        Me.txt_consumption_stores_spare_parts.Min = 0
        Me.txt_consumption_stores_spare_parts.Name = "txt_consumption_stores_spare_parts"
        Me.txt_consumption_stores_spare_parts.OnEnterBackMoveFocus = False
        Me.txt_consumption_stores_spare_parts.OnLeftRightMoveFocus = False
        Me.txt_consumption_stores_spare_parts.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Decimals
        Me.txt_consumption_stores_spare_parts.RegularExpression = Nothing
        Me.txt_consumption_stores_spare_parts.RegularExpressionErrorMessage = Nothing
        Me.txt_consumption_stores_spare_parts.SearchColumnIndex = 0
        Me.txt_consumption_stores_spare_parts.ShowHelp = False
        Me.txt_consumption_stores_spare_parts.ShowMessage = False
        Me.txt_consumption_stores_spare_parts.Size = New System.Drawing.Size(75, 23)
        Me.txt_consumption_stores_spare_parts.TabIndex = 79
        Me.txt_consumption_stores_spare_parts.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txt_rent_paid
        '
        Me.txt_rent_paid.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_rent_paid.BackColor = System.Drawing.Color.White
        Me.txt_rent_paid.Backcolor1 = System.Drawing.Color.White
        Me.txt_rent_paid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_rent_paid.ConnectToListView = False
        Me.txt_rent_paid.CustomInputTypeString = Nothing
        Me.txt_rent_paid.EnterColor = System.Drawing.Color.White
        Me.txt_rent_paid.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_rent_paid.EnterForeColor = System.Drawing.Color.Black
        Me.txt_rent_paid.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_rent_paid.ForeColor = System.Drawing.Color.Black
        Me.txt_rent_paid.HelpString = ""
        Me.txt_rent_paid.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Decimals
        Me.txt_rent_paid.IsValidated = False
        Me.txt_rent_paid.LeaveColor = System.Drawing.Color.White
        Me.txt_rent_paid.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_rent_paid.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_rent_paid.ListView = Nothing
        Me.txt_rent_paid.Location = New System.Drawing.Point(716, 152)
        Me.txt_rent_paid.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_rent_paid.MandatoryField = False
        Me.txt_rent_paid.Max = 0
        Me.txt_rent_paid.Min = 0
        Me.txt_rent_paid.Name = "txt_rent_paid"
        Me.txt_rent_paid.OnEnterBackMoveFocus = False
        Me.txt_rent_paid.OnLeftRightMoveFocus = False
        Me.txt_rent_paid.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Decimals
        Me.txt_rent_paid.RegularExpression = Nothing
        Me.txt_rent_paid.RegularExpressionErrorMessage = Nothing
        Me.txt_rent_paid.SearchColumnIndex = 0
        Me.txt_rent_paid.ShowHelp = False
        Me.txt_rent_paid.ShowMessage = False
        Me.txt_rent_paid.Size = New System.Drawing.Size(75, 23)
        Me.txt_rent_paid.TabIndex = 77
        Me.txt_rent_paid.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txt_reven_subs_grant_recvd_govt_auth
        '
        Me.txt_reven_subs_grant_recvd_govt_auth.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_reven_subs_grant_recvd_govt_auth.BackColor = System.Drawing.Color.White
        Me.txt_reven_subs_grant_recvd_govt_auth.Backcolor1 = System.Drawing.Color.White
        Me.txt_reven_subs_grant_recvd_govt_auth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_reven_subs_grant_recvd_govt_auth.ConnectToListView = False
        Me.txt_reven_subs_grant_recvd_govt_auth.CustomInputTypeString = Nothing
        Me.txt_reven_subs_grant_recvd_govt_auth.EnterColor = System.Drawing.Color.White
        Me.txt_reven_subs_grant_recvd_govt_auth.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_reven_subs_grant_recvd_govt_auth.EnterForeColor = System.Drawing.Color.Black
        Me.txt_reven_subs_grant_recvd_govt_auth.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_reven_subs_grant_recvd_govt_auth.ForeColor = System.Drawing.Color.Black
        Me.txt_reven_subs_grant_recvd_govt_auth.HelpString = ""
        Me.txt_reven_subs_grant_recvd_govt_auth.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Decimals
        Me.txt_reven_subs_grant_recvd_govt_auth.IsValidated = False
        Me.txt_reven_subs_grant_recvd_govt_auth.LeaveColor = System.Drawing.Color.White
        Me.txt_reven_subs_grant_recvd_govt_auth.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_reven_subs_grant_recvd_govt_auth.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_reven_subs_grant_recvd_govt_auth.ListView = Nothing
        Me.txt_reven_subs_grant_recvd_govt_auth.Location = New System.Drawing.Point(716, 113)
        Me.txt_reven_subs_grant_recvd_govt_auth.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_reven_subs_grant_recvd_govt_auth.MandatoryField = False
        Me.txt_reven_subs_grant_recvd_govt_auth.Max = 0
        Me.txt_reven_subs_grant_recvd_govt_auth.Min = 0
        Me.txt_reven_subs_grant_recvd_govt_auth.Name = "txt_reven_subs_grant_recvd_govt_auth"
        Me.txt_reven_subs_grant_recvd_govt_auth.OnEnterBackMoveFocus = False
        Me.txt_reven_subs_grant_recvd_govt_auth.OnLeftRightMoveFocus = False
        Me.txt_reven_subs_grant_recvd_govt_auth.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Decimals
        Me.txt_reven_subs_grant_recvd_govt_auth.RegularExpression = Nothing
        Me.txt_reven_subs_grant_recvd_govt_auth.RegularExpressionErrorMessage = Nothing
        Me.txt_reven_subs_grant_recvd_govt_auth.SearchColumnIndex = 0
        Me.txt_reven_subs_grant_recvd_govt_auth.ShowHelp = False
        Me.txt_reven_subs_grant_recvd_govt_auth.ShowMessage = False
        Me.txt_reven_subs_grant_recvd_govt_auth.Size = New System.Drawing.Size(75, 23)
        Me.txt_reven_subs_grant_recvd_govt_auth.TabIndex = 75
        Me.txt_reven_subs_grant_recvd_govt_auth.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txt_expend_forgn_curr
        '
        Me.txt_expend_forgn_curr.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_expend_forgn_curr.BackColor = System.Drawing.Color.LightGray
        Me.txt_expend_forgn_curr.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_expend_forgn_curr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_expend_forgn_curr.ConnectToListView = False
        Me.txt_expend_forgn_curr.CustomInputTypeString = Nothing
        Me.txt_expend_forgn_curr.EnterColor = System.Drawing.Color.White
        Me.txt_expend_forgn_curr.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_expend_forgn_curr.EnterForeColor = System.Drawing.Color.Black
        Me.txt_expend_forgn_curr.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_expend_forgn_curr.ForeColor = System.Drawing.Color.Black
        Me.txt_expend_forgn_curr.HelpString = ""
        Me.txt_expend_forgn_curr.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Decimals
        Me.txt_expend_forgn_curr.IsValidated = False
        Me.txt_expend_forgn_curr.LeaveColor = System.Drawing.Color.White
        Me.txt_expend_forgn_curr.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_expend_forgn_curr.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_expend_forgn_curr.ListView = Nothing
        Me.txt_expend_forgn_curr.Location = New System.Drawing.Point(716, 93)
        Me.txt_expend_forgn_curr.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_expend_forgn_curr.MandatoryField = False
        Me.txt_expend_forgn_curr.Max = 0
        Me.txt_expend_forgn_curr.Min = 0
        Me.txt_expend_forgn_curr.Name = "txt_expend_forgn_curr"
        Me.txt_expend_forgn_curr.OnEnterBackMoveFocus = False
        Me.txt_expend_forgn_curr.OnLeftRightMoveFocus = False
        Me.txt_expend_forgn_curr.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Decimals
        Me.txt_expend_forgn_curr.ReadOnly = True
        Me.txt_expend_forgn_curr.RegularExpression = Nothing
        Me.txt_expend_forgn_curr.RegularExpressionErrorMessage = Nothing
        Me.txt_expend_forgn_curr.SearchColumnIndex = 0
        Me.txt_expend_forgn_curr.ShowHelp = False
        Me.txt_expend_forgn_curr.ShowMessage = False
        Me.txt_expend_forgn_curr.Size = New System.Drawing.Size(75, 23)
        Me.txt_expend_forgn_curr.TabIndex = 73
        Me.txt_expend_forgn_curr.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txt_income_forgn_curr
        '
        Me.txt_income_forgn_curr.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_income_forgn_curr.BackColor = System.Drawing.Color.LightGray
        Me.txt_income_forgn_curr.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_income_forgn_curr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_income_forgn_curr.ConnectToListView = False
        Me.txt_income_forgn_curr.CustomInputTypeString = Nothing
        Me.txt_income_forgn_curr.EnterColor = System.Drawing.Color.White
        Me.txt_income_forgn_curr.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_income_forgn_curr.EnterForeColor = System.Drawing.Color.Black
        Me.txt_income_forgn_curr.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_income_forgn_curr.ForeColor = System.Drawing.Color.Black
        Me.txt_income_forgn_curr.HelpString = ""
        Me.txt_income_forgn_curr.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Decimals
        Me.txt_income_forgn_curr.IsValidated = False
        Me.txt_income_forgn_curr.LeaveColor = System.Drawing.Color.White
        Me.txt_income_forgn_curr.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_income_forgn_curr.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_income_forgn_curr.ListView = Nothing
        Me.txt_income_forgn_curr.Location = New System.Drawing.Point(716, 74)
        Me.txt_income_forgn_curr.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_income_forgn_curr.MandatoryField = False
        Me.txt_income_forgn_curr.Max = 0
        Me.txt_income_forgn_curr.Min = 0
        Me.txt_income_forgn_curr.Name = "txt_income_forgn_curr"
        Me.txt_income_forgn_curr.OnEnterBackMoveFocus = False
        Me.txt_income_forgn_curr.OnLeftRightMoveFocus = False
        Me.txt_income_forgn_curr.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Decimals
        Me.txt_income_forgn_curr.ReadOnly = True
        Me.txt_income_forgn_curr.RegularExpression = Nothing
        Me.txt_income_forgn_curr.RegularExpressionErrorMessage = Nothing
        Me.txt_income_forgn_curr.SearchColumnIndex = 0
        Me.txt_income_forgn_curr.ShowHelp = False
        Me.txt_income_forgn_curr.ShowMessage = False
        Me.txt_income_forgn_curr.Size = New System.Drawing.Size(75, 23)
        Me.txt_income_forgn_curr.TabIndex = 71
        Me.txt_income_forgn_curr.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txt_earn_per_shr_diluted
        '
        Me.txt_earn_per_shr_diluted.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_earn_per_shr_diluted.BackColor = System.Drawing.Color.LightGray
        Me.txt_earn_per_shr_diluted.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_earn_per_shr_diluted.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_earn_per_shr_diluted.ConnectToListView = False
        Me.txt_earn_per_shr_diluted.CustomInputTypeString = Nothing
        Me.txt_earn_per_shr_diluted.EnterColor = System.Drawing.Color.White
        Me.txt_earn_per_shr_diluted.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_earn_per_shr_diluted.EnterForeColor = System.Drawing.Color.Black
        Me.txt_earn_per_shr_diluted.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_earn_per_shr_diluted.ForeColor = System.Drawing.Color.Black
        Me.txt_earn_per_shr_diluted.HelpString = ""
        Me.txt_earn_per_shr_diluted.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Decimals
        Me.txt_earn_per_shr_diluted.IsValidated = False
        Me.txt_earn_per_shr_diluted.LeaveColor = System.Drawing.Color.White
        Me.txt_earn_per_shr_diluted.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_earn_per_shr_diluted.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_earn_per_shr_diluted.ListView = Nothing
        Me.txt_earn_per_shr_diluted.Location = New System.Drawing.Point(716, 53)
        Me.txt_earn_per_shr_diluted.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_earn_per_shr_diluted.MandatoryField = False
        Me.txt_earn_per_shr_diluted.Max = 0
        Me.txt_earn_per_shr_diluted.Min = 0
        Me.txt_earn_per_shr_diluted.Name = "txt_earn_per_shr_diluted"
        Me.txt_earn_per_shr_diluted.OnEnterBackMoveFocus = False
        Me.txt_earn_per_shr_diluted.OnLeftRightMoveFocus = False
        Me.txt_earn_per_shr_diluted.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Decimals
        Me.txt_earn_per_shr_diluted.RegularExpression = Nothing
        Me.txt_earn_per_shr_diluted.RegularExpressionErrorMessage = Nothing
        Me.txt_earn_per_shr_diluted.SearchColumnIndex = 0
        Me.txt_earn_per_shr_diluted.ShowHelp = False
        Me.txt_earn_per_shr_diluted.ShowMessage = False
        Me.txt_earn_per_shr_diluted.Size = New System.Drawing.Size(75, 23)
        Me.txt_earn_per_shr_diluted.TabIndex = 69
        Me.txt_earn_per_shr_diluted.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txt_earn_per_shr_basic
        '
        Me.txt_earn_per_shr_basic.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_earn_per_shr_basic.BackColor = System.Drawing.Color.LightGray
        Me.txt_earn_per_shr_basic.Backcolor1 = System.Drawing.Color.LightGray
        Me.txt_earn_per_shr_basic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_earn_per_shr_basic.ConnectToListView = False
        Me.txt_earn_per_shr_basic.CustomInputTypeString = Nothing
        Me.txt_earn_per_shr_basic.EnterColor = System.Drawing.Color.White
        Me.txt_earn_per_shr_basic.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_earn_per_shr_basic.EnterForeColor = System.Drawing.Color.Black
        Me.txt_earn_per_shr_basic.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_earn_per_shr_basic.ForeColor = System.Drawing.Color.Black
        Me.txt_earn_per_shr_basic.HelpString = ""
        Me.txt_earn_per_shr_basic.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Decimals
        Me.txt_earn_per_shr_basic.IsValidated = False
        Me.txt_earn_per_shr_basic.LeaveColor = System.Drawing.Color.White
        Me.txt_earn_per_shr_basic.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_earn_per_shr_basic.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_earn_per_shr_basic.ListView = Nothing
        Me.txt_earn_per_shr_basic.Location = New System.Drawing.Point(716, 33)
        Me.txt_earn_per_shr_basic.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_earn_per_shr_basic.MandatoryField = False
        Me.txt_earn_per_shr_basic.Max = 0
        Me.txt_earn_per_shr_basic.Min = 0
        Me.txt_earn_per_shr_basic.Name = "txt_earn_per_shr_basic"
        Me.txt_earn_per_shr_basic.OnEnterBackMoveFocus = False
        Me.txt_earn_per_shr_basic.OnLeftRightMoveFocus = False
        Me.txt_earn_per_shr_basic.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Decimals
        Me.txt_earn_per_shr_basic.RegularExpression = Nothing
        Me.txt_earn_per_shr_basic.RegularExpressionErrorMessage = Nothing
        Me.txt_earn_per_shr_basic.SearchColumnIndex = 0
        Me.txt_earn_per_shr_basic.ShowHelp = False
        Me.txt_earn_per_shr_basic.ShowMessage = False
        Me.txt_earn_per_shr_basic.Size = New System.Drawing.Size(75, 23)
        Me.txt_earn_per_shr_basic.TabIndex = 67
        Me.txt_earn_per_shr_basic.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txt_proposed_dividen
        '
        Me.txt_proposed_dividen.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.None
        Me.txt_proposed_dividen.BackColor = System.Drawing.Color.White
        Me.txt_proposed_dividen.Backcolor1 = System.Drawing.Color.White
        Me.txt_proposed_dividen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_proposed_dividen.ConnectToListView = False
        Me.txt_proposed_dividen.CustomInputTypeString = Nothing
        Me.txt_proposed_dividen.EnterColor = System.Drawing.Color.White
        Me.txt_proposed_dividen.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_proposed_dividen.EnterForeColor = System.Drawing.Color.Black
        Me.txt_proposed_dividen.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_proposed_dividen.ForeColor = System.Drawing.Color.Black
        Me.txt_proposed_dividen.HelpString = ""
        Me.txt_proposed_dividen.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Decimals
        Me.txt_proposed_dividen.IsValidated = False
        Me.txt_proposed_dividen.LeaveColor = System.Drawing.Color.White
        Me.txt_proposed_dividen.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_proposed_dividen.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_proposed_dividen.ListView = Nothing
        Me.txt_proposed_dividen.Location = New System.Drawing.Point(716, 14)
        Me.txt_proposed_dividen.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_proposed_dividen.MandatoryField = False
        Me.txt_proposed_dividen.Max = 0
        Me.txt_proposed_dividen.Min = 0
        Me.txt_proposed_dividen.Name = "txt_proposed_dividen"
        Me.txt_proposed_dividen.OnEnterBackMoveFocus = False
        Me.txt_proposed_dividen.OnLeftRightMoveFocus = False
        Me.txt_proposed_dividen.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.Decimals
        Me.txt_proposed_dividen.RegularExpression = Nothing
        Me.txt_proposed_dividen.RegularExpressionErrorMessage = Nothing
        Me.txt_proposed_dividen.SearchColumnIndex = 0
        Me.txt_proposed_dividen.ShowHelp = False
        Me.txt_proposed_dividen.ShowMessage = False
        Me.txt_proposed_dividen.Size = New System.Drawing.Size(75, 23)
        Me.txt_proposed_dividen.TabIndex = 65
        Me.txt_proposed_dividen.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'lbl_grss_val_trans_related_parties
        '
        Me.lbl_grss_val_trans_related_parties.AutoSize = True
        Me.lbl_grss_val_trans_related_parties.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_grss_val_trans_related_parties.Location = New System.Drawing.Point(543, 212)
        Me.lbl_grss_val_trans_related_parties.Name = "lbl_grss_val_trans_related_parties"
        Me.lbl_grss_val_trans_related_parties.Size = New System.Drawing.Size(162, 16)
        Me.lbl_grss_val_trans_related_parties.TabIndex = 64
        Me.lbl_grss_val_trans_related_parties.Tag = "بيان اجمالي لكافة المعاملات مع الاطراف ذات العلاقة خلال العام"
        Me.lbl_grss_val_trans_related_parties.Text = "Statement of all related parties"
        '
        'lbl_consumption_stores_spare_parts
        '
        Me.lbl_consumption_stores_spare_parts.AutoSize = True
        Me.lbl_consumption_stores_spare_parts.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_consumption_stores_spare_parts.Location = New System.Drawing.Point(543, 174)
        Me.lbl_consumption_stores_spare_parts.Name = "lbl_consumption_stores_spare_parts"
        Me.lbl_consumption_stores_spare_parts.Size = New System.Drawing.Size(15, 16)
        Me.lbl_consumption_stores_spare_parts.TabIndex = 62
        Me.lbl_consumption_stores_spare_parts.Tag = "قيمة المواد الخام ومواد التعبئة وقطع الغيار المستهلكة"
        Me.lbl_consumption_stores_spare_parts.Text = "Consumpion of stores and spare parts"
        '
        'lbl_rent_paid
        '
        Me.lbl_rent_paid.AutoSize = True
        Me.lbl_rent_paid.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_rent_paid.Location = New System.Drawing.Point(543, 155)
        Me.lbl_rent_paid.Name = "lbl_rent_paid"
        Me.lbl_rent_paid.Size = New System.Drawing.Size(15, 16)
        Me.lbl_rent_paid.TabIndex = 61
        Me.lbl_rent_paid.Tag = "الايجار المدفوع خلال العام"
        Me.lbl_rent_paid.Text = "Rent paid during the year"
        '
        'lbl_reven_subs_grant_recvd_govt_auth
        '
        Me.lbl_reven_subs_grant_recvd_govt_auth.AutoSize = True
        Me.lbl_reven_subs_grant_recvd_govt_auth.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_reven_subs_grant_recvd_govt_auth.Location = New System.Drawing.Point(543, 116)
        Me.lbl_reven_subs_grant_recvd_govt_auth.Name = "lbl_reven_subs_grant_recvd_govt_auth"
        Me.lbl_reven_subs_grant_recvd_govt_auth.Size = New System.Drawing.Size(15, 16)
        Me.lbl_reven_subs_grant_recvd_govt_auth.TabIndex = 60
        Me.lbl_reven_subs_grant_recvd_govt_auth.Tag = "الاعانات والمنح المقبوضة من السلطات الرسمية الحكومية"
        Me.lbl_reven_subs_grant_recvd_govt_auth.Text = "Revenues, subsidies, grant recevied from government authorities"
        '
        'lbl_expend_forgn_curr
        '
        Me.lbl_expend_forgn_curr.AutoSize = True
        Me.lbl_expend_forgn_curr.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_expend_forgn_curr.Location = New System.Drawing.Point(543, 97)
        Me.lbl_expend_forgn_curr.Name = "lbl_expend_forgn_curr"
        Me.lbl_expend_forgn_curr.Size = New System.Drawing.Size(15, 16)
        Me.lbl_expend_forgn_curr.TabIndex = 48
        Me.lbl_expend_forgn_curr.Tag = "المصاريف المقيدة بعملة اجنبية"
        Me.lbl_expend_forgn_curr.Text = "Expenditure denominated in foreign currency"
        '
        'lbl_income_forgn_curr
        '
        Me.lbl_income_forgn_curr.AutoSize = True
        Me.lbl_income_forgn_curr.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_income_forgn_curr.Location = New System.Drawing.Point(543, 78)
        Me.lbl_income_forgn_curr.Name = "lbl_income_forgn_curr"
        Me.lbl_income_forgn_curr.Size = New System.Drawing.Size(15, 16)
        Me.lbl_income_forgn_curr.TabIndex = 58
        Me.lbl_income_forgn_curr.Tag = "الايرادات المقيدة بعملة اجنبية"
        Me.lbl_income_forgn_curr.Text = "Income denominated in foreign currency"
        '
        'lbl_earn_per_shr_diluted
        '
        Me.lbl_earn_per_shr_diluted.AutoSize = True
        Me.lbl_earn_per_shr_diluted.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_earn_per_shr_diluted.Location = New System.Drawing.Point(543, 57)
        Me.lbl_earn_per_shr_diluted.Name = "lbl_earn_per_shr_diluted"
        Me.lbl_earn_per_shr_diluted.Size = New System.Drawing.Size(15, 16)
        Me.lbl_earn_per_shr_diluted.TabIndex = 56
        Me.lbl_earn_per_shr_diluted.Tag = "نصيب السهم من صافي ربح السنة (معدل)"
        Me.lbl_earn_per_shr_diluted.Text = "Earning per share - diluted"
        '
        'lbl_earn_per_shr_basic
        '
        Me.lbl_earn_per_shr_basic.AutoSize = True
        Me.lbl_earn_per_shr_basic.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_earn_per_shr_basic.Location = New System.Drawing.Point(543, 36)
        Me.lbl_earn_per_shr_basic.Name = "lbl_earn_per_shr_basic"
        Me.lbl_earn_per_shr_basic.Size = New System.Drawing.Size(15, 16)
        Me.lbl_earn_per_shr_basic.TabIndex = 54
        Me.lbl_earn_per_shr_basic.Tag = "نصيب السهم من صافي ربح السنة (اساسي)"
        Me.lbl_earn_per_shr_basic.Text = "Earning per share - basic"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(13, 12)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 4, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Financial Parameters"
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(636, 389)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(95, 22)
        Me.btn_save.TabIndex = 25
        Me.btn_save.Text = "     Save"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(736, 389)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(89, 22)
        Me.btn_Close.TabIndex = 26
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'bkw_filldata
        '
        Me.bkw_filldata.WorkerSupportsCancellation = True
        '
        'frm_FinancialParameters_23ACA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(840, 420)
        Me.Controls.Add(Me.GradientPanel1)
        Me.KeyPreview = True
        Me.Name = "frm_FinancialParameters_23ACA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Financial Parameters"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel2.ResumeLayout(False)
        Me.GradientPanel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_proposed_dividen_percent As WebControl.WebTextBox
    Friend WithEvents txt_consumption_stores_spare_parts As WebControl.WebTextBox
    Friend WithEvents txt_rent_paid As WebControl.WebTextBox
    Friend WithEvents txt_reven_subs_grant_recvd_govt_auth As WebControl.WebTextBox
    Friend WithEvents txt_expend_forgn_curr As WebControl.WebTextBox
    Friend WithEvents txt_income_forgn_curr As WebControl.WebTextBox
    Friend WithEvents txt_earn_per_shr_diluted As WebControl.WebTextBox
    Friend WithEvents txt_earn_per_shr_basic As WebControl.WebTextBox
    Friend WithEvents txt_proposed_dividen As WebControl.WebTextBox
    Friend WithEvents lbl_grss_val_trans_related_parties As System.Windows.Forms.Label
    Friend WithEvents lbl_consumption_stores_spare_parts As System.Windows.Forms.Label
    Friend WithEvents lbl_rent_paid As System.Windows.Forms.Label
    Friend WithEvents lbl_reven_subs_grant_recvd_govt_auth As System.Windows.Forms.Label
    Friend WithEvents lbl_income_forgn_curr As System.Windows.Forms.Label
    Friend WithEvents lbl_earn_per_shr_diluted As System.Windows.Forms.Label
    Friend WithEvents lbl_earn_per_shr_basic As System.Windows.Forms.Label
    Friend WithEvents lbl_proposed_dividen As System.Windows.Forms.Label
    Friend WithEvents lbl_expend_forgn_curr As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents lbl_proposed_dividen_percent As System.Windows.Forms.Label
    Friend WithEvents bkw_filldata As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbl_band_debt_related_parties As System.Windows.Forms.Label
    Friend WithEvents txt_band_debt_related_parties As WebControl.WebTextBox
    Friend WithEvents txt_grss_val_trans_related_parties As WebControl.WebTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_earn_tot_earn_forgn_exchane As System.Windows.Forms.Label
    Friend WithEvents btn_next As System.Windows.Forms.Button
    Friend WithEvents bin_prev As System.Windows.Forms.Button
End Class
