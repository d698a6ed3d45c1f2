<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DetailswrtCompanies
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

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim BalloonToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim BalloonToolTip17 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim BalloonToolTip18 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim BalloonToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim BalloonToolTip3 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim BalloonToolTip4 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim BalloonToolTip5 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim BalloonToolTip6 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim BalloonToolTip7 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim BalloonToolTip8 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim BalloonToolTip9 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim BalloonToolTip10 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim BalloonToolTip11 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim BalloonToolTip12 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Dim BalloonToolTip13 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip
        Me.GradientPanel2 = New UIComponents.GradientPanel
        Me.grp_AudComment = New System.Windows.Forms.GroupBox
        Me.txt_others = New WebControl.WebCombo
        Me.txt_disclr_end_use_funds = New WebControl.WebCombo
        Me.txt_prefer_allotments = New WebControl.WebCombo
        Me.txt_term_loan = New WebControl.WebCombo
        Me.txt_FinComp_spl_aspect = New WebControl.WebCombo
        Me.txt_nidhi_benefit_fund_spl_aspect = New WebControl.WebCombo
        Me.txt_spl_sttue_chit_fund_comp = New WebControl.WebCombo
        Me.txt_end_use_borrwd_fund = New WebControl.WebCombo
        Me.txt_statutory_dues = New WebControl.WebCombo
        Me.txt_maint_cost_rcrd = New WebControl.WebCombo
        Me.txt_accpt_public_dep = New WebControl.WebCombo
        Me.txt_sec_301 = New WebControl.WebCombo
        Me.txt_loan_gvn_tkn_com = New WebControl.WebCombo
        Me.txt_inventories = New WebControl.WebCombo
        Me.txt_Fixed_Assets = New WebControl.WebCombo
        Me.lbl_others = New System.Windows.Forms.Label
        Me.lbl_disclr_end_use_funds = New System.Windows.Forms.Label
        Me.lbl_prefer_allotments = New System.Windows.Forms.Label
        Me.lbl_term_loan = New System.Windows.Forms.Label
        Me.lbl_FinComp_spl_aspect = New System.Windows.Forms.Label
        Me.lbl_nidhi_benefit_fund_spl_aspect = New System.Windows.Forms.Label
        Me.lbl_spl_sttue_chit_fund_comp = New System.Windows.Forms.Label
        Me.lbl_end_use_borrwd_fund = New System.Windows.Forms.Label
        Me.lbl_statutory_dues = New System.Windows.Forms.Label
        Me.lbl_maint_cost_rcrd = New System.Windows.Forms.Label
        Me.lbl_accpt_public_dep = New System.Windows.Forms.Label
        Me.lbl_sec_301 = New System.Windows.Forms.Label
        Me.lbl_loan_gvn_tkn_com = New System.Windows.Forms.Label
        Me.lbl_inventories = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lbl_fixed_assets = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbl_WhthrCmpnyOrderAppl = New System.Windows.Forms.Label
        Me.grp_CARO = New System.Windows.Forms.GroupBox
        Me.rb_WhthrCmpnyOrderAppl_No = New System.Windows.Forms.RadioButton
        Me.rb_WhthrCmpnyOrderAppl_Yes = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btn_save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.bkw_filldata = New System.ComponentModel.BackgroundWorker
        Me.GradientPanel2.SuspendLayout()
        Me.grp_AudComment.SuspendLayout()
        Me.grp_CARO.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel2
        '
        Me.GradientPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GradientPanel2.Controls.Add(Me.grp_AudComment)
        Me.GradientPanel2.Controls.Add(Me.Label4)
        Me.GradientPanel2.Controls.Add(Me.lbl_WhthrCmpnyOrderAppl)
        Me.GradientPanel2.Controls.Add(Me.grp_CARO)
        Me.GradientPanel2.Controls.Add(Me.Label3)
        Me.GradientPanel2.Controls.Add(Me.Label1)
        Me.GradientPanel2.Controls.Add(Me.Label2)
        Me.GradientPanel2.Controls.Add(Me.btn_save)
        Me.GradientPanel2.Controls.Add(Me.btn_Close)
        Me.GradientPanel2.CornerType = UIComponents.CornerType.TopLeft
        Me.GradientPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel2.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel2.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel2.Name = "GradientPanel2"
        Me.GradientPanel2.Size = New System.Drawing.Size(969, 735)
        Me.GradientPanel2.TabIndex = 2
        '
        'grp_AudComment
        '
        Me.grp_AudComment.Controls.Add(Me.txt_others)
        Me.grp_AudComment.Controls.Add(Me.txt_disclr_end_use_funds)
        Me.grp_AudComment.Controls.Add(Me.txt_prefer_allotments)
        Me.grp_AudComment.Controls.Add(Me.txt_term_loan)
        Me.grp_AudComment.Controls.Add(Me.txt_FinComp_spl_aspect)
        Me.grp_AudComment.Controls.Add(Me.txt_nidhi_benefit_fund_spl_aspect)
        Me.grp_AudComment.Controls.Add(Me.txt_spl_sttue_chit_fund_comp)
        Me.grp_AudComment.Controls.Add(Me.txt_end_use_borrwd_fund)
        Me.grp_AudComment.Controls.Add(Me.txt_statutory_dues)
        Me.grp_AudComment.Controls.Add(Me.txt_maint_cost_rcrd)
        Me.grp_AudComment.Controls.Add(Me.txt_accpt_public_dep)
        Me.grp_AudComment.Controls.Add(Me.txt_sec_301)
        Me.grp_AudComment.Controls.Add(Me.txt_loan_gvn_tkn_com)
        Me.grp_AudComment.Controls.Add(Me.txt_inventories)
        Me.grp_AudComment.Controls.Add(Me.txt_Fixed_Assets)
        Me.grp_AudComment.Controls.Add(Me.lbl_others)
        Me.grp_AudComment.Controls.Add(Me.lbl_disclr_end_use_funds)
        Me.grp_AudComment.Controls.Add(Me.lbl_prefer_allotments)
        Me.grp_AudComment.Controls.Add(Me.lbl_term_loan)
        Me.grp_AudComment.Controls.Add(Me.lbl_FinComp_spl_aspect)
        Me.grp_AudComment.Controls.Add(Me.lbl_nidhi_benefit_fund_spl_aspect)
        Me.grp_AudComment.Controls.Add(Me.lbl_spl_sttue_chit_fund_comp)
        Me.grp_AudComment.Controls.Add(Me.lbl_end_use_borrwd_fund)
        Me.grp_AudComment.Controls.Add(Me.lbl_statutory_dues)
        Me.grp_AudComment.Controls.Add(Me.lbl_maint_cost_rcrd)
        Me.grp_AudComment.Controls.Add(Me.lbl_accpt_public_dep)
        Me.grp_AudComment.Controls.Add(Me.lbl_sec_301)
        Me.grp_AudComment.Controls.Add(Me.lbl_loan_gvn_tkn_com)
        Me.grp_AudComment.Controls.Add(Me.lbl_inventories)
        Me.grp_AudComment.Controls.Add(Me.Label13)
        Me.grp_AudComment.Controls.Add(Me.Label33)
        Me.grp_AudComment.Controls.Add(Me.Label32)
        Me.grp_AudComment.Controls.Add(Me.Label31)
        Me.grp_AudComment.Controls.Add(Me.Label30)
        Me.grp_AudComment.Controls.Add(Me.Label29)
        Me.grp_AudComment.Controls.Add(Me.Label24)
        Me.grp_AudComment.Controls.Add(Me.Label23)
        Me.grp_AudComment.Controls.Add(Me.Label22)
        Me.grp_AudComment.Controls.Add(Me.Label21)
        Me.grp_AudComment.Controls.Add(Me.Label20)
        Me.grp_AudComment.Controls.Add(Me.Label19)
        Me.grp_AudComment.Controls.Add(Me.Label18)
        Me.grp_AudComment.Controls.Add(Me.Label17)
        Me.grp_AudComment.Controls.Add(Me.Label16)
        Me.grp_AudComment.Controls.Add(Me.Label15)
        Me.grp_AudComment.Controls.Add(Me.lbl_fixed_assets)
        Me.grp_AudComment.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_AudComment.Location = New System.Drawing.Point(3, 0)
        Me.grp_AudComment.Name = "grp_AudComment"
        Me.grp_AudComment.Size = New System.Drawing.Size(956, 678)
        Me.grp_AudComment.TabIndex = 0
        Me.grp_AudComment.TabStop = False
        '
        'txt_others
        '
        Me.txt_others.BackColor = System.Drawing.Color.White
        BalloonToolTip1.BackColor = 0
        BalloonToolTip1.Centered = False
        BalloonToolTip1.DelayTime = 0
        BalloonToolTip1.ForeColor = 0
        BalloonToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.Warn
        BalloonToolTip1.PopupOnDemand = False
        BalloonToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.Balloon
        BalloonToolTip1.TipFont = Nothing
        BalloonToolTip1.TipText = Nothing
        BalloonToolTip1.Title = Nothing
        BalloonToolTip1.VisibleTime = 0
        Me.txt_others.BaloonToolTip = BalloonToolTip1
        Me.txt_others.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_others.EnterColor = System.Drawing.Color.Lavender
        Me.txt_others.EnterForeColor = System.Drawing.Color.Black
        Me.txt_others.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_others.ForeColor = System.Drawing.Color.Black
        Me.txt_others.FormattingEnabled = False
        Me.txt_others.LeaveColor = System.Drawing.Color.White
        Me.txt_others.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_others.Location = New System.Drawing.Point(643, 633)
        Me.txt_others.Name = "txt_others"
        Me.txt_others.OnLeftRightMoveFocus = False
        Me.txt_others.Size = New System.Drawing.Size(276, 18)
        Me.txt_others.TabIndex = 62
        '
        'txt_disclr_end_use_funds
        '
        Me.txt_disclr_end_use_funds.BackColor = System.Drawing.Color.White
        BalloonToolTip17.BackColor = 0
        BalloonToolTip17.Centered = False
        BalloonToolTip17.DelayTime = 0
        BalloonToolTip17.ForeColor = 0
        BalloonToolTip17.Icon = WebControl.CBalloonToolTip.ttIconType.Warn
        BalloonToolTip17.PopupOnDemand = False
        BalloonToolTip17.Style = WebControl.CBalloonToolTip.ttStyleEnum.Balloon
        BalloonToolTip17.TipFont = Nothing
        BalloonToolTip17.TipText = Nothing
        BalloonToolTip17.Title = Nothing
        BalloonToolTip17.VisibleTime = 0
        Me.txt_disclr_end_use_funds.BaloonToolTip = BalloonToolTip17
        Me.txt_disclr_end_use_funds.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_disclr_end_use_funds.EnterColor = System.Drawing.Color.Lavender
        Me.txt_disclr_end_use_funds.EnterForeColor = System.Drawing.Color.Black
        Me.txt_disclr_end_use_funds.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_disclr_end_use_funds.ForeColor = System.Drawing.Color.Black
        Me.txt_disclr_end_use_funds.FormattingEnabled = False
        Me.txt_disclr_end_use_funds.LeaveColor = System.Drawing.Color.White
        Me.txt_disclr_end_use_funds.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_disclr_end_use_funds.Location = New System.Drawing.Point(644, 612)
        Me.txt_disclr_end_use_funds.Name = "txt_disclr_end_use_funds"
        Me.txt_disclr_end_use_funds.OnLeftRightMoveFocus = False
        Me.txt_disclr_end_use_funds.Size = New System.Drawing.Size(276, 18)
        Me.txt_disclr_end_use_funds.TabIndex = 61
        '
        'txt_prefer_allotments
        '
        Me.txt_prefer_allotments.BackColor = System.Drawing.Color.White
        BalloonToolTip18.BackColor = 0
        BalloonToolTip18.Centered = False
        BalloonToolTip18.DelayTime = 0
        BalloonToolTip18.ForeColor = 0
        BalloonToolTip18.Icon = WebControl.CBalloonToolTip.ttIconType.Warn
        BalloonToolTip18.PopupOnDemand = False
        BalloonToolTip18.Style = WebControl.CBalloonToolTip.ttStyleEnum.Balloon
        BalloonToolTip18.TipFont = Nothing
        BalloonToolTip18.TipText = Nothing
        BalloonToolTip18.Title = Nothing
        BalloonToolTip18.VisibleTime = 0
        Me.txt_prefer_allotments.BaloonToolTip = BalloonToolTip18
        Me.txt_prefer_allotments.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_prefer_allotments.EnterColor = System.Drawing.Color.Lavender
        Me.txt_prefer_allotments.EnterForeColor = System.Drawing.Color.Black
        Me.txt_prefer_allotments.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_prefer_allotments.ForeColor = System.Drawing.Color.Black
        Me.txt_prefer_allotments.FormattingEnabled = False
        Me.txt_prefer_allotments.LeaveColor = System.Drawing.Color.White
        Me.txt_prefer_allotments.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_prefer_allotments.Location = New System.Drawing.Point(643, 591)
        Me.txt_prefer_allotments.Name = "txt_prefer_allotments"
        Me.txt_prefer_allotments.OnLeftRightMoveFocus = False
        Me.txt_prefer_allotments.Size = New System.Drawing.Size(276, 18)
        Me.txt_prefer_allotments.TabIndex = 60
        '
        'txt_term_loan
        '
        Me.txt_term_loan.BackColor = System.Drawing.Color.White
        BalloonToolTip2.BackColor = 0
        BalloonToolTip2.Centered = False
        BalloonToolTip2.DelayTime = 0
        BalloonToolTip2.ForeColor = 0
        BalloonToolTip2.Icon = WebControl.CBalloonToolTip.ttIconType.Warn
        BalloonToolTip2.PopupOnDemand = False
        BalloonToolTip2.Style = WebControl.CBalloonToolTip.ttStyleEnum.Balloon
        BalloonToolTip2.TipFont = Nothing
        BalloonToolTip2.TipText = Nothing
        BalloonToolTip2.Title = Nothing
        BalloonToolTip2.VisibleTime = 0
        Me.txt_term_loan.BaloonToolTip = BalloonToolTip2
        Me.txt_term_loan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_term_loan.EnterColor = System.Drawing.Color.Lavender
        Me.txt_term_loan.EnterForeColor = System.Drawing.Color.Black
        Me.txt_term_loan.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_term_loan.ForeColor = System.Drawing.Color.Black
        Me.txt_term_loan.FormattingEnabled = False
        Me.txt_term_loan.LeaveColor = System.Drawing.Color.White
        Me.txt_term_loan.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_term_loan.Location = New System.Drawing.Point(644, 570)
        Me.txt_term_loan.Name = "txt_term_loan"
        Me.txt_term_loan.OnLeftRightMoveFocus = False
        Me.txt_term_loan.Size = New System.Drawing.Size(276, 18)
        Me.txt_term_loan.TabIndex = 59
        '
        'txt_FinComp_spl_aspect
        '
        Me.txt_FinComp_spl_aspect.BackColor = System.Drawing.Color.White
        BalloonToolTip3.BackColor = 0
        BalloonToolTip3.Centered = False
        BalloonToolTip3.DelayTime = 0
        BalloonToolTip3.ForeColor = 0
        BalloonToolTip3.Icon = WebControl.CBalloonToolTip.ttIconType.Warn
        BalloonToolTip3.PopupOnDemand = False
        BalloonToolTip3.Style = WebControl.CBalloonToolTip.ttStyleEnum.Balloon
        BalloonToolTip3.TipFont = Nothing
        BalloonToolTip3.TipText = Nothing
        BalloonToolTip3.Title = Nothing
        BalloonToolTip3.VisibleTime = 0
        Me.txt_FinComp_spl_aspect.BaloonToolTip = BalloonToolTip3
        Me.txt_FinComp_spl_aspect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_FinComp_spl_aspect.EnterColor = System.Drawing.Color.Lavender
        Me.txt_FinComp_spl_aspect.EnterForeColor = System.Drawing.Color.Black
        Me.txt_FinComp_spl_aspect.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_FinComp_spl_aspect.ForeColor = System.Drawing.Color.Black
        Me.txt_FinComp_spl_aspect.FormattingEnabled = False
        Me.txt_FinComp_spl_aspect.LeaveColor = System.Drawing.Color.White
        Me.txt_FinComp_spl_aspect.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_FinComp_spl_aspect.Location = New System.Drawing.Point(644, 549)
        Me.txt_FinComp_spl_aspect.Name = "txt_FinComp_spl_aspect"
        Me.txt_FinComp_spl_aspect.OnLeftRightMoveFocus = False
        Me.txt_FinComp_spl_aspect.Size = New System.Drawing.Size(276, 18)
        Me.txt_FinComp_spl_aspect.TabIndex = 58
        '
        'txt_nidhi_benefit_fund_spl_aspect
        '
        Me.txt_nidhi_benefit_fund_spl_aspect.BackColor = System.Drawing.Color.White
        BalloonToolTip4.BackColor = 0
        BalloonToolTip4.Centered = False
        BalloonToolTip4.DelayTime = 0
        BalloonToolTip4.ForeColor = 0
        BalloonToolTip4.Icon = WebControl.CBalloonToolTip.ttIconType.Warn
        BalloonToolTip4.PopupOnDemand = False
        BalloonToolTip4.Style = WebControl.CBalloonToolTip.ttStyleEnum.Balloon
        BalloonToolTip4.TipFont = Nothing
        BalloonToolTip4.TipText = Nothing
        BalloonToolTip4.Title = Nothing
        BalloonToolTip4.VisibleTime = 0
        Me.txt_nidhi_benefit_fund_spl_aspect.BaloonToolTip = BalloonToolTip4
        Me.txt_nidhi_benefit_fund_spl_aspect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_nidhi_benefit_fund_spl_aspect.EnterColor = System.Drawing.Color.Lavender
        Me.txt_nidhi_benefit_fund_spl_aspect.EnterForeColor = System.Drawing.Color.Black
        Me.txt_nidhi_benefit_fund_spl_aspect.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_nidhi_benefit_fund_spl_aspect.ForeColor = System.Drawing.Color.Black
        Me.txt_nidhi_benefit_fund_spl_aspect.FormattingEnabled = False
        Me.txt_nidhi_benefit_fund_spl_aspect.LeaveColor = System.Drawing.Color.White
        Me.txt_nidhi_benefit_fund_spl_aspect.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_nidhi_benefit_fund_spl_aspect.Location = New System.Drawing.Point(644, 528)
        Me.txt_nidhi_benefit_fund_spl_aspect.Name = "txt_nidhi_benefit_fund_spl_aspect"
        Me.txt_nidhi_benefit_fund_spl_aspect.OnLeftRightMoveFocus = False
        Me.txt_nidhi_benefit_fund_spl_aspect.Size = New System.Drawing.Size(276, 18)
        Me.txt_nidhi_benefit_fund_spl_aspect.TabIndex = 57
        '
        'txt_spl_sttue_chit_fund_comp
        '
        Me.txt_spl_sttue_chit_fund_comp.BackColor = System.Drawing.Color.White
        BalloonToolTip5.BackColor = 0
        BalloonToolTip5.Centered = False
        BalloonToolTip5.DelayTime = 0
        BalloonToolTip5.ForeColor = 0
        BalloonToolTip5.Icon = WebControl.CBalloonToolTip.ttIconType.Warn
        BalloonToolTip5.PopupOnDemand = False
        BalloonToolTip5.Style = WebControl.CBalloonToolTip.ttStyleEnum.Balloon
        BalloonToolTip5.TipFont = Nothing
        BalloonToolTip5.TipText = Nothing
        BalloonToolTip5.Title = Nothing
        BalloonToolTip5.VisibleTime = 0
        Me.txt_spl_sttue_chit_fund_comp.BaloonToolTip = BalloonToolTip5
        Me.txt_spl_sttue_chit_fund_comp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_spl_sttue_chit_fund_comp.EnterColor = System.Drawing.Color.Lavender
        Me.txt_spl_sttue_chit_fund_comp.EnterForeColor = System.Drawing.Color.Black
        Me.txt_spl_sttue_chit_fund_comp.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_spl_sttue_chit_fund_comp.ForeColor = System.Drawing.Color.Black
        Me.txt_spl_sttue_chit_fund_comp.FormattingEnabled = False
        Me.txt_spl_sttue_chit_fund_comp.LeaveColor = System.Drawing.Color.White
        Me.txt_spl_sttue_chit_fund_comp.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_spl_sttue_chit_fund_comp.Location = New System.Drawing.Point(643, 507)
        Me.txt_spl_sttue_chit_fund_comp.Name = "txt_spl_sttue_chit_fund_comp"
        Me.txt_spl_sttue_chit_fund_comp.OnLeftRightMoveFocus = False
        Me.txt_spl_sttue_chit_fund_comp.Size = New System.Drawing.Size(276, 18)
        Me.txt_spl_sttue_chit_fund_comp.TabIndex = 56
        '
        'txt_end_use_borrwd_fund
        '
        Me.txt_end_use_borrwd_fund.BackColor = System.Drawing.Color.White
        BalloonToolTip6.BackColor = 0
        BalloonToolTip6.Centered = False
        BalloonToolTip6.DelayTime = 0
        BalloonToolTip6.ForeColor = 0
        BalloonToolTip6.Icon = WebControl.CBalloonToolTip.ttIconType.Warn
        BalloonToolTip6.PopupOnDemand = False
        BalloonToolTip6.Style = WebControl.CBalloonToolTip.ttStyleEnum.Balloon
        BalloonToolTip6.TipFont = Nothing
        BalloonToolTip6.TipText = Nothing
        BalloonToolTip6.Title = Nothing
        BalloonToolTip6.VisibleTime = 0
        Me.txt_end_use_borrwd_fund.BaloonToolTip = BalloonToolTip6
        Me.txt_end_use_borrwd_fund.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_end_use_borrwd_fund.EnterColor = System.Drawing.Color.Lavender
        Me.txt_end_use_borrwd_fund.EnterForeColor = System.Drawing.Color.Black
        Me.txt_end_use_borrwd_fund.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_end_use_borrwd_fund.ForeColor = System.Drawing.Color.Black
        Me.txt_end_use_borrwd_fund.FormattingEnabled = False
        Me.txt_end_use_borrwd_fund.LeaveColor = System.Drawing.Color.White
        Me.txt_end_use_borrwd_fund.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_end_use_borrwd_fund.Location = New System.Drawing.Point(644, 486)
        Me.txt_end_use_borrwd_fund.Name = "txt_end_use_borrwd_fund"
        Me.txt_end_use_borrwd_fund.OnLeftRightMoveFocus = False
        Me.txt_end_use_borrwd_fund.Size = New System.Drawing.Size(276, 18)
        Me.txt_end_use_borrwd_fund.TabIndex = 55
        '
        'txt_statutory_dues
        '
        Me.txt_statutory_dues.BackColor = System.Drawing.Color.White
        BalloonToolTip7.BackColor = 0
        BalloonToolTip7.Centered = False
        BalloonToolTip7.DelayTime = 0
        BalloonToolTip7.ForeColor = 0
        BalloonToolTip7.Icon = WebControl.CBalloonToolTip.ttIconType.Warn
        BalloonToolTip7.PopupOnDemand = False
        BalloonToolTip7.Style = WebControl.CBalloonToolTip.ttStyleEnum.Balloon
        BalloonToolTip7.TipFont = Nothing
        BalloonToolTip7.TipText = Nothing
        BalloonToolTip7.Title = Nothing
        BalloonToolTip7.VisibleTime = 0
        Me.txt_statutory_dues.BaloonToolTip = BalloonToolTip7
        Me.txt_statutory_dues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_statutory_dues.EnterColor = System.Drawing.Color.Lavender
        Me.txt_statutory_dues.EnterForeColor = System.Drawing.Color.Black
        Me.txt_statutory_dues.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_statutory_dues.ForeColor = System.Drawing.Color.Black
        Me.txt_statutory_dues.FormattingEnabled = False
        Me.txt_statutory_dues.LeaveColor = System.Drawing.Color.White
        Me.txt_statutory_dues.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_statutory_dues.Location = New System.Drawing.Point(644, 465)
        Me.txt_statutory_dues.Name = "txt_statutory_dues"
        Me.txt_statutory_dues.OnLeftRightMoveFocus = False
        Me.txt_statutory_dues.Size = New System.Drawing.Size(276, 18)
        Me.txt_statutory_dues.TabIndex = 54
        '
        'txt_maint_cost_rcrd
        '
        Me.txt_maint_cost_rcrd.BackColor = System.Drawing.Color.White
        BalloonToolTip8.BackColor = 0
        BalloonToolTip8.Centered = False
        BalloonToolTip8.DelayTime = 0
        BalloonToolTip8.ForeColor = 0
        BalloonToolTip8.Icon = WebControl.CBalloonToolTip.ttIconType.Warn
        BalloonToolTip8.PopupOnDemand = False
        BalloonToolTip8.Style = WebControl.CBalloonToolTip.ttStyleEnum.Balloon
        BalloonToolTip8.TipFont = Nothing
        BalloonToolTip8.TipText = Nothing
        BalloonToolTip8.Title = Nothing
        BalloonToolTip8.VisibleTime = 0
        Me.txt_maint_cost_rcrd.BaloonToolTip = BalloonToolTip8
        Me.txt_maint_cost_rcrd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_maint_cost_rcrd.EnterColor = System.Drawing.Color.Lavender
        Me.txt_maint_cost_rcrd.EnterForeColor = System.Drawing.Color.Black
        Me.txt_maint_cost_rcrd.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_maint_cost_rcrd.ForeColor = System.Drawing.Color.Black
        Me.txt_maint_cost_rcrd.FormattingEnabled = False
        Me.txt_maint_cost_rcrd.LeaveColor = System.Drawing.Color.White
        Me.txt_maint_cost_rcrd.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_maint_cost_rcrd.Location = New System.Drawing.Point(644, 444)
        Me.txt_maint_cost_rcrd.Name = "txt_maint_cost_rcrd"
        Me.txt_maint_cost_rcrd.OnLeftRightMoveFocus = False
        Me.txt_maint_cost_rcrd.Size = New System.Drawing.Size(276, 18)
        Me.txt_maint_cost_rcrd.TabIndex = 53
        '
        'txt_accpt_public_dep
        '
        Me.txt_accpt_public_dep.BackColor = System.Drawing.Color.White
        BalloonToolTip9.BackColor = 0
        BalloonToolTip9.Centered = False
        BalloonToolTip9.DelayTime = 0
        BalloonToolTip9.ForeColor = 0
        BalloonToolTip9.Icon = WebControl.CBalloonToolTip.ttIconType.Warn
        BalloonToolTip9.PopupOnDemand = False
        BalloonToolTip9.Style = WebControl.CBalloonToolTip.ttStyleEnum.Balloon
        BalloonToolTip9.TipFont = Nothing
        BalloonToolTip9.TipText = Nothing
        BalloonToolTip9.Title = Nothing
        BalloonToolTip9.VisibleTime = 0
        Me.txt_accpt_public_dep.BaloonToolTip = BalloonToolTip9
        Me.txt_accpt_public_dep.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_accpt_public_dep.EnterColor = System.Drawing.Color.Lavender
        Me.txt_accpt_public_dep.EnterForeColor = System.Drawing.Color.Black
        Me.txt_accpt_public_dep.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_accpt_public_dep.ForeColor = System.Drawing.Color.Black
        Me.txt_accpt_public_dep.FormattingEnabled = False
        Me.txt_accpt_public_dep.LeaveColor = System.Drawing.Color.White
        Me.txt_accpt_public_dep.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_accpt_public_dep.Location = New System.Drawing.Point(643, 423)
        Me.txt_accpt_public_dep.Name = "txt_accpt_public_dep"
        Me.txt_accpt_public_dep.OnLeftRightMoveFocus = False
        Me.txt_accpt_public_dep.Size = New System.Drawing.Size(276, 18)
        Me.txt_accpt_public_dep.TabIndex = 52
        '
        'txt_sec_301
        '
        Me.txt_sec_301.BackColor = System.Drawing.Color.White
        BalloonToolTip10.BackColor = 0
        BalloonToolTip10.Centered = False
        BalloonToolTip10.DelayTime = 0
        BalloonToolTip10.ForeColor = 0
        BalloonToolTip10.Icon = WebControl.CBalloonToolTip.ttIconType.Warn
        BalloonToolTip10.PopupOnDemand = False
        BalloonToolTip10.Style = WebControl.CBalloonToolTip.ttStyleEnum.Balloon
        BalloonToolTip10.TipFont = Nothing
        BalloonToolTip10.TipText = Nothing
        BalloonToolTip10.Title = Nothing
        BalloonToolTip10.VisibleTime = 0
        Me.txt_sec_301.BaloonToolTip = BalloonToolTip10
        Me.txt_sec_301.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_sec_301.EnterColor = System.Drawing.Color.Lavender
        Me.txt_sec_301.EnterForeColor = System.Drawing.Color.Black
        Me.txt_sec_301.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_sec_301.ForeColor = System.Drawing.Color.Black
        Me.txt_sec_301.FormattingEnabled = False
        Me.txt_sec_301.LeaveColor = System.Drawing.Color.White
        Me.txt_sec_301.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_sec_301.Location = New System.Drawing.Point(643, 402)
        Me.txt_sec_301.Name = "txt_sec_301"
        Me.txt_sec_301.OnLeftRightMoveFocus = False
        Me.txt_sec_301.Size = New System.Drawing.Size(276, 18)
        Me.txt_sec_301.TabIndex = 51
        '
        'txt_loan_gvn_tkn_com
        '
        Me.txt_loan_gvn_tkn_com.BackColor = System.Drawing.Color.White
        BalloonToolTip11.BackColor = 0
        BalloonToolTip11.Centered = False
        BalloonToolTip11.DelayTime = 0
        BalloonToolTip11.ForeColor = 0
        BalloonToolTip11.Icon = WebControl.CBalloonToolTip.ttIconType.Warn
        BalloonToolTip11.PopupOnDemand = False
        BalloonToolTip11.Style = WebControl.CBalloonToolTip.ttStyleEnum.Balloon
        BalloonToolTip11.TipFont = Nothing
        BalloonToolTip11.TipText = Nothing
        BalloonToolTip11.Title = Nothing
        BalloonToolTip11.VisibleTime = 0
        Me.txt_loan_gvn_tkn_com.BaloonToolTip = BalloonToolTip11
        Me.txt_loan_gvn_tkn_com.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_loan_gvn_tkn_com.EnterColor = System.Drawing.Color.Lavender
        Me.txt_loan_gvn_tkn_com.EnterForeColor = System.Drawing.Color.Black
        Me.txt_loan_gvn_tkn_com.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_loan_gvn_tkn_com.ForeColor = System.Drawing.Color.Black
        Me.txt_loan_gvn_tkn_com.FormattingEnabled = False
        Me.txt_loan_gvn_tkn_com.LeaveColor = System.Drawing.Color.White
        Me.txt_loan_gvn_tkn_com.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_loan_gvn_tkn_com.Location = New System.Drawing.Point(643, 381)
        Me.txt_loan_gvn_tkn_com.Name = "txt_loan_gvn_tkn_com"
        Me.txt_loan_gvn_tkn_com.OnLeftRightMoveFocus = False
        Me.txt_loan_gvn_tkn_com.Size = New System.Drawing.Size(276, 18)
        Me.txt_loan_gvn_tkn_com.TabIndex = 50
        '
        'txt_inventories
        '
        Me.txt_inventories.BackColor = System.Drawing.Color.White
        BalloonToolTip12.BackColor = 0
        BalloonToolTip12.Centered = False
        BalloonToolTip12.DelayTime = 0
        BalloonToolTip12.ForeColor = 0
        BalloonToolTip12.Icon = WebControl.CBalloonToolTip.ttIconType.Warn
        BalloonToolTip12.PopupOnDemand = False
        BalloonToolTip12.Style = WebControl.CBalloonToolTip.ttStyleEnum.Balloon
        BalloonToolTip12.TipFont = Nothing
        BalloonToolTip12.TipText = Nothing
        BalloonToolTip12.Title = Nothing
        BalloonToolTip12.VisibleTime = 0
        Me.txt_inventories.BaloonToolTip = BalloonToolTip12
        Me.txt_inventories.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_inventories.EnterColor = System.Drawing.Color.Lavender
        Me.txt_inventories.EnterForeColor = System.Drawing.Color.Black
        Me.txt_inventories.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_inventories.ForeColor = System.Drawing.Color.Black
        Me.txt_inventories.FormattingEnabled = False
        Me.txt_inventories.LeaveColor = System.Drawing.Color.White
        Me.txt_inventories.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_inventories.Location = New System.Drawing.Point(644, 360)
        Me.txt_inventories.Name = "txt_inventories"
        Me.txt_inventories.OnLeftRightMoveFocus = False
        Me.txt_inventories.Size = New System.Drawing.Size(276, 18)
        Me.txt_inventories.TabIndex = 49
        '
        'txt_Fixed_Assets
        '
        Me.txt_Fixed_Assets.BackColor = System.Drawing.Color.White
        BalloonToolTip13.BackColor = 0
        BalloonToolTip13.Centered = False
        BalloonToolTip13.DelayTime = 0
        BalloonToolTip13.ForeColor = 0
        BalloonToolTip13.Icon = WebControl.CBalloonToolTip.ttIconType.Warn
        BalloonToolTip13.PopupOnDemand = False
        BalloonToolTip13.Style = WebControl.CBalloonToolTip.ttStyleEnum.Balloon
        BalloonToolTip13.TipFont = Nothing
        BalloonToolTip13.TipText = Nothing
        BalloonToolTip13.Title = Nothing
        BalloonToolTip13.VisibleTime = 0
        Me.txt_Fixed_Assets.BaloonToolTip = BalloonToolTip13
        Me.txt_Fixed_Assets.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt_Fixed_Assets.EnterColor = System.Drawing.Color.Lavender
        Me.txt_Fixed_Assets.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Fixed_Assets.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_Fixed_Assets.ForeColor = System.Drawing.Color.Black
        Me.txt_Fixed_Assets.FormattingEnabled = False
        Me.txt_Fixed_Assets.LeaveColor = System.Drawing.Color.White
        Me.txt_Fixed_Assets.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Fixed_Assets.Location = New System.Drawing.Point(644, 339)
        Me.txt_Fixed_Assets.Name = "txt_Fixed_Assets"
        Me.txt_Fixed_Assets.OnLeftRightMoveFocus = False
        Me.txt_Fixed_Assets.Size = New System.Drawing.Size(276, 18)
        Me.txt_Fixed_Assets.TabIndex = 48
        '
        'lbl_others
        '
        Me.lbl_others.AutoSize = True
        Me.lbl_others.Location = New System.Drawing.Point(4, 635)
        Me.lbl_others.Name = "lbl_others"
        Me.lbl_others.Size = New System.Drawing.Size(38, 14)
        Me.lbl_others.TabIndex = 47
        Me.lbl_others.Tag = "term_deposit"
        Me.lbl_others.Text = "Others"
        '
        'lbl_disclr_end_use_funds
        '
        Me.lbl_disclr_end_use_funds.AutoSize = True
        Me.lbl_disclr_end_use_funds.Location = New System.Drawing.Point(4, 614)
        Me.lbl_disclr_end_use_funds.Name = "lbl_disclr_end_use_funds"
        Me.lbl_disclr_end_use_funds.Size = New System.Drawing.Size(309, 14)
        Me.lbl_disclr_end_use_funds.TabIndex = 46
        Me.lbl_disclr_end_use_funds.Tag = "loan_advances"
        Me.lbl_disclr_end_use_funds.Text = "(a) Disclosure on end use of short-term funds"
        '
        'lbl_prefer_allotments
        '
        Me.lbl_prefer_allotments.AutoSize = True
        Me.lbl_prefer_allotments.Location = New System.Drawing.Point(4, 593)
        Me.lbl_prefer_allotments.Name = "lbl_prefer_allotments"
        Me.lbl_prefer_allotments.Size = New System.Drawing.Size(633, 14)
        Me.lbl_prefer_allotments.TabIndex = 45
        Me.lbl_prefer_allotments.Tag = "term_deposit"
        Me.lbl_prefer_allotments.Text = "(iv) In case of the company having the practice of making preferential allotment " & _
            "of shares, It is ensured that the price at which the shares are issued is not le" & _
            "ss than the price determined by the valuers."
        '
        'lbl_term_loan
        '
        Me.lbl_term_loan.AutoSize = True
        Me.lbl_term_loan.Location = New System.Drawing.Point(4, 572)
        Me.lbl_term_loan.Name = "lbl_term_loan"
        Me.lbl_term_loan.Size = New System.Drawing.Size(498, 14)
        Me.lbl_term_loan.TabIndex = 44
        Me.lbl_term_loan.Tag = "long_term_borrw"
        Me.lbl_term_loan.Text = "(iii) Term loans have not been utilised for long-term purposes;"
        '
        'lbl_FinComp_spl_aspect
        '
        Me.lbl_FinComp_spl_aspect.AutoSize = True
        Me.lbl_FinComp_spl_aspect.Location = New System.Drawing.Point(4, 551)
        Me.lbl_FinComp_spl_aspect.Name = "lbl_FinComp_spl_aspect"
        Me.lbl_FinComp_spl_aspect.Size = New System.Drawing.Size(319, 14)
        Me.lbl_FinComp_spl_aspect.TabIndex = 43
        Me.lbl_FinComp_spl_aspect.Tag = "trade_payables"
        Me.lbl_FinComp_spl_aspect.Text = "(a) Special aspects in case of Finance Company"
        '
        'lbl_nidhi_benefit_fund_spl_aspect
        '
        Me.lbl_nidhi_benefit_fund_spl_aspect.AutoSize = True
        Me.lbl_nidhi_benefit_fund_spl_aspect.Location = New System.Drawing.Point(4, 530)
        Me.lbl_nidhi_benefit_fund_spl_aspect.Name = "lbl_nidhi_benefit_fund_spl_aspect"
        Me.lbl_nidhi_benefit_fund_spl_aspect.Size = New System.Drawing.Size(433, 14)
        Me.lbl_nidhi_benefit_fund_spl_aspect.TabIndex = 42
        Me.lbl_nidhi_benefit_fund_spl_aspect.Tag = "trade_receivables"
        Me.lbl_nidhi_benefit_fund_spl_aspect.Text = "(a) Special aspects in case of Nidhi Company"
        '
        'lbl_spl_sttue_chit_fund_comp
        '
        Me.lbl_spl_sttue_chit_fund_comp.AutoSize = True
        Me.lbl_spl_sttue_chit_fund_comp.Location = New System.Drawing.Point(4, 509)
        Me.lbl_spl_sttue_chit_fund_comp.Name = "lbl_spl_sttue_chit_fund_comp"
        Me.lbl_spl_sttue_chit_fund_comp.Size = New System.Drawing.Size(527, 14)
        Me.lbl_spl_sttue_chit_fund_comp.TabIndex = 41
        Me.lbl_spl_sttue_chit_fund_comp.Tag = "goodwill"
        Me.lbl_spl_sttue_chit_fund_comp.Text = "(a) Special aspects in case of Miscellaneous Company (other Nidhi and chit fund c" & _
            "ompany)"
        '
        'lbl_end_use_borrwd_fund
        '
        Me.lbl_end_use_borrwd_fund.AutoSize = True
        Me.lbl_end_use_borrwd_fund.Location = New System.Drawing.Point(4, 488)
        Me.lbl_end_use_borrwd_fund.Name = "lbl_end_use_borrwd_fund"
        Me.lbl_end_use_borrwd_fund.Size = New System.Drawing.Size(488, 14)
        Me.lbl_end_use_borrwd_fund.TabIndex = 40
        Me.lbl_end_use_borrwd_fund.Tag = "other_intangible"
        Me.lbl_end_use_borrwd_fund.Text = "(b) Disclosure on end use of term funds raised by short-term borrowings,if any"
        '
        'lbl_statutory_dues
        '
        Me.lbl_statutory_dues.AutoSize = True
        Me.lbl_statutory_dues.Location = New System.Drawing.Point(4, 467)
        Me.lbl_statutory_dues.Name = "lbl_statutory_dues"
        Me.lbl_statutory_dues.Size = New System.Drawing.Size(545, 14)
        Me.lbl_statutory_dues.TabIndex = 39
        Me.lbl_statutory_dues.Tag = "capital_work"
        Me.lbl_statutory_dues.Text = "(a) The company is generally regular in depositing undisputed statutory dues and " & _
            "that there are no arrears of statutory dues remaining outstanding;"
        '
        'lbl_maint_cost_rcrd
        '
        Me.lbl_maint_cost_rcrd.AutoSize = True
        Me.lbl_maint_cost_rcrd.Location = New System.Drawing.Point(4, 446)
        Me.lbl_maint_cost_rcrd.Name = "lbl_maint_cost_rcrd"
        Me.lbl_maint_cost_rcrd.Size = New System.Drawing.Size(618, 14)
        Me.lbl_maint_cost_rcrd.TabIndex = 38
        Me.lbl_maint_cost_rcrd.Tag = "intangible_asset"
        Me.lbl_maint_cost_rcrd.Text = "i) The company is maintaining proper records regarding the maintenance of cost w" & _
            "here cost records have to be maintained in accordance with section 203 of the Co" & _
            "mpanies Act, 1956"
        '
        'lbl_accpt_public_dep
        '
        Me.lbl_accpt_public_dep.AutoSize = True
        Me.lbl_accpt_public_dep.Location = New System.Drawing.Point(4, 425)
        Me.lbl_accpt_public_dep.Name = "lbl_accpt_public_dep"
        Me.lbl_accpt_public_dep.Size = New System.Drawing.Size(624, 14)
        Me.lbl_accpt_public_dep.TabIndex = 37
        Me.lbl_accpt_public_dep.Tag = "trade_receivables"
        Me.lbl_accpt_public_dep.Text = "With respect to deposits accepted from the public by the Company, the Auditor’s " & _
            "comments shall include whether the deposit services of section 58A and 58AA of C" & _
            "ompanies Act, 1956."
        '
        'lbl_sec_301
        '
        Me.lbl_sec_301.AutoSize = True
        Me.lbl_sec_301.Location = New System.Drawing.Point(4, 404)
        Me.lbl_sec_301.Name = "lbl_sec_301"
        Me.lbl_sec_301.Size = New System.Drawing.Size(631, 14)
        Me.lbl_sec_301.TabIndex = 36
        Me.lbl_sec_301.Tag = "goodwill"
        Me.lbl_sec_301.Text = "Whether the transactions that need to be entered into the register maintained und" & _
            "er section 301 of the Companies Act, 1956 have been so entered;"
        '
        'lbl_loan_gvn_tkn_com
        '
        Me.lbl_loan_gvn_tkn_com.AutoSize = True
        Me.lbl_loan_gvn_tkn_com.Location = New System.Drawing.Point(4, 383)
        Me.lbl_loan_gvn_tkn_com.Name = "lbl_loan_gvn_tkn_com"
        Me.lbl_loan_gvn_tkn_com.Size = New System.Drawing.Size(607, 14)
        Me.lbl_loan_gvn_tkn_com.TabIndex = 35
        Me.lbl_loan_gvn_tkn_com.Tag = "long_term_loans"
        Me.lbl_loan_gvn_tkn_com.Text = "If the company has 50 4 5ercent or more of the voting power of the company taken " & _
            "over a company may be covered by an order under section 301of the companies Act" & _
            ",1956, the rates at which loans have been given and taken and whether the"
        '
        'lbl_inventories
        '
        Me.lbl_inventories.AutoSize = True
        Me.lbl_inventories.Location = New System.Drawing.Point(4, 362)
        Me.lbl_inventories.Name = "lbl_inventories"
        Me.lbl_inventories.Size = New System.Drawing.Size(304, 14)
        Me.lbl_inventories.TabIndex = 34
        Me.lbl_inventories.Tag = "inventories"
        Me.lbl_inventories.Text = "Whether records of inventory maintained by the company."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(4, 341)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(519, 14)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "(c) Whether a substantial part of fixed assets has been disposed of during the year" & _
            " and whether it has affected the going concern;"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(4, 320)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(616, 14)
        Me.Label33.TabIndex = 32
        Me.Label33.Text = "(b) Whether the company has granted or taken any loans, secured or unsecured, to o" & _
            "r from companies, firms or other parties covered in the register under section 301;"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(4, 299)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(631, 14)
        Me.Label32.TabIndex = 31
        Me.Label32.Text = "(a) Whether the company is maintaining proper records of its investments and wheth" & _
            "er the investments are held in its own name;"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(4, 278)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(609, 14)
        Me.Label31.TabIndex = 30
        Me.Label31.Text = "d) No fixed assets have been re – valued during the year;"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(4, 257)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(632, 14)
        Me.Label30.TabIndex = 29
        Me.Label30.Text = "The management has conducted physical verification of fixed assets at resonable " & _
            "intervals and that no material discrepancies have been noted on such physical ve" & _
            "rification."
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(4, 236)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(549, 14)
        Me.Label29.TabIndex = 28
        Me.Label29.Text = "The company has maintained proper records showing full particulars including qua" & _
            "ntitative details and situation of fixed assets."
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(4, 215)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(529, 14)
        Me.Label24.TabIndex = 27
        Me.Label24.Text = "Whether the company has acquired any fixed assets during the year by way of themb" & _
            "er of shares or other securities in its paid-in-up share capital"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(4, 194)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(616, 14)
        Me.Label23.TabIndex = 26
        Me.Label23.Text = "(i) Where the company has trade receivables, inventories or other assets in its b" & _
            "alance sheet at the date of the aduit report, whether they would be shown at a m" & _
            "ore appropriacte valve and the effect thereof."
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(4, 173)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(624, 14)
        Me.Label22.TabIndex = 25
        Me.Label22.Text = "d) Whether due provision has been made in the accounts for impairment in the valu" & _
            "e of  investments; (Such provision shall have to be made in respect of investmen" & _
            "ts in shares, specially in case of capital impairment ) "
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(4, 152)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(577, 14)
        Me.Label21.TabIndex = 24
        Me.Label21.Text = "c) whether the investment purchases made during the year aggregating to not less " & _
            "than 15,00,000 have been made at prices .which in the opinion of the auditor "
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(4, 131)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(559, 14)
        Me.Label20.TabIndex = 23
        Me.Label20.Text = "in the opinion of the auditors, are reasonable having regard to the prevailing ma" & _
            "rket prices for such recurities, or the price at which these securities of simil" & _
            "ar nature"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(4, 110)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(621, 14)
        Me.Label19.TabIndex = 22
        Me.Label19.Text = "(b) But that the transactions  of purchase of goods and services and sales of god" & _
            "s and services made in pursuance of such contract o arrangements and exceekng the" & _
            " value of Rupees five lakhs"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(4, 89)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(611, 14)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "(a) Whether he transactions  of purchase of goods and services and sales of goods" & _
            " services made in pursuance of contracts or arrangements needed to be entered in" & _
            "to he register maintained under section 301 of the companies Act, 1956, have been"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(4, 68)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(618, 14)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "(i)The company has maintained system where corrective procedures can be taken imp" & _
            "rovement in internal control system"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(4, 47)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(631, 14)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "(b) Whether physical verification of inventory has been conducted at reasonable in" & _
            "tervals by the management and material discrepancies have been properly dealt with;"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(4, 26)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(618, 14)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "(a) The Procedures of physical verification of the inventories have been reasonabl" & _
            "es and adequate regard to the size of the company and the nature of its business" & _
            " or not."
        '
        'lbl_fixed_assets
        '
        Me.lbl_fixed_assets.AutoSize = True
        Me.lbl_fixed_assets.Location = New System.Drawing.Point(4, 5)
        Me.lbl_fixed_assets.Name = "lbl_fixed_assets"
        Me.lbl_fixed_assets.Size = New System.Drawing.Size(569, 14)
        Me.lbl_fixed_assets.TabIndex = 17
        Me.lbl_fixed_assets.Tag = "non_current_fixed_assets"
        Me.lbl_fixed_assets.Text = "(a) Whether the company is maintaining proper records showing full particulars, in" & _
            "cluding quantitative details and situation of fixed assets;"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(1, 679)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(968, 30)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "Whether the CARO Order is application on Company "
        '
        'lbl_WhthrCmpnyOrderAppl
        '
        Me.lbl_WhthrCmpnyOrderAppl.AutoSize = True
        Me.lbl_WhthrCmpnyOrderAppl.Location = New System.Drawing.Point(7, 14)
        Me.lbl_WhthrCmpnyOrderAppl.Name = "lbl_WhthrCmpnyOrderAppl"
        Me.lbl_WhthrCmpnyOrderAppl.Size = New System.Drawing.Size(303, 14)
        Me.lbl_WhthrCmpnyOrderAppl.TabIndex = 0
        Me.lbl_WhthrCmpnyOrderAppl.Tag = "fixed_assets"
        '
        'grp_CARO
        '
        Me.grp_CARO.Controls.Add(Me.rb_WhthrCmpnyOrderAppl_No)
        Me.grp_CARO.Controls.Add(Me.rb_WhthrCmpnyOrderAppl_Yes)
        Me.grp_CARO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_CARO.Location = New System.Drawing.Point(405, 799)
        Me.grp_CARO.Name = "grp_CARO"
        Me.grp_CARO.Size = New System.Drawing.Size(554, 35)
        Me.grp_CARO.TabIndex = 1
        Me.grp_CARO.TabStop = False
        Me.grp_CARO.Tag = "fixed_assets"
        '
        'rb_WhthrCmpnyOrderAppl_No
        '
        Me.rb_WhthrCmpnyOrderAppl_No.AutoSize = True
        Me.rb_WhthrCmpnyOrderAppl_No.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_WhthrCmpnyOrderAppl_No.Location = New System.Drawing.Point(379, 11)
        Me.rb_WhthrCmpnyOrderAppl_No.Name = "rb_WhthrCmpnyOrderAppl_No"
        Me.rb_WhthrCmpnyOrderAppl_No.Size = New System.Drawing.Size(44, 18)
        Me.rb_WhthrCmpnyOrderAppl_No.TabIndex = 1
        Me.rb_WhthrCmpnyOrderAppl_No.Text = "No"
        Me.rb_WhthrCmpnyOrderAppl_No.UseVisualStyleBackColor = True
        '
        'rb_WhthrCmpnyOrderAppl_Yes
        '
        Me.rb_WhthrCmpnyOrderAppl_Yes.AutoSize = True
        Me.rb_WhthrCmpnyOrderAppl_Yes.Checked = True
        Me.rb_WhthrCmpnyOrderAppl_Yes.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_WhthrCmpnyOrderAppl_Yes.Location = New System.Drawing.Point(311, 11)
        Me.rb_WhthrCmpnyOrderAppl_Yes.Name = "rb_WhthrCmpnyOrderAppl_Yes"
        Me.rb_WhthrCmpnyOrderAppl_Yes.Size = New System.Drawing.Size(48, 18)
        Me.rb_WhthrCmpnyOrderAppl_Yes.TabIndex = 0
        Me.rb_WhthrCmpnyOrderAppl_Yes.TabStop = True
        Me.rb_WhthrCmpnyOrderAppl_Yes.Text = "Yes"
        Me.rb_WhthrCmpnyOrderAppl_Yes.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Brown
        Me.Label3.Location = New System.Drawing.Point(23, 682)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 5, 3, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(375, 22)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "Entry Marked not applicable if the Amendment is not applicable for this company "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(403, 681)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(318, 25)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Entry Marked not applicable if the Amendment is not applicable for this company "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(8, 809)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 5, 3, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(399, 14)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Enter Whether the Company is covered under the CARO Order 2003 or not ."
        '
        'btn_save
        '
        Me.btn_save.BackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_save.Location = New System.Drawing.Point(729, 681)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(85, 24)
        Me.btn_save.TabIndex = 2
        Me.btn_save.Text = "&SAVE"
        Me.btn_save.UseVisualStyleBackColor = False
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(820, 681)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(89, 24)
        Me.btn_Close.TabIndex = 6
        Me.btn_Close.Text = "&CLOSE"
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'bkw_filldata
        '
        Me.bkw_filldata.WorkerSupportsCancellation = True
        '
        'frm_DetailswrtCompanies
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(969, 735)
        Me.Controls.Add(Me.GradientPanel2)
        Me.KeyPreview = True
        Me.Name = "frm_DetailswrtCompanies"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Auditors Checklist Details"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GradientPanel2.ResumeLayout(False)
        Me.GradientPanel2.PerformLayout()
        Me.grp_AudComment.ResumeLayout(False)
        Me.grp_AudComment.PerformLayout()
        Me.grp_CARO.ResumeLayout(False)
        Me.grp_CARO.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents grp_AudComment As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_others As System.Windows.Forms.Label
    Friend WithEvents lbl_disclr_end_use_funds As System.Windows.Forms.Label
    Friend WithEvents lbl_prefer_allotments As System.Windows.Forms.Label
    Friend WithEvents lbl_term_loan As System.Windows.Forms.Label
    Friend WithEvents lbl_FinComp_spl_aspect As System.Windows.Forms.Label
    Friend WithEvents lbl_nidhi_benefit_fund_spl_aspect As System.Windows.Forms.Label
    Friend WithEvents lbl_spl_sttue_chit_fund_comp As System.Windows.Forms.Label
    Friend WithEvents lbl_end_use_borrwd_fund As System.Windows.Forms.Label
    Friend WithEvents lbl_statutory_dues As System.Windows.Forms.Label
    Friend WithEvents lbl_maint_cost_rcrd As System.Windows.Forms.Label
    Friend WithEvents lbl_accpt_public_dep As System.Windows.Forms.Label
    Friend WithEvents lbl_sec_301 As System.Windows.Forms.Label
    Friend WithEvents lbl_loan_gvn_tkn_com As System.Windows.Forms.Label
    Friend WithEvents lbl_inventories As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lbl_fixed_assets As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bkw_filldata As System.ComponentModel.BackgroundWorker
    Friend WithEvents txt_others As WebControl.WebCombo
    Friend WithEvents txt_disclr_end_use_funds As WebControl.WebCombo
    Friend WithEvents txt_prefer_allotments As WebControl.WebCombo
    Friend WithEvents txt_term_loan As WebControl.WebCombo
    Friend WithEvents txt_FinComp_spl_aspect As WebControl.WebCombo
    Friend WithEvents txt_nidhi_benefit_fund_spl_aspect As WebControl.WebCombo
    Friend WithEvents txt_spl_sttue_chit_fund_comp As WebControl.WebCombo
    Friend WithEvents txt_end_use_borrwd_fund As WebControl.WebCombo
    Friend WithEvents txt_statutory_dues As WebControl.WebCombo
    Friend WithEvents txt_maint_cost_rcrd As WebControl.WebCombo
    Friend WithEvents txt_accpt_public_dep As WebControl.WebCombo
    Friend WithEvents txt_sec_301 As WebControl.WebCombo
    Friend WithEvents txt_loan_gvn_tkn_com As WebControl.WebCombo
    Friend WithEvents txt_inventories As WebControl.WebCombo
    Friend WithEvents txt_Fixed_Assets As WebControl.WebCombo
    Friend WithEvents lbl_WhthrCmpnyOrderAppl As System.Windows.Forms.Label
    Friend WithEvents grp_CARO As System.Windows.Forms.GroupBox
    Friend WithEvents rb_WhthrCmpnyOrderAppl_No As System.Windows.Forms.RadioButton
    Friend WithEvents rb_WhthrCmpnyOrderAppl_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
